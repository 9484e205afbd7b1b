<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsert
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.fra2 = New System.Windows.Forms.GroupBox()
        Me.cmdSelFormat = New System.Windows.Forms.Button()
        Me.cmdSelectEntry = New System.Windows.Forms.Button()
        Me.txtFormatPreview = New System.Windows.Forms.TextBox()
        Me.cmbSource = New System.Windows.Forms.ComboBox()
        Me.opt2_5 = New System.Windows.Forms.RadioButton()
        Me.opt2_4 = New System.Windows.Forms.RadioButton()
        Me.cmbMP3Tag = New System.Windows.Forms.ComboBox()
        Me.chkIntChr = New System.Windows.Forms.CheckBox()
        Me.cmbIntChr = New System.Windows.Forms.ComboBox()
        Me.cmbEXIF = New System.Windows.Forms.ComboBox()
        Me.opt2_3 = New System.Windows.Forms.RadioButton()
        Me.opt2_2 = New System.Windows.Forms.RadioButton()
        Me.opt2_1 = New System.Windows.Forms.RadioButton()
        Me.txtIns = New System.Windows.Forms.TextBox()
        Me.fraOptions = New System.Windows.Forms.GroupBox()
        Me.opt1_5 = New System.Windows.Forms.RadioButton()
        Me.opt1_4 = New System.Windows.Forms.RadioButton()
        Me.chkOnlyOnce = New System.Windows.Forms.CheckBox()
        Me.lstBeforeAfter = New System.Windows.Forms.ListBox()
        Me.opt1_3 = New System.Windows.Forms.RadioButton()
        Me.opt1_2 = New System.Windows.Forms.RadioButton()
        Me.opt1_1 = New System.Windows.Forms.RadioButton()
        Me.fraPos = New System.Windows.Forms.Panel()
        Me.nudPos = New System.Windows.Forms.NumericUpDown()
        Me.cmdGetPos = New System.Windows.Forms.Button()
        Me.cmbAlign = New System.Windows.Forms.ComboBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.txtFormat = New System.Windows.Forms.TextBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuContextButtons = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextBlank = New System.Windows.Forms.ToolStripMenuItem()
        Me.fra2.SuspendLayout()
        Me.fraOptions.SuspendLayout()
        Me.fraPos.SuspendLayout()
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContextButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'fra2
        '
        Me.fra2.BackColor = System.Drawing.Color.Transparent
        Me.fra2.Controls.Add(Me.cmdSelFormat)
        Me.fra2.Controls.Add(Me.cmdSelectEntry)
        Me.fra2.Controls.Add(Me.txtFormatPreview)
        Me.fra2.Controls.Add(Me.cmbSource)
        Me.fra2.Controls.Add(Me.opt2_5)
        Me.fra2.Controls.Add(Me.opt2_4)
        Me.fra2.Controls.Add(Me.cmbMP3Tag)
        Me.fra2.Controls.Add(Me.chkIntChr)
        Me.fra2.Controls.Add(Me.cmbIntChr)
        Me.fra2.Controls.Add(Me.cmbEXIF)
        Me.fra2.Controls.Add(Me.opt2_3)
        Me.fra2.Controls.Add(Me.opt2_2)
        Me.fra2.Controls.Add(Me.opt2_1)
        Me.fra2.Controls.Add(Me.txtIns)
        Me.fra2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra2.Location = New System.Drawing.Point(12, 3)
        Me.fra2.Name = "fra2"
        Me.fra2.Padding = New System.Windows.Forms.Padding(0)
        Me.fra2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra2.Size = New System.Drawing.Size(472, 282)
        Me.fra2.TabIndex = 0
        Me.fra2.TabStop = False
        '
        'cmdSelFormat
        '
        Me.cmdSelFormat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelFormat.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelFormat.Location = New System.Drawing.Point(435, 198)
        Me.cmdSelFormat.Name = "cmdSelFormat"
        Me.cmdSelFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelFormat.Size = New System.Drawing.Size(25, 25)
        Me.cmdSelFormat.TabIndex = 12
        Me.cmdSelFormat.Text = "..."
        Me.cmdSelFormat.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry
        '
        Me.cmdSelectEntry.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.cmdSelectEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry.Location = New System.Drawing.Point(441, 17)
        Me.cmdSelectEntry.Name = "cmdSelectEntry"
        Me.cmdSelectEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry.Size = New System.Drawing.Size(20, 22)
        Me.cmdSelectEntry.TabIndex = 3
        Me.cmdSelectEntry.Text = "▼"
        Me.cmdSelectEntry.UseVisualStyleBackColor = False
        '
        'txtFormatPreview
        '
        Me.txtFormatPreview.AcceptsReturn = True
        Me.txtFormatPreview.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormatPreview.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFormatPreview.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormatPreview.Location = New System.Drawing.Point(200, 199)
        Me.txtFormatPreview.MaxLength = 0
        Me.txtFormatPreview.Name = "txtFormatPreview"
        Me.txtFormatPreview.ReadOnly = True
        Me.txtFormatPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormatPreview.Size = New System.Drawing.Size(232, 21)
        Me.txtFormatPreview.TabIndex = 11
        '
        'cmbSource
        '
        Me.cmbSource.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSource.Location = New System.Drawing.Point(200, 170)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSource.Size = New System.Drawing.Size(261, 23)
        Me.cmbSource.TabIndex = 10
        Me.cmbSource.Tag = "5"
        '
        'opt2_5
        '
        Me.opt2_5.AutoSize = True
        Me.opt2_5.BackColor = System.Drawing.Color.Transparent
        Me.opt2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2_5.Location = New System.Drawing.Point(10, 174)
        Me.opt2_5.Name = "opt2_5"
        Me.opt2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2_5.Size = New System.Drawing.Size(32, 19)
        Me.opt2_5.TabIndex = 9
        Me.opt2_5.TabStop = True
        Me.opt2_5.Tag = "5"
        Me.opt2_5.Text = "5"
        Me.opt2_5.UseVisualStyleBackColor = False
        '
        'opt2_4
        '
        Me.opt2_4.AutoSize = True
        Me.opt2_4.BackColor = System.Drawing.Color.Transparent
        Me.opt2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2_4.Location = New System.Drawing.Point(10, 135)
        Me.opt2_4.Name = "opt2_4"
        Me.opt2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2_4.Size = New System.Drawing.Size(32, 19)
        Me.opt2_4.TabIndex = 7
        Me.opt2_4.TabStop = True
        Me.opt2_4.Tag = "4"
        Me.opt2_4.Text = "4"
        Me.opt2_4.UseVisualStyleBackColor = False
        '
        'cmbMP3Tag
        '
        Me.cmbMP3Tag.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMP3Tag.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMP3Tag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMP3Tag.Enabled = False
        Me.cmbMP3Tag.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMP3Tag.Location = New System.Drawing.Point(200, 132)
        Me.cmbMP3Tag.Name = "cmbMP3Tag"
        Me.cmbMP3Tag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMP3Tag.Size = New System.Drawing.Size(262, 23)
        Me.cmbMP3Tag.TabIndex = 8
        '
        'chkIntChr
        '
        Me.chkIntChr.AutoSize = True
        Me.chkIntChr.BackColor = System.Drawing.Color.Transparent
        Me.chkIntChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIntChr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIntChr.Location = New System.Drawing.Point(30, 244)
        Me.chkIntChr.Name = "chkIntChr"
        Me.chkIntChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIntChr.Size = New System.Drawing.Size(33, 19)
        Me.chkIntChr.TabIndex = 13
        Me.chkIntChr.Tag = "0"
        Me.chkIntChr.Text = "0"
        Me.chkIntChr.UseVisualStyleBackColor = False
        '
        'cmbIntChr
        '
        Me.cmbIntChr.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIntChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbIntChr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntChr.Enabled = False
        Me.cmbIntChr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIntChr.Location = New System.Drawing.Point(200, 240)
        Me.cmbIntChr.Name = "cmbIntChr"
        Me.cmbIntChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbIntChr.Size = New System.Drawing.Size(152, 23)
        Me.cmbIntChr.TabIndex = 14
        '
        'cmbEXIF
        '
        Me.cmbEXIF.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEXIF.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbEXIF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEXIF.Enabled = False
        Me.cmbEXIF.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbEXIF.Location = New System.Drawing.Point(200, 94)
        Me.cmbEXIF.Name = "cmbEXIF"
        Me.cmbEXIF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbEXIF.Size = New System.Drawing.Size(262, 23)
        Me.cmbEXIF.TabIndex = 6
        '
        'opt2_3
        '
        Me.opt2_3.AutoSize = True
        Me.opt2_3.BackColor = System.Drawing.Color.Transparent
        Me.opt2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2_3.Location = New System.Drawing.Point(10, 97)
        Me.opt2_3.Name = "opt2_3"
        Me.opt2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2_3.Size = New System.Drawing.Size(32, 19)
        Me.opt2_3.TabIndex = 5
        Me.opt2_3.TabStop = True
        Me.opt2_3.Tag = "3"
        Me.opt2_3.Text = "3"
        Me.opt2_3.UseVisualStyleBackColor = False
        '
        'opt2_2
        '
        Me.opt2_2.AutoSize = True
        Me.opt2_2.BackColor = System.Drawing.Color.Transparent
        Me.opt2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2_2.Location = New System.Drawing.Point(10, 59)
        Me.opt2_2.Name = "opt2_2"
        Me.opt2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2_2.Size = New System.Drawing.Size(32, 19)
        Me.opt2_2.TabIndex = 4
        Me.opt2_2.TabStop = True
        Me.opt2_2.Tag = "2"
        Me.opt2_2.Text = "2"
        Me.opt2_2.UseVisualStyleBackColor = False
        '
        'opt2_1
        '
        Me.opt2_1.AutoSize = True
        Me.opt2_1.BackColor = System.Drawing.Color.Transparent
        Me.opt2_1.Checked = True
        Me.opt2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt2_1.Location = New System.Drawing.Point(10, 20)
        Me.opt2_1.Name = "opt2_1"
        Me.opt2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt2_1.Size = New System.Drawing.Size(32, 19)
        Me.opt2_1.TabIndex = 1
        Me.opt2_1.TabStop = True
        Me.opt2_1.Tag = "1"
        Me.opt2_1.Text = "1"
        Me.opt2_1.UseVisualStyleBackColor = False
        '
        'txtIns
        '
        Me.txtIns.AcceptsReturn = True
        Me.txtIns.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtIns.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtIns.BackColor = System.Drawing.SystemColors.Window
        Me.txtIns.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIns.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIns.Location = New System.Drawing.Point(200, 17)
        Me.txtIns.MaxLength = 0
        Me.txtIns.Name = "txtIns"
        Me.txtIns.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIns.Size = New System.Drawing.Size(262, 21)
        Me.txtIns.TabIndex = 2
        '
        'fraOptions
        '
        Me.fraOptions.BackColor = System.Drawing.Color.Transparent
        Me.fraOptions.Controls.Add(Me.opt1_5)
        Me.fraOptions.Controls.Add(Me.opt1_4)
        Me.fraOptions.Controls.Add(Me.chkOnlyOnce)
        Me.fraOptions.Controls.Add(Me.lstBeforeAfter)
        Me.fraOptions.Controls.Add(Me.opt1_3)
        Me.fraOptions.Controls.Add(Me.opt1_2)
        Me.fraOptions.Controls.Add(Me.opt1_1)
        Me.fraOptions.Controls.Add(Me.fraPos)
        Me.fraOptions.Controls.Add(Me.cmbAlign)
        Me.fraOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOptions.Location = New System.Drawing.Point(12, 291)
        Me.fraOptions.Name = "fraOptions"
        Me.fraOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOptions.Size = New System.Drawing.Size(472, 232)
        Me.fraOptions.TabIndex = 15
        Me.fraOptions.TabStop = False
        '
        'opt1_5
        '
        Me.opt1_5.AutoSize = True
        Me.opt1_5.BackColor = System.Drawing.Color.Transparent
        Me.opt1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1_5.Location = New System.Drawing.Point(10, 97)
        Me.opt1_5.Name = "opt1_5"
        Me.opt1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1_5.Size = New System.Drawing.Size(32, 19)
        Me.opt1_5.TabIndex = 22
        Me.opt1_5.TabStop = True
        Me.opt1_5.Tag = "5"
        Me.opt1_5.Text = "5"
        Me.opt1_5.UseVisualStyleBackColor = False
        '
        'opt1_4
        '
        Me.opt1_4.AutoSize = True
        Me.opt1_4.BackColor = System.Drawing.Color.Transparent
        Me.opt1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1_4.Location = New System.Drawing.Point(10, 59)
        Me.opt1_4.Name = "opt1_4"
        Me.opt1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1_4.Size = New System.Drawing.Size(32, 19)
        Me.opt1_4.TabIndex = 21
        Me.opt1_4.TabStop = True
        Me.opt1_4.Tag = "4"
        Me.opt1_4.Text = "4"
        Me.opt1_4.UseVisualStyleBackColor = False
        '
        'chkOnlyOnce
        '
        Me.chkOnlyOnce.AutoSize = True
        Me.chkOnlyOnce.BackColor = System.Drawing.Color.Transparent
        Me.chkOnlyOnce.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOnlyOnce.Enabled = False
        Me.chkOnlyOnce.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOnlyOnce.Location = New System.Drawing.Point(30, 200)
        Me.chkOnlyOnce.Name = "chkOnlyOnce"
        Me.chkOnlyOnce.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOnlyOnce.Size = New System.Drawing.Size(33, 19)
        Me.chkOnlyOnce.TabIndex = 26
        Me.chkOnlyOnce.Text = "0"
        Me.chkOnlyOnce.UseVisualStyleBackColor = False
        '
        'lstBeforeAfter
        '
        Me.lstBeforeAfter.BackColor = System.Drawing.SystemColors.Window
        Me.lstBeforeAfter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstBeforeAfter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstBeforeAfter.ItemHeight = 15
        Me.lstBeforeAfter.Location = New System.Drawing.Point(200, 136)
        Me.lstBeforeAfter.Name = "lstBeforeAfter"
        Me.lstBeforeAfter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstBeforeAfter.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstBeforeAfter.Size = New System.Drawing.Size(262, 49)
        Me.lstBeforeAfter.TabIndex = 25
        Me.lstBeforeAfter.Tag = "3"
        '
        'opt1_3
        '
        Me.opt1_3.AutoSize = True
        Me.opt1_3.BackColor = System.Drawing.Color.Transparent
        Me.opt1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1_3.Location = New System.Drawing.Point(10, 166)
        Me.opt1_3.Name = "opt1_3"
        Me.opt1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1_3.Size = New System.Drawing.Size(32, 19)
        Me.opt1_3.TabIndex = 24
        Me.opt1_3.TabStop = True
        Me.opt1_3.Tag = "3"
        Me.opt1_3.Text = "3"
        Me.opt1_3.UseVisualStyleBackColor = False
        '
        'opt1_2
        '
        Me.opt1_2.AutoSize = True
        Me.opt1_2.BackColor = System.Drawing.Color.Transparent
        Me.opt1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1_2.Location = New System.Drawing.Point(10, 136)
        Me.opt1_2.Name = "opt1_2"
        Me.opt1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1_2.Size = New System.Drawing.Size(32, 19)
        Me.opt1_2.TabIndex = 23
        Me.opt1_2.TabStop = True
        Me.opt1_2.Tag = "2"
        Me.opt1_2.Text = "2"
        Me.opt1_2.UseVisualStyleBackColor = False
        '
        'opt1_1
        '
        Me.opt1_1.AutoSize = True
        Me.opt1_1.BackColor = System.Drawing.Color.Transparent
        Me.opt1_1.Checked = True
        Me.opt1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt1_1.Location = New System.Drawing.Point(10, 20)
        Me.opt1_1.Name = "opt1_1"
        Me.opt1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt1_1.Size = New System.Drawing.Size(32, 19)
        Me.opt1_1.TabIndex = 16
        Me.opt1_1.TabStop = True
        Me.opt1_1.Tag = "1"
        Me.opt1_1.Text = "1"
        Me.opt1_1.UseVisualStyleBackColor = False
        '
        'fraPos
        '
        Me.fraPos.AutoSize = True
        Me.fraPos.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.fraPos.BackColor = System.Drawing.Color.Transparent
        Me.fraPos.Controls.Add(Me.nudPos)
        Me.fraPos.Controls.Add(Me.cmdGetPos)
        Me.fraPos.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPos.Location = New System.Drawing.Point(200, 17)
        Me.fraPos.Name = "fraPos"
        Me.fraPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPos.Size = New System.Drawing.Size(80, 30)
        Me.fraPos.TabIndex = 30
        '
        'nudPos
        '
        Me.nudPos.Location = New System.Drawing.Point(0, 3)
        Me.nudPos.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPos.Name = "nudPos"
        Me.nudPos.Size = New System.Drawing.Size(48, 21)
        Me.nudPos.TabIndex = 20
        '
        'cmdGetPos
        '
        Me.cmdGetPos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetPos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetPos.Image = Global.App.Icons.GetPos
        Me.cmdGetPos.Location = New System.Drawing.Point(54, 0)
        Me.cmdGetPos.Name = "cmdGetPos"
        Me.cmdGetPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetPos.Size = New System.Drawing.Size(23, 27)
        Me.cmdGetPos.TabIndex = 19
        Me.cmdGetPos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGetPos.UseVisualStyleBackColor = False
        '
        'cmbAlign
        '
        Me.cmbAlign.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAlign.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlign.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAlign.Location = New System.Drawing.Point(290, 17)
        Me.cmbAlign.Name = "cmbAlign"
        Me.cmbAlign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAlign.Size = New System.Drawing.Size(172, 23)
        Me.cmbAlign.TabIndex = 20
        Me.cmbAlign.Tag = "6"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 535)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 29
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(502, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 30
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 535)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 27
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Image = Global.App.Icons.Apply_Large
        Me.cmdApply.Location = New System.Drawing.Point(136, 535)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 28
        Me.cmdApply.Text = "Apply"
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'txtFormat
        '
        Me.txtFormat.AcceptsReturn = True
        Me.txtFormat.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormat.Location = New System.Drawing.Point(410, 575)
        Me.txtFormat.MaxLength = 0
        Me.txtFormat.Name = "txtFormat"
        Me.txtFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormat.Size = New System.Drawing.Size(64, 21)
        Me.txtFormat.TabIndex = 36
        Me.txtFormat.Visible = False
        '
        'cmbType
        '
        Me.cmbType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbType.Location = New System.Drawing.Point(410, 545)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbType.Size = New System.Drawing.Size(64, 23)
        Me.cmbType.TabIndex = 35
        Me.cmbType.Visible = False
        '
        'mnuContextButtons
        '
        Me.mnuContextButtons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContextBlank})
        Me.mnuContextButtons.Name = "mnuContextButtons"
        Me.mnuContextButtons.Size = New System.Drawing.Size(145, 26)
        '
        'mnuContextBlank
        '
        Me.mnuContextBlank.Name = "mnuContextBlank"
        Me.mnuContextBlank.Size = New System.Drawing.Size(144, 22)
        Me.mnuContextBlank.Tag = ""
        Me.mnuContextBlank.Text = "Blank"
        '
        'frmInsert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(559, 609)
        Me.Controls.Add(Me.txtFormat)
        Me.Controls.Add(Me.cmbType)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.fraOptions)
        Me.Controls.Add(Me.fra2)
        Me.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInsert"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Insert"
        Me.fra2.ResumeLayout(False)
        Me.fra2.PerformLayout()
        Me.fraOptions.ResumeLayout(False)
        Me.fraOptions.PerformLayout()
        Me.fraPos.ResumeLayout(False)
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContextButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents fra2 As System.Windows.Forms.GroupBox
    Public WithEvents cmdSelectEntry As System.Windows.Forms.Button
    Public WithEvents txtFormatPreview As System.Windows.Forms.TextBox
    Public WithEvents cmbSource As System.Windows.Forms.ComboBox
    Public WithEvents opt2_5 As System.Windows.Forms.RadioButton
    Public WithEvents opt2_4 As System.Windows.Forms.RadioButton
    Public WithEvents cmbMP3Tag As System.Windows.Forms.ComboBox
    Public WithEvents chkIntChr As System.Windows.Forms.CheckBox
    Public WithEvents cmbIntChr As System.Windows.Forms.ComboBox
    Public WithEvents cmbEXIF As System.Windows.Forms.ComboBox
    Public WithEvents opt2_3 As System.Windows.Forms.RadioButton
    Public WithEvents opt2_2 As System.Windows.Forms.RadioButton
    Public WithEvents opt2_1 As System.Windows.Forms.RadioButton
    Public WithEvents txtIns As System.Windows.Forms.TextBox
    Public WithEvents fraOptions As System.Windows.Forms.GroupBox
    Public WithEvents opt1_5 As System.Windows.Forms.RadioButton
    Public WithEvents opt1_4 As System.Windows.Forms.RadioButton
    Public WithEvents chkOnlyOnce As System.Windows.Forms.CheckBox
    Public WithEvents lstBeforeAfter As System.Windows.Forms.ListBox
    Public WithEvents opt1_3 As System.Windows.Forms.RadioButton
    Public WithEvents opt1_2 As System.Windows.Forms.RadioButton
    Public WithEvents opt1_1 As System.Windows.Forms.RadioButton
    Public WithEvents fraPos As System.Windows.Forms.Panel
    Public WithEvents cmdGetPos As System.Windows.Forms.Button
    Public WithEvents cmbAlign As System.Windows.Forms.ComboBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents txtFormat As System.Windows.Forms.TextBox
    Public WithEvents cmbType As System.Windows.Forms.ComboBox
    Public WithEvents mnuContextButtons As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuContextBlank As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents cmdSelFormat As System.Windows.Forms.Button
    Public WithEvents nudPos As System.Windows.Forms.NumericUpDown
#End Region 
End Class
