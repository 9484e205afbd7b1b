<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class frmFileAttributes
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
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents fraDate_3 As System.Windows.Forms.GroupBox
    Public WithEvents panOffset_3 As System.Windows.Forms.Panel
    Public WithEvents cmdOffsetSel_3 As System.Windows.Forms.Button
    Public WithEvents chkOffset_3 As System.Windows.Forms.CheckBox
    Public WithEvents lblOffset_3 As System.Windows.Forms.Label
    Public WithEvents cmbDate_3 As System.Windows.Forms.ComboBox
    Public WithEvents chkDate_3 As System.Windows.Forms.CheckBox
    Public WithEvents fraDate_2 As System.Windows.Forms.GroupBox
    Public WithEvents panOffset_2 As System.Windows.Forms.Panel
    Public WithEvents cmdOffsetSel_2 As System.Windows.Forms.Button
    Public WithEvents chkOffset_2 As System.Windows.Forms.CheckBox
    Public WithEvents lblOffset_2 As System.Windows.Forms.Label
    Public WithEvents cmbDate_2 As System.Windows.Forms.ComboBox
    Public WithEvents chkDate_2 As System.Windows.Forms.CheckBox
    Public WithEvents fraDate_1 As System.Windows.Forms.GroupBox
    Public WithEvents panOffset_1 As System.Windows.Forms.Panel
    Public WithEvents chkOffset_1 As System.Windows.Forms.CheckBox
    Public WithEvents cmdOffsetSel_1 As System.Windows.Forms.Button
    Public WithEvents lblOffset_1 As System.Windows.Forms.Label
    Public WithEvents chkDate_1 As System.Windows.Forms.CheckBox
    Public WithEvents cmbDate_1 As System.Windows.Forms.ComboBox
    Public WithEvents fraAttributes As System.Windows.Forms.GroupBox
    Public WithEvents _frameAttributes1_2 As System.Windows.Forms.Panel
    Public WithEvents optArchive_1 As System.Windows.Forms.RadioButton
    Public WithEvents optArchive_2 As System.Windows.Forms.RadioButton
    Public WithEvents optArchive_3 As System.Windows.Forms.RadioButton
    Public WithEvents _frameAttributes1_1 As System.Windows.Forms.Panel
    Public WithEvents optHidden_3 As System.Windows.Forms.RadioButton
    Public WithEvents optHidden_2 As System.Windows.Forms.RadioButton
    Public WithEvents optHidden_1 As System.Windows.Forms.RadioButton
    Public WithEvents _frameAttributes1_0 As System.Windows.Forms.Panel
    Public WithEvents optReadOnly_1 As System.Windows.Forms.RadioButton
    Public WithEvents optReadOnly_2 As System.Windows.Forms.RadioButton
    Public WithEvents optReadOnly_3 As System.Windows.Forms.RadioButton
    Public WithEvents lblArchive As System.Windows.Forms.Label
    Public WithEvents lblHidden As System.Windows.Forms.Label
    Public WithEvents lblDel As System.Windows.Forms.Label
    Public WithEvents lblSet As System.Windows.Forms.Label
    Public WithEvents lblLeave As System.Windows.Forms.Label
    Public WithEvents lblReadOnly As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents dtp_1 As System.Windows.Forms.DateTimePicker
    Public WithEvents dtp_3 As System.Windows.Forms.DateTimePicker
    Public WithEvents dtp_2 As System.Windows.Forms.DateTimePicker
    Public WithEvents fraDate_4 As System.Windows.Forms.GroupBox
    Public WithEvents dtp_4 As System.Windows.Forms.DateTimePicker
    Public WithEvents cmbDate_4 As System.Windows.Forms.ComboBox
    Public WithEvents chkDate_4 As System.Windows.Forms.CheckBox
    Public WithEvents panOffset_4 As System.Windows.Forms.Panel
    Public WithEvents cmdOffsetSel_4 As System.Windows.Forms.Button
    Public WithEvents chkOffset_4 As System.Windows.Forms.CheckBox
    Public WithEvents lblOffset_4 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.fraDate_3 = New System.Windows.Forms.GroupBox
        Me.dtp_3 = New System.Windows.Forms.DateTimePicker
        Me.cmbDate_3 = New System.Windows.Forms.ComboBox
        Me.chkDate_3 = New System.Windows.Forms.CheckBox
        Me.panOffset_3 = New System.Windows.Forms.Panel
        Me.cmdOffsetSel_3 = New System.Windows.Forms.Button
        Me.chkOffset_3 = New System.Windows.Forms.CheckBox
        Me.lblOffset_3 = New System.Windows.Forms.Label
        Me.fraDate_2 = New System.Windows.Forms.GroupBox
        Me.dtp_2 = New System.Windows.Forms.DateTimePicker
        Me.cmbDate_2 = New System.Windows.Forms.ComboBox
        Me.chkDate_2 = New System.Windows.Forms.CheckBox
        Me.panOffset_2 = New System.Windows.Forms.Panel
        Me.cmdOffsetSel_2 = New System.Windows.Forms.Button
        Me.chkOffset_2 = New System.Windows.Forms.CheckBox
        Me.lblOffset_2 = New System.Windows.Forms.Label
        Me.fraDate_1 = New System.Windows.Forms.GroupBox
        Me.dtp_1 = New System.Windows.Forms.DateTimePicker
        Me.chkDate_1 = New System.Windows.Forms.CheckBox
        Me.cmbDate_1 = New System.Windows.Forms.ComboBox
        Me.panOffset_1 = New System.Windows.Forms.Panel
        Me.chkOffset_1 = New System.Windows.Forms.CheckBox
        Me.cmdOffsetSel_1 = New System.Windows.Forms.Button
        Me.lblOffset_1 = New System.Windows.Forms.Label
        Me.fraAttributes = New System.Windows.Forms.GroupBox
        Me._frameAttributes1_2 = New System.Windows.Forms.Panel
        Me.optArchive_1 = New System.Windows.Forms.RadioButton
        Me.optArchive_2 = New System.Windows.Forms.RadioButton
        Me.optArchive_3 = New System.Windows.Forms.RadioButton
        Me._frameAttributes1_1 = New System.Windows.Forms.Panel
        Me.optHidden_3 = New System.Windows.Forms.RadioButton
        Me.optHidden_2 = New System.Windows.Forms.RadioButton
        Me.optHidden_1 = New System.Windows.Forms.RadioButton
        Me._frameAttributes1_0 = New System.Windows.Forms.Panel
        Me.optReadOnly_1 = New System.Windows.Forms.RadioButton
        Me.optReadOnly_2 = New System.Windows.Forms.RadioButton
        Me.optReadOnly_3 = New System.Windows.Forms.RadioButton
        Me.lblArchive = New System.Windows.Forms.Label
        Me.lblHidden = New System.Windows.Forms.Label
        Me.lblDel = New System.Windows.Forms.Label
        Me.lblSet = New System.Windows.Forms.Label
        Me.lblLeave = New System.Windows.Forms.Label
        Me.lblReadOnly = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.fraDate_4 = New System.Windows.Forms.GroupBox
        Me.dtp_4 = New System.Windows.Forms.DateTimePicker
        Me.cmbDate_4 = New System.Windows.Forms.ComboBox
        Me.chkDate_4 = New System.Windows.Forms.CheckBox
        Me.panOffset_4 = New System.Windows.Forms.Panel
        Me.cmdOffsetSel_4 = New System.Windows.Forms.Button
        Me.chkOffset_4 = New System.Windows.Forms.CheckBox
        Me.lblOffset_4 = New System.Windows.Forms.Label
        Me.fraDate_3.SuspendLayout()
        Me.panOffset_3.SuspendLayout()
        Me.fraDate_2.SuspendLayout()
        Me.panOffset_2.SuspendLayout()
        Me.fraDate_1.SuspendLayout()
        Me.panOffset_1.SuspendLayout()
        Me.fraAttributes.SuspendLayout()
        Me._frameAttributes1_2.SuspendLayout()
        Me._frameAttributes1_1.SuspendLayout()
        Me._frameAttributes1_0.SuspendLayout()
        Me.fraDate_4.SuspendLayout()
        Me.panOffset_4.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraDate_3
        '
        Me.fraDate_3.BackColor = System.Drawing.Color.Transparent
        Me.fraDate_3.Controls.Add(Me.dtp_3)
        Me.fraDate_3.Controls.Add(Me.cmbDate_3)
        Me.fraDate_3.Controls.Add(Me.chkDate_3)
        Me.fraDate_3.Controls.Add(Me.panOffset_3)
        Me.fraDate_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDate_3.Location = New System.Drawing.Point(12, 342)
        Me.fraDate_3.Name = "fraDate_3"
        Me.fraDate_3.Padding = New System.Windows.Forms.Padding(0)
        Me.fraDate_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDate_3.Size = New System.Drawing.Size(602, 87)
        Me.fraDate_3.TabIndex = 39
        Me.fraDate_3.TabStop = False
        '
        'dtp_3
        '
        Me.dtp_3.CustomFormat = "dd-MMM-yy    hh:mm:ss tt"
        Me.dtp_3.Enabled = False
        Me.dtp_3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_3.Location = New System.Drawing.Point(400, 50)
        Me.dtp_3.Name = "dtp_3"
        Me.dtp_3.ShowUpDown = True
        Me.dtp_3.Size = New System.Drawing.Size(190, 21)
        Me.dtp_3.TabIndex = 134
        Me.dtp_3.Visible = False
        '
        'cmbDate_3
        '
        Me.cmbDate_3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDate_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDate_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate_3.Enabled = False
        Me.cmbDate_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDate_3.Location = New System.Drawing.Point(400, 17)
        Me.cmbDate_3.Name = "cmbDate_3"
        Me.cmbDate_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDate_3.Size = New System.Drawing.Size(192, 23)
        Me.cmbDate_3.TabIndex = 37
        '
        'chkDate_3
        '
        Me.chkDate_3.AutoSize = True
        Me.chkDate_3.BackColor = System.Drawing.Color.Transparent
        Me.chkDate_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDate_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDate_3.Location = New System.Drawing.Point(10, 15)
        Me.chkDate_3.Name = "chkDate_3"
        Me.chkDate_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDate_3.Size = New System.Drawing.Size(33, 19)
        Me.chkDate_3.TabIndex = 36
        Me.chkDate_3.Tag = "3"
        Me.chkDate_3.Text = "..."
        Me.chkDate_3.UseVisualStyleBackColor = False
        '
        'panOffset_3
        '
        Me.panOffset_3.BackColor = System.Drawing.Color.Transparent
        Me.panOffset_3.Controls.Add(Me.cmdOffsetSel_3)
        Me.panOffset_3.Controls.Add(Me.chkOffset_3)
        Me.panOffset_3.Controls.Add(Me.lblOffset_3)
        Me.panOffset_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOffset_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOffset_3.Location = New System.Drawing.Point(300, 50)
        Me.panOffset_3.Name = "panOffset_3"
        Me.panOffset_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOffset_3.Size = New System.Drawing.Size(292, 29)
        Me.panOffset_3.TabIndex = 39
        Me.panOffset_3.Visible = False
        '
        'cmdOffsetSel_3
        '
        Me.cmdOffsetSel_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOffsetSel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOffsetSel_3.Enabled = False
        Me.cmdOffsetSel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOffsetSel_3.Image = App.Icons.Offset
        Me.cmdOffsetSel_3.Location = New System.Drawing.Point(260, 0)
        Me.cmdOffsetSel_3.Name = "cmdOffsetSel_3"
        Me.cmdOffsetSel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOffsetSel_3.Size = New System.Drawing.Size(30, 27)
        Me.cmdOffsetSel_3.TabIndex = 42
        Me.cmdOffsetSel_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOffsetSel_3.UseVisualStyleBackColor = False
        '
        'chkOffset_3
        '
        Me.chkOffset_3.AutoSize = True
        Me.chkOffset_3.BackColor = System.Drawing.Color.Transparent
        Me.chkOffset_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOffset_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffset_3.Location = New System.Drawing.Point(0, 4)
        Me.chkOffset_3.Name = "chkOffset_3"
        Me.chkOffset_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOffset_3.Size = New System.Drawing.Size(33, 19)
        Me.chkOffset_3.TabIndex = 40
        Me.chkOffset_3.Text = "..."
        Me.chkOffset_3.UseVisualStyleBackColor = False
        '
        'lblOffset_3
        '
        Me.lblOffset_3.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOffset_3.Enabled = False
        Me.lblOffset_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOffset_3.Location = New System.Drawing.Point(100, 2)
        Me.lblOffset_3.Name = "lblOffset_3"
        Me.lblOffset_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOffset_3.Size = New System.Drawing.Size(157, 24)
        Me.lblOffset_3.TabIndex = 41
        Me.lblOffset_3.Text = "+00:00:00:00:00:00"
        '
        'fraDate_2
        '
        Me.fraDate_2.BackColor = System.Drawing.Color.Transparent
        Me.fraDate_2.Controls.Add(Me.dtp_2)
        Me.fraDate_2.Controls.Add(Me.cmbDate_2)
        Me.fraDate_2.Controls.Add(Me.chkDate_2)
        Me.fraDate_2.Controls.Add(Me.panOffset_2)
        Me.fraDate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDate_2.Location = New System.Drawing.Point(12, 252)
        Me.fraDate_2.Name = "fraDate_2"
        Me.fraDate_2.Padding = New System.Windows.Forms.Padding(0)
        Me.fraDate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDate_2.Size = New System.Drawing.Size(602, 87)
        Me.fraDate_2.TabIndex = 38
        Me.fraDate_2.TabStop = False
        '
        'dtp_2
        '
        Me.dtp_2.CustomFormat = "dd-MMM-yy    hh:mm:ss tt"
        Me.dtp_2.Enabled = False
        Me.dtp_2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_2.Location = New System.Drawing.Point(400, 50)
        Me.dtp_2.Name = "dtp_2"
        Me.dtp_2.ShowUpDown = True
        Me.dtp_2.Size = New System.Drawing.Size(190, 21)
        Me.dtp_2.TabIndex = 134
        Me.dtp_2.Visible = False
        '
        'cmbDate_2
        '
        Me.cmbDate_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDate_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDate_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate_2.Enabled = False
        Me.cmbDate_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDate_2.Location = New System.Drawing.Point(400, 17)
        Me.cmbDate_2.Name = "cmbDate_2"
        Me.cmbDate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDate_2.Size = New System.Drawing.Size(192, 23)
        Me.cmbDate_2.TabIndex = 29
        '
        'chkDate_2
        '
        Me.chkDate_2.AutoSize = True
        Me.chkDate_2.BackColor = System.Drawing.Color.Transparent
        Me.chkDate_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDate_2.Location = New System.Drawing.Point(10, 15)
        Me.chkDate_2.Name = "chkDate_2"
        Me.chkDate_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDate_2.Size = New System.Drawing.Size(33, 19)
        Me.chkDate_2.TabIndex = 28
        Me.chkDate_2.Tag = "2"
        Me.chkDate_2.Text = "..."
        Me.chkDate_2.UseVisualStyleBackColor = False
        '
        'panOffset_2
        '
        Me.panOffset_2.BackColor = System.Drawing.Color.Transparent
        Me.panOffset_2.Controls.Add(Me.cmdOffsetSel_2)
        Me.panOffset_2.Controls.Add(Me.chkOffset_2)
        Me.panOffset_2.Controls.Add(Me.lblOffset_2)
        Me.panOffset_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOffset_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOffset_2.Location = New System.Drawing.Point(300, 50)
        Me.panOffset_2.Name = "panOffset_2"
        Me.panOffset_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOffset_2.Size = New System.Drawing.Size(292, 29)
        Me.panOffset_2.TabIndex = 31
        Me.panOffset_2.Visible = False
        '
        'cmdOffsetSel_2
        '
        Me.cmdOffsetSel_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOffsetSel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOffsetSel_2.Enabled = False
        Me.cmdOffsetSel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOffsetSel_2.Image = App.Icons.Offset
        Me.cmdOffsetSel_2.Location = New System.Drawing.Point(260, 0)
        Me.cmdOffsetSel_2.Name = "cmdOffsetSel_2"
        Me.cmdOffsetSel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOffsetSel_2.Size = New System.Drawing.Size(30, 27)
        Me.cmdOffsetSel_2.TabIndex = 34
        Me.cmdOffsetSel_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOffsetSel_2.UseVisualStyleBackColor = False
        '
        'chkOffset_2
        '
        Me.chkOffset_2.AutoSize = True
        Me.chkOffset_2.BackColor = System.Drawing.Color.Transparent
        Me.chkOffset_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOffset_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffset_2.Location = New System.Drawing.Point(0, 4)
        Me.chkOffset_2.Name = "chkOffset_2"
        Me.chkOffset_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOffset_2.Size = New System.Drawing.Size(33, 19)
        Me.chkOffset_2.TabIndex = 32
        Me.chkOffset_2.Text = "..."
        Me.chkOffset_2.UseVisualStyleBackColor = False
        '
        'lblOffset_2
        '
        Me.lblOffset_2.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOffset_2.Enabled = False
        Me.lblOffset_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOffset_2.Location = New System.Drawing.Point(100, 2)
        Me.lblOffset_2.Name = "lblOffset_2"
        Me.lblOffset_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOffset_2.Size = New System.Drawing.Size(157, 24)
        Me.lblOffset_2.TabIndex = 33
        Me.lblOffset_2.Text = "+00:00:00:00:00:00"
        '
        'fraDate_1
        '
        Me.fraDate_1.BackColor = System.Drawing.Color.Transparent
        Me.fraDate_1.Controls.Add(Me.dtp_1)
        Me.fraDate_1.Controls.Add(Me.chkDate_1)
        Me.fraDate_1.Controls.Add(Me.cmbDate_1)
        Me.fraDate_1.Controls.Add(Me.panOffset_1)
        Me.fraDate_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDate_1.Location = New System.Drawing.Point(12, 162)
        Me.fraDate_1.Name = "fraDate_1"
        Me.fraDate_1.Padding = New System.Windows.Forms.Padding(0)
        Me.fraDate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDate_1.Size = New System.Drawing.Size(602, 87)
        Me.fraDate_1.TabIndex = 37
        Me.fraDate_1.TabStop = False
        '
        'dtp_1
        '
        Me.dtp_1.CustomFormat = "dd-MMM-yy    hh:mm:ss tt"
        Me.dtp_1.Enabled = False
        Me.dtp_1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_1.Location = New System.Drawing.Point(400, 50)
        Me.dtp_1.Name = "dtp_1"
        Me.dtp_1.ShowUpDown = True
        Me.dtp_1.Size = New System.Drawing.Size(190, 21)
        Me.dtp_1.TabIndex = 133
        Me.dtp_1.Visible = False
        '
        'chkDate_1
        '
        Me.chkDate_1.AutoSize = True
        Me.chkDate_1.BackColor = System.Drawing.Color.Transparent
        Me.chkDate_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDate_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDate_1.Location = New System.Drawing.Point(10, 15)
        Me.chkDate_1.Name = "chkDate_1"
        Me.chkDate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDate_1.Size = New System.Drawing.Size(33, 19)
        Me.chkDate_1.TabIndex = 20
        Me.chkDate_1.Tag = "1"
        Me.chkDate_1.Text = "..."
        Me.chkDate_1.UseVisualStyleBackColor = False
        '
        'cmbDate_1
        '
        Me.cmbDate_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDate_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDate_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate_1.Enabled = False
        Me.cmbDate_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDate_1.Location = New System.Drawing.Point(400, 17)
        Me.cmbDate_1.Name = "cmbDate_1"
        Me.cmbDate_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDate_1.Size = New System.Drawing.Size(192, 23)
        Me.cmbDate_1.TabIndex = 21
        '
        'panOffset_1
        '
        Me.panOffset_1.BackColor = System.Drawing.Color.Transparent
        Me.panOffset_1.Controls.Add(Me.chkOffset_1)
        Me.panOffset_1.Controls.Add(Me.cmdOffsetSel_1)
        Me.panOffset_1.Controls.Add(Me.lblOffset_1)
        Me.panOffset_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOffset_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOffset_1.Location = New System.Drawing.Point(300, 50)
        Me.panOffset_1.Name = "panOffset_1"
        Me.panOffset_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOffset_1.Size = New System.Drawing.Size(292, 29)
        Me.panOffset_1.TabIndex = 23
        Me.panOffset_1.Visible = False
        '
        'chkOffset_1
        '
        Me.chkOffset_1.AutoSize = True
        Me.chkOffset_1.BackColor = System.Drawing.Color.Transparent
        Me.chkOffset_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOffset_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffset_1.Location = New System.Drawing.Point(0, 4)
        Me.chkOffset_1.Name = "chkOffset_1"
        Me.chkOffset_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOffset_1.Size = New System.Drawing.Size(33, 19)
        Me.chkOffset_1.TabIndex = 24
        Me.chkOffset_1.Text = "..."
        Me.chkOffset_1.UseVisualStyleBackColor = False
        '
        'cmdOffsetSel_1
        '
        Me.cmdOffsetSel_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOffsetSel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOffsetSel_1.Enabled = False
        Me.cmdOffsetSel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOffsetSel_1.Image = App.Icons.Offset
        Me.cmdOffsetSel_1.Location = New System.Drawing.Point(260, 0)
        Me.cmdOffsetSel_1.Name = "cmdOffsetSel_1"
        Me.cmdOffsetSel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOffsetSel_1.Size = New System.Drawing.Size(30, 27)
        Me.cmdOffsetSel_1.TabIndex = 26
        Me.cmdOffsetSel_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOffsetSel_1.UseVisualStyleBackColor = False
        '
        'lblOffset_1
        '
        Me.lblOffset_1.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOffset_1.Enabled = False
        Me.lblOffset_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOffset_1.Location = New System.Drawing.Point(100, 2)
        Me.lblOffset_1.Name = "lblOffset_1"
        Me.lblOffset_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOffset_1.Size = New System.Drawing.Size(157, 24)
        Me.lblOffset_1.TabIndex = 25
        Me.lblOffset_1.Text = "+00:00:00:00:00:00"
        '
        'fraAttributes
        '
        Me.fraAttributes.BackColor = System.Drawing.Color.Transparent
        Me.fraAttributes.Controls.Add(Me._frameAttributes1_2)
        Me.fraAttributes.Controls.Add(Me._frameAttributes1_1)
        Me.fraAttributes.Controls.Add(Me._frameAttributes1_0)
        Me.fraAttributes.Controls.Add(Me.lblArchive)
        Me.fraAttributes.Controls.Add(Me.lblHidden)
        Me.fraAttributes.Controls.Add(Me.lblDel)
        Me.fraAttributes.Controls.Add(Me.lblSet)
        Me.fraAttributes.Controls.Add(Me.lblLeave)
        Me.fraAttributes.Controls.Add(Me.lblReadOnly)
        Me.fraAttributes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAttributes.Location = New System.Drawing.Point(12, 12)
        Me.fraAttributes.Name = "fraAttributes"
        Me.fraAttributes.Padding = New System.Windows.Forms.Padding(0)
        Me.fraAttributes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAttributes.Size = New System.Drawing.Size(602, 142)
        Me.fraAttributes.TabIndex = 36
        Me.fraAttributes.TabStop = False
        Me.fraAttributes.Text = "..."
        '
        '_frameAttributes1_2
        '
        Me._frameAttributes1_2.AutoSize = True
        Me._frameAttributes1_2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me._frameAttributes1_2.BackColor = System.Drawing.Color.Transparent
        Me._frameAttributes1_2.Controls.Add(Me.optArchive_1)
        Me._frameAttributes1_2.Controls.Add(Me.optArchive_2)
        Me._frameAttributes1_2.Controls.Add(Me.optArchive_3)
        Me._frameAttributes1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._frameAttributes1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frameAttributes1_2.Location = New System.Drawing.Point(207, 110)
        Me._frameAttributes1_2.Name = "_frameAttributes1_2"
        Me._frameAttributes1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frameAttributes1_2.Size = New System.Drawing.Size(316, 16)
        Me._frameAttributes1_2.TabIndex = 15
        '
        'optArchive_1
        '
        Me.optArchive_1.AutoSize = True
        Me.optArchive_1.BackColor = System.Drawing.Color.Transparent
        Me.optArchive_1.Checked = True
        Me.optArchive_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optArchive_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optArchive_1.Location = New System.Drawing.Point(0, 0)
        Me.optArchive_1.Name = "optArchive_1"
        Me.optArchive_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optArchive_1.Size = New System.Drawing.Size(14, 13)
        Me.optArchive_1.TabIndex = 16
        Me.optArchive_1.TabStop = True
        Me.optArchive_1.UseVisualStyleBackColor = False
        '
        'optArchive_2
        '
        Me.optArchive_2.AutoSize = True
        Me.optArchive_2.BackColor = System.Drawing.Color.Transparent
        Me.optArchive_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optArchive_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optArchive_2.Location = New System.Drawing.Point(150, 0)
        Me.optArchive_2.Name = "optArchive_2"
        Me.optArchive_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optArchive_2.Size = New System.Drawing.Size(14, 13)
        Me.optArchive_2.TabIndex = 17
        Me.optArchive_2.TabStop = True
        Me.optArchive_2.UseVisualStyleBackColor = False
        '
        'optArchive_3
        '
        Me.optArchive_3.AutoSize = True
        Me.optArchive_3.BackColor = System.Drawing.Color.Transparent
        Me.optArchive_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optArchive_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optArchive_3.Location = New System.Drawing.Point(299, 0)
        Me.optArchive_3.Name = "optArchive_3"
        Me.optArchive_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optArchive_3.Size = New System.Drawing.Size(14, 13)
        Me.optArchive_3.TabIndex = 18
        Me.optArchive_3.TabStop = True
        Me.optArchive_3.UseVisualStyleBackColor = False
        '
        '_frameAttributes1_1
        '
        Me._frameAttributes1_1.AutoSize = True
        Me._frameAttributes1_1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me._frameAttributes1_1.BackColor = System.Drawing.Color.Transparent
        Me._frameAttributes1_1.Controls.Add(Me.optHidden_3)
        Me._frameAttributes1_1.Controls.Add(Me.optHidden_2)
        Me._frameAttributes1_1.Controls.Add(Me.optHidden_1)
        Me._frameAttributes1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._frameAttributes1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frameAttributes1_1.Location = New System.Drawing.Point(207, 80)
        Me._frameAttributes1_1.Name = "_frameAttributes1_1"
        Me._frameAttributes1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frameAttributes1_1.Size = New System.Drawing.Size(316, 16)
        Me._frameAttributes1_1.TabIndex = 10
        '
        'optHidden_3
        '
        Me.optHidden_3.AutoSize = True
        Me.optHidden_3.BackColor = System.Drawing.Color.Transparent
        Me.optHidden_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHidden_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHidden_3.Location = New System.Drawing.Point(299, 0)
        Me.optHidden_3.Name = "optHidden_3"
        Me.optHidden_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHidden_3.Size = New System.Drawing.Size(14, 13)
        Me.optHidden_3.TabIndex = 13
        Me.optHidden_3.TabStop = True
        Me.optHidden_3.UseVisualStyleBackColor = False
        '
        'optHidden_2
        '
        Me.optHidden_2.AutoSize = True
        Me.optHidden_2.BackColor = System.Drawing.Color.Transparent
        Me.optHidden_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHidden_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHidden_2.Location = New System.Drawing.Point(150, 0)
        Me.optHidden_2.Name = "optHidden_2"
        Me.optHidden_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHidden_2.Size = New System.Drawing.Size(14, 13)
        Me.optHidden_2.TabIndex = 12
        Me.optHidden_2.TabStop = True
        Me.optHidden_2.UseVisualStyleBackColor = False
        '
        'optHidden_1
        '
        Me.optHidden_1.AutoSize = True
        Me.optHidden_1.BackColor = System.Drawing.Color.Transparent
        Me.optHidden_1.Checked = True
        Me.optHidden_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optHidden_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optHidden_1.Location = New System.Drawing.Point(0, 0)
        Me.optHidden_1.Name = "optHidden_1"
        Me.optHidden_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optHidden_1.Size = New System.Drawing.Size(14, 13)
        Me.optHidden_1.TabIndex = 11
        Me.optHidden_1.TabStop = True
        Me.optHidden_1.UseVisualStyleBackColor = False
        '
        '_frameAttributes1_0
        '
        Me._frameAttributes1_0.AutoSize = True
        Me._frameAttributes1_0.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me._frameAttributes1_0.BackColor = System.Drawing.Color.Transparent
        Me._frameAttributes1_0.Controls.Add(Me.optReadOnly_1)
        Me._frameAttributes1_0.Controls.Add(Me.optReadOnly_2)
        Me._frameAttributes1_0.Controls.Add(Me.optReadOnly_3)
        Me._frameAttributes1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._frameAttributes1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frameAttributes1_0.Location = New System.Drawing.Point(207, 50)
        Me._frameAttributes1_0.Name = "_frameAttributes1_0"
        Me._frameAttributes1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._frameAttributes1_0.Size = New System.Drawing.Size(316, 16)
        Me._frameAttributes1_0.TabIndex = 5
        '
        'optReadOnly_1
        '
        Me.optReadOnly_1.AutoSize = True
        Me.optReadOnly_1.BackColor = System.Drawing.Color.Transparent
        Me.optReadOnly_1.Checked = True
        Me.optReadOnly_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optReadOnly_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optReadOnly_1.Location = New System.Drawing.Point(0, 0)
        Me.optReadOnly_1.Name = "optReadOnly_1"
        Me.optReadOnly_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optReadOnly_1.Size = New System.Drawing.Size(14, 13)
        Me.optReadOnly_1.TabIndex = 6
        Me.optReadOnly_1.TabStop = True
        Me.optReadOnly_1.UseVisualStyleBackColor = False
        '
        'optReadOnly_2
        '
        Me.optReadOnly_2.AutoSize = True
        Me.optReadOnly_2.BackColor = System.Drawing.Color.Transparent
        Me.optReadOnly_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optReadOnly_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optReadOnly_2.Location = New System.Drawing.Point(150, 0)
        Me.optReadOnly_2.Name = "optReadOnly_2"
        Me.optReadOnly_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optReadOnly_2.Size = New System.Drawing.Size(14, 13)
        Me.optReadOnly_2.TabIndex = 7
        Me.optReadOnly_2.TabStop = True
        Me.optReadOnly_2.UseVisualStyleBackColor = False
        '
        'optReadOnly_3
        '
        Me.optReadOnly_3.AutoSize = True
        Me.optReadOnly_3.BackColor = System.Drawing.Color.Transparent
        Me.optReadOnly_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optReadOnly_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optReadOnly_3.Location = New System.Drawing.Point(299, 0)
        Me.optReadOnly_3.Name = "optReadOnly_3"
        Me.optReadOnly_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optReadOnly_3.Size = New System.Drawing.Size(14, 13)
        Me.optReadOnly_3.TabIndex = 8
        Me.optReadOnly_3.TabStop = True
        Me.optReadOnly_3.UseVisualStyleBackColor = False
        '
        'lblArchive
        '
        Me.lblArchive.AutoSize = True
        Me.lblArchive.BackColor = System.Drawing.Color.Transparent
        Me.lblArchive.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArchive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArchive.Location = New System.Drawing.Point(10, 110)
        Me.lblArchive.Name = "lblArchive"
        Me.lblArchive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArchive.Size = New System.Drawing.Size(14, 15)
        Me.lblArchive.TabIndex = 14
        Me.lblArchive.Text = "..."
        '
        'lblHidden
        '
        Me.lblHidden.AutoSize = True
        Me.lblHidden.BackColor = System.Drawing.Color.Transparent
        Me.lblHidden.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHidden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHidden.Location = New System.Drawing.Point(10, 80)
        Me.lblHidden.Name = "lblHidden"
        Me.lblHidden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHidden.Size = New System.Drawing.Size(14, 15)
        Me.lblHidden.TabIndex = 9
        Me.lblHidden.Text = "..."
        '
        'lblDel
        '
        Me.lblDel.BackColor = System.Drawing.Color.Transparent
        Me.lblDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDel.Location = New System.Drawing.Point(440, 20)
        Me.lblDel.Name = "lblDel"
        Me.lblDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDel.Size = New System.Drawing.Size(150, 17)
        Me.lblDel.TabIndex = 3
        Me.lblDel.Text = "..."
        Me.lblDel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblSet
        '
        Me.lblSet.BackColor = System.Drawing.Color.Transparent
        Me.lblSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSet.Location = New System.Drawing.Point(289, 20)
        Me.lblSet.Name = "lblSet"
        Me.lblSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSet.Size = New System.Drawing.Size(150, 17)
        Me.lblSet.TabIndex = 2
        Me.lblSet.Text = "..."
        Me.lblSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLeave
        '
        Me.lblLeave.BackColor = System.Drawing.Color.Transparent
        Me.lblLeave.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLeave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLeave.Location = New System.Drawing.Point(138, 20)
        Me.lblLeave.Name = "lblLeave"
        Me.lblLeave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLeave.Size = New System.Drawing.Size(150, 17)
        Me.lblLeave.TabIndex = 1
        Me.lblLeave.Text = "..."
        Me.lblLeave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblReadOnly
        '
        Me.lblReadOnly.AutoSize = True
        Me.lblReadOnly.BackColor = System.Drawing.Color.Transparent
        Me.lblReadOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblReadOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReadOnly.Location = New System.Drawing.Point(10, 50)
        Me.lblReadOnly.Name = "lblReadOnly"
        Me.lblReadOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblReadOnly.Size = New System.Drawing.Size(14, 15)
        Me.lblReadOnly.TabIndex = 4
        Me.lblReadOnly.Text = "..."
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(635, 18)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 76
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(135, 530)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 75
        Me.cmdCancel.Text = "..."
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 530)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 74
        Me.cmdOK.Text = "..."
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'fraDate_4
        '
        Me.fraDate_4.BackColor = System.Drawing.Color.Transparent
        Me.fraDate_4.Controls.Add(Me.dtp_4)
        Me.fraDate_4.Controls.Add(Me.cmbDate_4)
        Me.fraDate_4.Controls.Add(Me.chkDate_4)
        Me.fraDate_4.Controls.Add(Me.panOffset_4)
        Me.fraDate_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDate_4.Location = New System.Drawing.Point(12, 432)
        Me.fraDate_4.Name = "fraDate_4"
        Me.fraDate_4.Padding = New System.Windows.Forms.Padding(0)
        Me.fraDate_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDate_4.Size = New System.Drawing.Size(602, 87)
        Me.fraDate_4.TabIndex = 77
        Me.fraDate_4.TabStop = False
        '
        'dtp_4
        '
        Me.dtp_4.CustomFormat = "dd-MMM-yy    hh:mm:ss tt"
        Me.dtp_4.Enabled = False
        Me.dtp_4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_4.Location = New System.Drawing.Point(400, 50)
        Me.dtp_4.Name = "dtp_4"
        Me.dtp_4.ShowUpDown = True
        Me.dtp_4.Size = New System.Drawing.Size(190, 21)
        Me.dtp_4.TabIndex = 134
        Me.dtp_4.Visible = False
        '
        'cmbDate_4
        '
        Me.cmbDate_4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbDate_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbDate_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate_4.Enabled = False
        Me.cmbDate_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbDate_4.Location = New System.Drawing.Point(400, 17)
        Me.cmbDate_4.Name = "cmbDate_4"
        Me.cmbDate_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbDate_4.Size = New System.Drawing.Size(192, 23)
        Me.cmbDate_4.TabIndex = 37
        '
        'chkDate_4
        '
        Me.chkDate_4.AutoSize = True
        Me.chkDate_4.BackColor = System.Drawing.Color.Transparent
        Me.chkDate_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDate_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDate_4.Location = New System.Drawing.Point(10, 15)
        Me.chkDate_4.Name = "chkDate_4"
        Me.chkDate_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDate_4.Size = New System.Drawing.Size(33, 19)
        Me.chkDate_4.TabIndex = 36
        Me.chkDate_4.Tag = "4"
        Me.chkDate_4.Text = "..."
        Me.chkDate_4.UseVisualStyleBackColor = False
        '
        'panOffset_4
        '
        Me.panOffset_4.BackColor = System.Drawing.Color.Transparent
        Me.panOffset_4.Controls.Add(Me.cmdOffsetSel_4)
        Me.panOffset_4.Controls.Add(Me.chkOffset_4)
        Me.panOffset_4.Controls.Add(Me.lblOffset_4)
        Me.panOffset_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOffset_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOffset_4.Location = New System.Drawing.Point(300, 50)
        Me.panOffset_4.Name = "panOffset_4"
        Me.panOffset_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOffset_4.Size = New System.Drawing.Size(292, 29)
        Me.panOffset_4.TabIndex = 39
        Me.panOffset_4.Visible = False
        '
        'cmdOffsetSel_4
        '
        Me.cmdOffsetSel_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOffsetSel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOffsetSel_4.Enabled = False
        Me.cmdOffsetSel_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOffsetSel_4.Image = App.Icons.Offset
        Me.cmdOffsetSel_4.Location = New System.Drawing.Point(260, 0)
        Me.cmdOffsetSel_4.Name = "cmdOffsetSel_4"
        Me.cmdOffsetSel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOffsetSel_4.Size = New System.Drawing.Size(30, 27)
        Me.cmdOffsetSel_4.TabIndex = 42
        Me.cmdOffsetSel_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOffsetSel_4.UseVisualStyleBackColor = False
        '
        'chkOffset_4
        '
        Me.chkOffset_4.AutoSize = True
        Me.chkOffset_4.BackColor = System.Drawing.Color.Transparent
        Me.chkOffset_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOffset_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffset_4.Location = New System.Drawing.Point(0, 4)
        Me.chkOffset_4.Name = "chkOffset_4"
        Me.chkOffset_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOffset_4.Size = New System.Drawing.Size(33, 19)
        Me.chkOffset_4.TabIndex = 40
        Me.chkOffset_4.Text = "..."
        Me.chkOffset_4.UseVisualStyleBackColor = False
        '
        'lblOffset_4
        '
        Me.lblOffset_4.BackColor = System.Drawing.Color.Transparent
        Me.lblOffset_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOffset_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOffset_4.Enabled = False
        Me.lblOffset_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOffset_4.Location = New System.Drawing.Point(100, 2)
        Me.lblOffset_4.Name = "lblOffset_4"
        Me.lblOffset_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOffset_4.Size = New System.Drawing.Size(157, 24)
        Me.lblOffset_4.TabIndex = 41
        Me.lblOffset_4.Text = "+00:00:00:00:00:00"
        '
        'frmFileAttributes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(695, 601)
        Me.Controls.Add(Me.fraDate_4)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraDate_3)
        Me.Controls.Add(Me.fraDate_2)
        Me.Controls.Add(Me.fraDate_1)
        Me.Controls.Add(Me.fraAttributes)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFileAttributes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "..."
        Me.fraDate_3.ResumeLayout(False)
        Me.fraDate_3.PerformLayout()
        Me.panOffset_3.ResumeLayout(False)
        Me.panOffset_3.PerformLayout()
        Me.fraDate_2.ResumeLayout(False)
        Me.fraDate_2.PerformLayout()
        Me.panOffset_2.ResumeLayout(False)
        Me.panOffset_2.PerformLayout()
        Me.fraDate_1.ResumeLayout(False)
        Me.fraDate_1.PerformLayout()
        Me.panOffset_1.ResumeLayout(False)
        Me.panOffset_1.PerformLayout()
        Me.fraAttributes.ResumeLayout(False)
        Me.fraAttributes.PerformLayout()
        Me._frameAttributes1_2.ResumeLayout(False)
        Me._frameAttributes1_2.PerformLayout()
        Me._frameAttributes1_1.ResumeLayout(False)
        Me._frameAttributes1_1.PerformLayout()
        Me._frameAttributes1_0.ResumeLayout(False)
        Me._frameAttributes1_0.PerformLayout()
        Me.fraDate_4.ResumeLayout(False)
        Me.fraDate_4.PerformLayout()
        Me.panOffset_4.ResumeLayout(False)
        Me.panOffset_4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
