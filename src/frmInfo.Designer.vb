<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.lblBuild = New System.Windows.Forms.Label()
        Me.lblVers = New System.Windows.Forms.Label()
        Me.lblExpress = New System.Windows.Forms.Label()
        Me.lblCopy = New System.Windows.Forms.Label()
        Me.lblProductName = New System.Windows.Forms.Label()
        Me.lblTWSoftware = New System.Windows.Forms.LinkLabel()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblWebLink = New System.Windows.Forms.Label()
        Me.lblSV = New System.Windows.Forms.Label()
        Me.lblFV = New System.Windows.Forms.Label()
        Me.panFV = New System.Windows.Forms.Panel()
        Me.cmdLicFV = New System.Windows.Forms.Button()
        Me.lblRF = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.panSV = New System.Windows.Forms.Panel()
        Me.cmdWait = New System.Windows.Forms.Button()
        Me.cmdBuyFV = New System.Windows.Forms.Button()
        Me.cmdLicSV = New System.Windows.Forms.Button()
        Me.timMain = New System.Windows.Forms.Timer(Me.components)
        Me.panLogo = New System.Windows.Forms.Panel()
        Me.panLicense = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdPasteFromClipboard = New System.Windows.Forms.Button()
        Me.lblCode = New System.Windows.Forms.Label()
        Me.txtLicenseString = New System.Windows.Forms.TextBox()
        Me.panInfo = New System.Windows.Forms.Panel()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panFV.SuspendLayout()
        Me.panSV.SuspendLayout()
        Me.panLogo.SuspendLayout()
        Me.panLicense.SuspendLayout()
        Me.panInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'picIcon
        '
        Me.picIcon.BackColor = System.Drawing.Color.Transparent
        Me.picIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.picIcon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picIcon.Image = CType(resources.GetObject("picIcon.Image"), System.Drawing.Image)
        Me.picIcon.Location = New System.Drawing.Point(11, 11)
        Me.picIcon.Margin = New System.Windows.Forms.Padding(2)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picIcon.Size = New System.Drawing.Size(160, 160)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picIcon.TabIndex = 18
        Me.picIcon.TabStop = False
        '
        'lblBuild
        '
        Me.lblBuild.AutoSize = True
        Me.lblBuild.BackColor = System.Drawing.Color.Transparent
        Me.lblBuild.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBuild.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBuild.ForeColor = System.Drawing.Color.Black
        Me.lblBuild.Location = New System.Drawing.Point(197, 88)
        Me.lblBuild.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBuild.Name = "lblBuild"
        Me.lblBuild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBuild.Size = New System.Drawing.Size(13, 14)
        Me.lblBuild.TabIndex = 29
        Me.lblBuild.Text = ""
        '
        'lblVers
        '
        Me.lblVers.AutoSize = True
        Me.lblVers.BackColor = System.Drawing.Color.Transparent
        Me.lblVers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVers.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblVers.ForeColor = System.Drawing.Color.Red
        Me.lblVers.Location = New System.Drawing.Point(179, 86)
        Me.lblVers.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblVers.Name = "lblVers"
        Me.lblVers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVers.Size = New System.Drawing.Size(16, 18)
        Me.lblVers.TabIndex = 26
        Me.lblVers.Text = ""
        '
        'lblExpress
        '
        Me.lblExpress.AutoSize = True
        Me.lblExpress.BackColor = System.Drawing.Color.Transparent
        Me.lblExpress.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpress.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lblExpress.ForeColor = System.Drawing.Color.Black
        Me.lblExpress.Location = New System.Drawing.Point(179, 60)
        Me.lblExpress.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblExpress.Name = "lblExpress"
        Me.lblExpress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpress.Size = New System.Drawing.Size(16, 17)
        Me.lblExpress.TabIndex = 25
        Me.lblExpress.Tag = ""
        Me.lblExpress.Text = ""
        '
        'lblCopy
        '
        Me.lblCopy.AutoSize = True
        Me.lblCopy.BackColor = System.Drawing.Color.Transparent
        Me.lblCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopy.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCopy.ForeColor = System.Drawing.Color.Blue
        Me.lblCopy.Location = New System.Drawing.Point(180, 132)
        Me.lblCopy.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopy.Name = "lblCopy"
        Me.lblCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopy.Size = New System.Drawing.Size(16, 16)
        Me.lblCopy.TabIndex = 22
        Me.lblCopy.Text = ""
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProductName.Font = New System.Drawing.Font("Trebuchet MS", 24.0!, System.Drawing.FontStyle.Bold)
        Me.lblProductName.ForeColor = System.Drawing.Color.Red
        Me.lblProductName.Location = New System.Drawing.Point(175, 8)
        Me.lblProductName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProductName.Size = New System.Drawing.Size(47, 45)
        Me.lblProductName.TabIndex = 21
        Me.lblProductName.Text = ""
        '
        'lblTWSoftware
        '
        Me.lblTWSoftware.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblTWSoftware.AutoSize = True
        Me.lblTWSoftware.BackColor = System.Drawing.Color.Transparent
        Me.lblTWSoftware.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTWSoftware.Location = New System.Drawing.Point(7, 35)
        Me.lblTWSoftware.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTWSoftware.Name = "lblTWSoftware"
        Me.lblTWSoftware.Size = New System.Drawing.Size(163, 19)
        Me.lblTWSoftware.TabIndex = 39
        Me.lblTWSoftware.TabStop = True
        Me.lblTWSoftware.Text = "CaldaTec Software"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Black
        Me.cmdClose.Image = Global.App.Icons.Cancel_16
        Me.cmdClose.Location = New System.Drawing.Point(393, 80)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(105, 31)
        Me.cmdClose.TabIndex = 35
        Me.cmdClose.Tag = ""
        Me.cmdClose.Text = ""
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'lblWebLink
        '
        Me.lblWebLink.BackColor = System.Drawing.Color.Transparent
        Me.lblWebLink.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWebLink.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblWebLink.ForeColor = System.Drawing.Color.Black
        Me.lblWebLink.Location = New System.Drawing.Point(8, 3)
        Me.lblWebLink.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWebLink.Name = "lblWebLink"
        Me.lblWebLink.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWebLink.Size = New System.Drawing.Size(501, 30)
        Me.lblWebLink.TabIndex = 36
        Me.lblWebLink.Text = ""
        '
        'lblSV
        '
        Me.lblSV.BackColor = System.Drawing.Color.Transparent
        Me.lblSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSV.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblSV.ForeColor = System.Drawing.Color.Black
        Me.lblSV.Location = New System.Drawing.Point(8, 60)
        Me.lblSV.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSV.Name = "lblSV"
        Me.lblSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSV.Size = New System.Drawing.Size(500, 73)
        Me.lblSV.TabIndex = 38
        Me.lblSV.Text = ""
        '
        'lblFV
        '
        Me.lblFV.BackColor = System.Drawing.Color.Transparent
        Me.lblFV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFV.ForeColor = System.Drawing.Color.Black
        Me.lblFV.Location = New System.Drawing.Point(8, 60)
        Me.lblFV.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFV.Name = "lblFV"
        Me.lblFV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFV.Size = New System.Drawing.Size(500, 65)
        Me.lblFV.TabIndex = 37
        Me.lblFV.Text = ""
        '
        'panFV
        '
        Me.panFV.BackColor = System.Drawing.Color.Transparent
        Me.panFV.Controls.Add(Me.cmdLicFV)
        Me.panFV.Controls.Add(Me.lblRF)
        Me.panFV.Controls.Add(Me.cmdClose)
        Me.panFV.Controls.Add(Me.lblSN)
        Me.panFV.Controls.Add(Me.lblName)
        Me.panFV.Controls.Add(Me.lblSerial)
        Me.panFV.Location = New System.Drawing.Point(8, 125)
        Me.panFV.Name = "panFV"
        Me.panFV.Size = New System.Drawing.Size(500, 113)
        Me.panFV.TabIndex = 40
        '
        'cmdLicFV
        '
        Me.cmdLicFV.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdLicFV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLicFV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLicFV.ForeColor = System.Drawing.Color.Black
        Me.cmdLicFV.Location = New System.Drawing.Point(0, 80)
        Me.cmdLicFV.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdLicFV.Name = "cmdLicFV"
        Me.cmdLicFV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLicFV.Size = New System.Drawing.Size(378, 31)
        Me.cmdLicFV.TabIndex = 29
        Me.cmdLicFV.Tag = ""
        Me.cmdLicFV.Text = ""
        Me.cmdLicFV.UseVisualStyleBackColor = False
        '
        'lblRF
        '
        Me.lblRF.AutoSize = True
        Me.lblRF.BackColor = System.Drawing.Color.Transparent
        Me.lblRF.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblRF.ForeColor = System.Drawing.Color.Black
        Me.lblRF.Location = New System.Drawing.Point(0, 0)
        Me.lblRF.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRF.Name = "lblRF"
        Me.lblRF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRF.Size = New System.Drawing.Size(14, 15)
        Me.lblRF.TabIndex = 23
        Me.lblRF.Tag = ""
        Me.lblRF.Text = ""
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.BackColor = System.Drawing.Color.Transparent
        Me.lblSN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblSN.ForeColor = System.Drawing.Color.Black
        Me.lblSN.Location = New System.Drawing.Point(0, 41)
        Me.lblSN.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSN.Size = New System.Drawing.Size(14, 15)
        Me.lblSN.TabIndex = 24
        Me.lblSN.Tag = ""
        Me.lblSN.Text = ""
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(8, 17)
        Me.lblName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(14, 15)
        Me.lblName.TabIndex = 27
        Me.lblName.Text = ""
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.BackColor = System.Drawing.Color.Transparent
        Me.lblSerial.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSerial.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblSerial.ForeColor = System.Drawing.Color.Black
        Me.lblSerial.Location = New System.Drawing.Point(8, 57)
        Me.lblSerial.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSerial.Size = New System.Drawing.Size(14, 15)
        Me.lblSerial.TabIndex = 28
        Me.lblSerial.Text = ""
        '
        'panSV
        '
        Me.panSV.BackColor = System.Drawing.Color.Transparent
        Me.panSV.Controls.Add(Me.cmdWait)
        Me.panSV.Controls.Add(Me.cmdBuyFV)
        Me.panSV.Controls.Add(Me.cmdLicSV)
        Me.panSV.Location = New System.Drawing.Point(8, 143)
        Me.panSV.Name = "panSV"
        Me.panSV.Size = New System.Drawing.Size(500, 95)
        Me.panSV.TabIndex = 41
        '
        'cmdWait
        '
        Me.cmdWait.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdWait.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWait.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWait.ForeColor = System.Drawing.Color.Black
        Me.cmdWait.Location = New System.Drawing.Point(348, 62)
        Me.cmdWait.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdWait.Name = "cmdWait"
        Me.cmdWait.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWait.Size = New System.Drawing.Size(150, 31)
        Me.cmdWait.TabIndex = 32
        Me.cmdWait.Tag = ""
        Me.cmdWait.Text = ""
        Me.cmdWait.UseVisualStyleBackColor = False
        '
        'cmdBuyFV
        '
        Me.cmdBuyFV.BackColor = System.Drawing.Color.SeaGreen
        Me.cmdBuyFV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBuyFV.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBuyFV.ForeColor = System.Drawing.Color.White
        Me.cmdBuyFV.Location = New System.Drawing.Point(0, 0)
        Me.cmdBuyFV.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdBuyFV.Name = "cmdBuyFV"
        Me.cmdBuyFV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBuyFV.Size = New System.Drawing.Size(321, 31)
        Me.cmdBuyFV.TabIndex = 31
        Me.cmdBuyFV.Tag = ""
        Me.cmdBuyFV.Text = ""
        Me.cmdBuyFV.UseVisualStyleBackColor = False
        '
        'cmdLicSV
        '
        Me.cmdLicSV.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdLicSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLicSV.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLicSV.ForeColor = System.Drawing.Color.Black
        Me.cmdLicSV.Location = New System.Drawing.Point(0, 62)
        Me.cmdLicSV.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdLicSV.Name = "cmdLicSV"
        Me.cmdLicSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLicSV.Size = New System.Drawing.Size(321, 31)
        Me.cmdLicSV.TabIndex = 30
        Me.cmdLicSV.Tag = ""
        Me.cmdLicSV.Text = ""
        Me.cmdLicSV.UseVisualStyleBackColor = False
        '
        'timMain
        '
        '
        'panLogo
        '
        Me.panLogo.BackColor = System.Drawing.Color.Transparent
        Me.panLogo.Controls.Add(Me.picIcon)
        Me.panLogo.Controls.Add(Me.lblProductName)
        Me.panLogo.Controls.Add(Me.lblCopy)
        Me.panLogo.Controls.Add(Me.lblExpress)
        Me.panLogo.Controls.Add(Me.lblBuild)
        Me.panLogo.Controls.Add(Me.lblVers)
        Me.panLogo.Location = New System.Drawing.Point(0, 0)
        Me.panLogo.Name = "panLogo"
        Me.panLogo.Size = New System.Drawing.Size(515, 180)
        Me.panLogo.TabIndex = 42
        '
        'panLicense
        '
        Me.panLicense.BackColor = System.Drawing.Color.Transparent
        Me.panLicense.Controls.Add(Me.cmdCancel)
        Me.panLicense.Controls.Add(Me.cmdApply)
        Me.panLicense.Controls.Add(Me.cmdPasteFromClipboard)
        Me.panLicense.Controls.Add(Me.lblCode)
        Me.panLicense.Controls.Add(Me.txtLicenseString)
        Me.panLicense.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panLicense.Location = New System.Drawing.Point(0, 180)
        Me.panLicense.Name = "panLicense"
        Me.panLicense.Size = New System.Drawing.Size(515, 245)
        Me.panLicense.TabIndex = 43
        Me.panLicense.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.Color.Black
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdCancel.Location = New System.Drawing.Point(306, 195)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(200, 40)
        Me.cmdCancel.TabIndex = 79
        Me.cmdCancel.Tag = ""
        Me.cmdCancel.Text = ""
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdApply.Enabled = False
        Me.cmdApply.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.ForeColor = System.Drawing.Color.Black
        Me.cmdApply.Image = Global.App.Icons.OK_32
        Me.cmdApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdApply.Location = New System.Drawing.Point(14, 195)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(200, 40)
        Me.cmdApply.TabIndex = 78
        Me.cmdApply.Tag = ""
        Me.cmdApply.Text = ""
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdPasteFromClipboard
        '
        Me.cmdPasteFromClipboard.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdPasteFromClipboard.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPasteFromClipboard.Location = New System.Drawing.Point(14, 149)
        Me.cmdPasteFromClipboard.Name = "cmdPasteFromClipboard"
        Me.cmdPasteFromClipboard.Size = New System.Drawing.Size(492, 40)
        Me.cmdPasteFromClipboard.TabIndex = 77
        Me.cmdPasteFromClipboard.Tag = ""
        Me.cmdPasteFromClipboard.Text = ""
        Me.cmdPasteFromClipboard.UseVisualStyleBackColor = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.Black
        Me.lblCode.Location = New System.Drawing.Point(11, 7)
        Me.lblCode.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCode.Size = New System.Drawing.Size(14, 15)
        Me.lblCode.TabIndex = 76
        Me.lblCode.Tag = ""
        Me.lblCode.Text = ""
        '
        'txtLicenseString
        '
        Me.txtLicenseString.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseString.Location = New System.Drawing.Point(12, 28)
        Me.txtLicenseString.Multiline = True
        Me.txtLicenseString.Name = "txtLicenseString"
        Me.txtLicenseString.Size = New System.Drawing.Size(494, 115)
        Me.txtLicenseString.TabIndex = 75
        '
        'panInfo
        '
        Me.panInfo.BackColor = System.Drawing.Color.Transparent
        Me.panInfo.Controls.Add(Me.lblWebLink)
        Me.panInfo.Controls.Add(Me.lblTWSoftware)
        Me.panInfo.Controls.Add(Me.lblFV)
        Me.panInfo.Controls.Add(Me.panFV)
        Me.panInfo.Controls.Add(Me.lblSV)
        Me.panInfo.Controls.Add(Me.panSV)
        Me.panInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panInfo.Location = New System.Drawing.Point(0, 180)
        Me.panInfo.Name = "panInfo"
        Me.panInfo.Size = New System.Drawing.Size(515, 245)
        Me.panInfo.TabIndex = 44
        '
        'frmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(516, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.panLogo)
        Me.Controls.Add(Me.panLicense)
        Me.Controls.Add(Me.panInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panFV.ResumeLayout(False)
        Me.panFV.PerformLayout()
        Me.panSV.ResumeLayout(False)
        Me.panLogo.ResumeLayout(False)
        Me.panLogo.PerformLayout()
        Me.panLicense.ResumeLayout(False)
        Me.panLicense.PerformLayout()
        Me.panInfo.ResumeLayout(False)
        Me.panInfo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents picIcon As System.Windows.Forms.PictureBox
    Public WithEvents lblBuild As System.Windows.Forms.Label
    Public WithEvents lblVers As System.Windows.Forms.Label
    Public WithEvents lblExpress As System.Windows.Forms.Label
    Public WithEvents lblCopy As System.Windows.Forms.Label
    Public WithEvents lblProductName As System.Windows.Forms.Label
    Public WithEvents lblTWSoftware As System.Windows.Forms.LinkLabel
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents lblWebLink As System.Windows.Forms.Label
    Public WithEvents lblSV As System.Windows.Forms.Label
    Public WithEvents lblFV As System.Windows.Forms.Label
    Public WithEvents panFV As System.Windows.Forms.Panel
    Public WithEvents cmdLicFV As System.Windows.Forms.Button
    Public WithEvents lblRF As System.Windows.Forms.Label
    Public WithEvents lblSN As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblSerial As System.Windows.Forms.Label
    Public WithEvents panSV As System.Windows.Forms.Panel
    Public WithEvents cmdBuyFV As System.Windows.Forms.Button
    Public WithEvents cmdLicSV As System.Windows.Forms.Button
    Public WithEvents timMain As System.Windows.Forms.Timer
    Public WithEvents cmdWait As System.Windows.Forms.Button
    Public WithEvents panLogo As System.Windows.Forms.Panel
    Public WithEvents panLicense As System.Windows.Forms.Panel
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents cmdPasteFromClipboard As System.Windows.Forms.Button
    Public WithEvents lblCode As System.Windows.Forms.Label
    Public WithEvents txtLicenseString As System.Windows.Forms.TextBox
    Public WithEvents panInfo As System.Windows.Forms.Panel
End Class
