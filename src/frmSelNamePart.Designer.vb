<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelNamePart
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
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
        Me.chkRemoveBlanks = New System.Windows.Forms.CheckBox()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.VScroll1 = New System.Windows.Forms.VScrollBar()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmbPartCount = New System.Windows.Forms.ComboBox()
        Me.txtSeparator = New System.Windows.Forms.TextBox()
        Me.lblPreview = New System.Windows.Forms.Label()
        Me.lblExample = New System.Windows.Forms.Label()
        Me.lblPartCount = New System.Windows.Forms.Label()
        Me.lblSeparator = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkRemoveBlanks
        '
        Me.chkRemoveBlanks.AutoSize = True
        Me.chkRemoveBlanks.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveBlanks.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRemoveBlanks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRemoveBlanks.Location = New System.Drawing.Point(12, 82)
        Me.chkRemoveBlanks.Name = "chkRemoveBlanks"
        Me.chkRemoveBlanks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRemoveBlanks.Size = New System.Drawing.Size(33, 19)
        Me.chkRemoveBlanks.TabIndex = 17
        Me.chkRemoveBlanks.Text = ""
        Me.chkRemoveBlanks.UseVisualStyleBackColor = False
        '
        'txtResult
        '
        Me.txtResult.AcceptsReturn = True
        Me.txtResult.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResult.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResult.HideSelection = False
        Me.txtResult.Location = New System.Drawing.Point(133, 212)
        Me.txtResult.MaxLength = 0
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResult.Size = New System.Drawing.Size(427, 21)
        Me.txtResult.TabIndex = 25
        Me.txtResult.TabStop = False
        '
        'VScroll1
        '
        Me.VScroll1.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScroll1.LargeChange = 1
        Me.VScroll1.Location = New System.Drawing.Point(563, 182)
        Me.VScroll1.Maximum = 1
        Me.VScroll1.Minimum = 1
        Me.VScroll1.Name = "VScroll1"
        Me.VScroll1.Size = New System.Drawing.Size(22, 27)
        Me.VScroll1.TabIndex = 23
        Me.VScroll1.TabStop = True
        Me.VScroll1.Value = 1
        '
        'txtFileName
        '
        Me.txtFileName.AcceptsReturn = True
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.HideSelection = False
        Me.txtFileName.Location = New System.Drawing.Point(133, 182)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileName.Size = New System.Drawing.Size(427, 21)
        Me.txtFileName.TabIndex = 22
        Me.txtFileName.TabStop = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_16
        Me.cmdOK.Location = New System.Drawing.Point(12, 122)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(32, 32)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_16
        Me.cmdCancel.Location = New System.Drawing.Point(53, 122)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdCancel.TabIndex = 20
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmbPartCount
        '
        Me.cmbPartCount.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPartCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPartCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPartCount.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPartCount.Location = New System.Drawing.Point(213, 42)
        Me.cmbPartCount.Name = "cmbPartCount"
        Me.cmbPartCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPartCount.Size = New System.Drawing.Size(71, 23)
        Me.cmbPartCount.TabIndex = 16
        '
        'txtSeparator
        '
        Me.txtSeparator.AcceptsReturn = True
        Me.txtSeparator.BackColor = System.Drawing.SystemColors.Window
        Me.txtSeparator.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSeparator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSeparator.Location = New System.Drawing.Point(213, 12)
        Me.txtSeparator.MaxLength = 10
        Me.txtSeparator.Name = "txtSeparator"
        Me.txtSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSeparator.Size = New System.Drawing.Size(71, 21)
        Me.txtSeparator.TabIndex = 14
        Me.txtSeparator.Text = " "
        '
        'lblPreview
        '
        Me.lblPreview.AutoSize = True
        Me.lblPreview.BackColor = System.Drawing.Color.Transparent
        Me.lblPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPreview.Location = New System.Drawing.Point(12, 216)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreview.Size = New System.Drawing.Size(14, 15)
        Me.lblPreview.TabIndex = 24
        Me.lblPreview.Tag = "7022"
        Me.lblPreview.Text = ""
        '
        'lblExample
        '
        Me.lblExample.AutoSize = True
        Me.lblExample.BackColor = System.Drawing.Color.Transparent
        Me.lblExample.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExample.Location = New System.Drawing.Point(12, 186)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExample.Size = New System.Drawing.Size(14, 15)
        Me.lblExample.TabIndex = 21
        Me.lblExample.Tag = "7022"
        Me.lblExample.Text = ""
        '
        'lblPartCount
        '
        Me.lblPartCount.AutoSize = True
        Me.lblPartCount.BackColor = System.Drawing.Color.Transparent
        Me.lblPartCount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPartCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPartCount.Location = New System.Drawing.Point(12, 46)
        Me.lblPartCount.Name = "lblPartCount"
        Me.lblPartCount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPartCount.Size = New System.Drawing.Size(14, 15)
        Me.lblPartCount.TabIndex = 15
        Me.lblPartCount.Text = ""
        '
        'lblSeparator
        '
        Me.lblSeparator.AutoSize = True
        Me.lblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSeparator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeparator.Location = New System.Drawing.Point(12, 16)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSeparator.Size = New System.Drawing.Size(14, 15)
        Me.lblSeparator.TabIndex = 13
        Me.lblSeparator.Text = ""
        '
        'frmSelNamePart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(594, 263)
        Me.Controls.Add(Me.chkRemoveBlanks)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.VScroll1)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmbPartCount)
        Me.Controls.Add(Me.txtSeparator)
        Me.Controls.Add(Me.lblPreview)
        Me.Controls.Add(Me.lblExample)
        Me.Controls.Add(Me.lblPartCount)
        Me.Controls.Add(Me.lblSeparator)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelNamePart"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents chkRemoveBlanks As System.Windows.Forms.CheckBox
    Public WithEvents txtResult As System.Windows.Forms.TextBox
    Public WithEvents VScroll1 As System.Windows.Forms.VScrollBar
    Public WithEvents txtFileName As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmbPartCount As System.Windows.Forms.ComboBox
    Public WithEvents txtSeparator As System.Windows.Forms.TextBox
    Public WithEvents lblPreview As System.Windows.Forms.Label
    Public WithEvents lblExample As System.Windows.Forms.Label
    Public WithEvents lblPartCount As System.Windows.Forms.Label
    Public WithEvents lblSeparator As System.Windows.Forms.Label
End Class
