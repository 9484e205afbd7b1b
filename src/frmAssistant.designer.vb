<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssistant
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents lblStepHead_1 As System.Windows.Forms.Label
    Public WithEvents lblStep_1 As System.Windows.Forms.Label
    Public WithEvents picPAT As System.Windows.Forms.PictureBox
    Public WithEvents lblPAT1 As System.Windows.Forms.Label
    Public WithEvents lblPAT2 As System.Windows.Forms.Label
    Public WithEvents lblStep_2 As System.Windows.Forms.Label
    Public WithEvents lblStepHead_2 As System.Windows.Forms.Label
    Public WithEvents lblStep_3 As System.Windows.Forms.Label
    Public WithEvents lblStepHead_3 As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As ToolTip
    Public WithEvents cmdHelp As Button
    Public WithEvents GroupBox1 As GroupBox
    Public WithEvents cmdNext As Button
    Public WithEvents cmdBack As Button
    Public WithEvents lblOpenFiles As LinkLabel
    Public WithEvents cmdOK As Button
    Public WithEvents cmbAction As ComboBox
    Public WithEvents lblRenamingAction As Label
    Public WithEvents imgRejectChanges As PictureBox
    Public WithEvents imgTakeChanges As PictureBox
    Public WithEvents lblTakeChanges As LinkLabel
    Public WithEvents lblRejectChanges As LinkLabel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssistant))
        Me.lblStepHead_1 = New System.Windows.Forms.Label()
        Me.lblStep_1 = New System.Windows.Forms.Label()
        Me.picPAT = New System.Windows.Forms.PictureBox()
        Me.lblPAT1 = New System.Windows.Forms.Label()
        Me.lblPAT2 = New System.Windows.Forms.Label()
        Me.lblStep_2 = New System.Windows.Forms.Label()
        Me.lblStepHead_2 = New System.Windows.Forms.Label()
        Me.lblStep_3 = New System.Windows.Forms.Label()
        Me.lblStepHead_3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblRejectChanges = New System.Windows.Forms.LinkLabel()
        Me.imgRejectChanges = New System.Windows.Forms.PictureBox()
        Me.imgTakeChanges = New System.Windows.Forms.PictureBox()
        Me.lblTakeChanges = New System.Windows.Forms.LinkLabel()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmbAction = New System.Windows.Forms.ComboBox()
        Me.lblRenamingAction = New System.Windows.Forms.Label()
        Me.lblOpenFiles = New System.Windows.Forms.LinkLabel()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdBack = New System.Windows.Forms.Button()
        CType(Me.picPAT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.imgRejectChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTakeChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStepHead_1
        '
        Me.lblStepHead_1.BackColor = System.Drawing.Color.LimeGreen
        Me.lblStepHead_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStepHead_1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStepHead_1.Location = New System.Drawing.Point(12, 163)
        Me.lblStepHead_1.Name = "lblStepHead_1"
        Me.lblStepHead_1.Size = New System.Drawing.Size(30, 30)
        Me.lblStepHead_1.TabIndex = 0
        Me.lblStepHead_1.Text = "1"
        Me.lblStepHead_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStep_1
        '
        Me.lblStep_1.AutoSize = True
        Me.lblStep_1.BackColor = System.Drawing.Color.Transparent
        Me.lblStep_1.ForeColor = System.Drawing.Color.Black
        Me.lblStep_1.Location = New System.Drawing.Point(48, 170)
        Me.lblStep_1.Name = "lblStep_1"
        Me.lblStep_1.Size = New System.Drawing.Size(14, 15)
        Me.lblStep_1.TabIndex = 1
        Me.lblStep_1.Tag = "Tooltip text"
        Me.lblStep_1.Text = "-"
        '
        'picPAT
        '
        Me.picPAT.BackColor = System.Drawing.Color.Transparent
        Me.picPAT.BackgroundImage = CType(resources.GetObject("picPAT.BackgroundImage"), System.Drawing.Image)
        Me.picPAT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picPAT.Location = New System.Drawing.Point(-1, -23)
        Me.picPAT.Name = "picPAT"
        Me.picPAT.Size = New System.Drawing.Size(249, 170)
        Me.picPAT.TabIndex = 2
        Me.picPAT.TabStop = False
        '
        'lblPAT1
        '
        Me.lblPAT1.AutoSize = True
        Me.lblPAT1.BackColor = System.Drawing.Color.Transparent
        Me.lblPAT1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblPAT1.Location = New System.Drawing.Point(268, 12)
        Me.lblPAT1.Name = "lblPAT1"
        Me.lblPAT1.Size = New System.Drawing.Size(16, 16)
        Me.lblPAT1.TabIndex = 3
        Me.lblPAT1.Text = "-"
        '
        'lblPAT2
        '
        Me.lblPAT2.AutoSize = True
        Me.lblPAT2.BackColor = System.Drawing.Color.Transparent
        Me.lblPAT2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblPAT2.Location = New System.Drawing.Point(269, 41)
        Me.lblPAT2.Name = "lblPAT2"
        Me.lblPAT2.Size = New System.Drawing.Size(14, 15)
        Me.lblPAT2.TabIndex = 4
        Me.lblPAT2.Text = "-"
        '
        'lblStep_2
        '
        Me.lblStep_2.AutoSize = True
        Me.lblStep_2.BackColor = System.Drawing.Color.Transparent
        Me.lblStep_2.ForeColor = System.Drawing.Color.Silver
        Me.lblStep_2.Location = New System.Drawing.Point(48, 206)
        Me.lblStep_2.Name = "lblStep_2"
        Me.lblStep_2.Size = New System.Drawing.Size(14, 15)
        Me.lblStep_2.TabIndex = 6
        Me.lblStep_2.Tag = "Tooltip text"
        Me.lblStep_2.Text = "-"
        '
        'lblStepHead_2
        '
        Me.lblStepHead_2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblStepHead_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStepHead_2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStepHead_2.ForeColor = System.Drawing.Color.Silver
        Me.lblStepHead_2.Location = New System.Drawing.Point(12, 199)
        Me.lblStepHead_2.Name = "lblStepHead_2"
        Me.lblStepHead_2.Size = New System.Drawing.Size(30, 30)
        Me.lblStepHead_2.TabIndex = 5
        Me.lblStepHead_2.Text = "2"
        Me.lblStepHead_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStep_3
        '
        Me.lblStep_3.AutoSize = True
        Me.lblStep_3.BackColor = System.Drawing.Color.Transparent
        Me.lblStep_3.ForeColor = System.Drawing.Color.Silver
        Me.lblStep_3.Location = New System.Drawing.Point(48, 242)
        Me.lblStep_3.Name = "lblStep_3"
        Me.lblStep_3.Size = New System.Drawing.Size(14, 15)
        Me.lblStep_3.TabIndex = 8
        Me.lblStep_3.Tag = "Tooltip text"
        Me.lblStep_3.Text = "-"
        '
        'lblStepHead_3
        '
        Me.lblStepHead_3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblStepHead_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblStepHead_3.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStepHead_3.ForeColor = System.Drawing.Color.Silver
        Me.lblStepHead_3.Location = New System.Drawing.Point(12, 235)
        Me.lblStepHead_3.Name = "lblStepHead_3"
        Me.lblStepHead_3.Size = New System.Drawing.Size(30, 30)
        Me.lblStepHead_3.TabIndex = 7
        Me.lblStepHead_3.Text = "3"
        Me.lblStepHead_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(803, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 33
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblRejectChanges)
        Me.GroupBox1.Controls.Add(Me.imgRejectChanges)
        Me.GroupBox1.Controls.Add(Me.imgTakeChanges)
        Me.GroupBox1.Controls.Add(Me.lblTakeChanges)
        Me.GroupBox1.Controls.Add(Me.cmdOK)
        Me.GroupBox1.Controls.Add(Me.cmbAction)
        Me.GroupBox1.Controls.Add(Me.lblRenamingAction)
        Me.GroupBox1.Controls.Add(Me.lblOpenFiles)
        Me.GroupBox1.Controls.Add(Me.cmdNext)
        Me.GroupBox1.Controls.Add(Me.cmdBack)
        Me.GroupBox1.Location = New System.Drawing.Point(272, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 183)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'lblRejectChanges
        '
        Me.lblRejectChanges.AutoSize = True
        Me.lblRejectChanges.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRejectChanges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRejectChanges.Location = New System.Drawing.Point(50, 83)
        Me.lblRejectChanges.Name = "lblRejectChanges"
        Me.lblRejectChanges.Size = New System.Drawing.Size(16, 16)
        Me.lblRejectChanges.TabIndex = 21
        Me.lblRejectChanges.TabStop = True
        Me.lblRejectChanges.Text = "-"
        Me.lblRejectChanges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgRejectChanges
        '
        Me.imgRejectChanges.Image = Global.App.Icons.Cancel_32
        Me.imgRejectChanges.Location = New System.Drawing.Point(11, 77)
        Me.imgRejectChanges.Name = "imgRejectChanges"
        Me.imgRejectChanges.Size = New System.Drawing.Size(32, 37)
        Me.imgRejectChanges.TabIndex = 19
        Me.imgRejectChanges.TabStop = False
        '
        'imgTakeChanges
        '
        Me.imgTakeChanges.Image = Global.App.Icons.Apply_Large
        Me.imgTakeChanges.Location = New System.Drawing.Point(11, 24)
        Me.imgTakeChanges.Name = "imgTakeChanges"
        Me.imgTakeChanges.Size = New System.Drawing.Size(32, 35)
        Me.imgTakeChanges.TabIndex = 20
        Me.imgTakeChanges.TabStop = False
        '
        'lblTakeChanges
        '
        Me.lblTakeChanges.AutoSize = True
        Me.lblTakeChanges.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTakeChanges.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTakeChanges.Location = New System.Drawing.Point(50, 33)
        Me.lblTakeChanges.Name = "lblTakeChanges"
        Me.lblTakeChanges.Size = New System.Drawing.Size(16, 16)
        Me.lblTakeChanges.TabIndex = 18
        Me.lblTakeChanges.TabStop = True
        Me.lblTakeChanges.Text = "-"
        Me.lblTakeChanges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(463, 48)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(46, 27)
        Me.cmdOK.TabIndex = 16
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmbAction
        '
        Me.cmbAction.BackColor = System.Drawing.Color.White
        Me.cmbAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAction.ForeColor = System.Drawing.Color.Black
        Me.cmbAction.Location = New System.Drawing.Point(7, 50)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAction.Size = New System.Drawing.Size(455, 23)
        Me.cmbAction.TabIndex = 15
        '
        'lblRenamingAction
        '
        Me.lblRenamingAction.AutoSize = True
        Me.lblRenamingAction.BackColor = System.Drawing.Color.Transparent
        Me.lblRenamingAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRenamingAction.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRenamingAction.ForeColor = System.Drawing.Color.Black
        Me.lblRenamingAction.Location = New System.Drawing.Point(7, 21)
        Me.lblRenamingAction.Name = "lblRenamingAction"
        Me.lblRenamingAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRenamingAction.Size = New System.Drawing.Size(113, 15)
        Me.lblRenamingAction.TabIndex = 17
        Me.lblRenamingAction.Text = "lblRenamingAction"
        '
        'lblOpenFiles
        '
        Me.lblOpenFiles.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblOpenFiles.Location = New System.Drawing.Point(6, 21)
        Me.lblOpenFiles.Name = "lblOpenFiles"
        Me.lblOpenFiles.Size = New System.Drawing.Size(500, 102)
        Me.lblOpenFiles.TabIndex = 12
        Me.lblOpenFiles.TabStop = True
        Me.lblOpenFiles.Text = "Open some files..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Click here)"
        Me.lblOpenFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdNext
        '
        Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNext.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNext.Image = Global.App.Icons.Next_Large
        Me.cmdNext.Location = New System.Drawing.Point(463, 126)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNext.Size = New System.Drawing.Size(46, 46)
        Me.cmdNext.TabIndex = 11
        Me.cmdNext.UseVisualStyleBackColor = False
        '
        'cmdBack
        '
        Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBack.Image = Global.App.Icons.Back_Large
        Me.cmdBack.Location = New System.Drawing.Point(11, 126)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBack.Size = New System.Drawing.Size(46, 46)
        Me.cmdBack.TabIndex = 10
        Me.cmdBack.UseVisualStyleBackColor = False
        '
        'frmAssistant
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.ClientSize = New System.Drawing.Size(861, 281)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.lblStep_3)
        Me.Controls.Add(Me.lblStepHead_3)
        Me.Controls.Add(Me.lblStep_2)
        Me.Controls.Add(Me.lblStepHead_2)
        Me.Controls.Add(Me.lblPAT2)
        Me.Controls.Add(Me.lblPAT1)
        Me.Controls.Add(Me.picPAT)
        Me.Controls.Add(Me.lblStep_1)
        Me.Controls.Add(Me.lblStepHead_1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssistant"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "-"
        Me.TopMost = True
        CType(Me.picPAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imgRejectChanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTakeChanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
