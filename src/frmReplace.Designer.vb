Imports App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReplace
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.fraReplaceBy = New System.Windows.Forms.GroupBox()
        Me.cmdSelectEntry = New System.Windows.Forms.Button()
        Me.mnuContextButtons = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContextBlank = New System.Windows.Forms.ToolStripMenuItem()
        Me.optRemove = New System.Windows.Forms.RadioButton()
        Me.optReplace = New System.Windows.Forms.RadioButton()
        Me.txtRepBy = New System.Windows.Forms.TextBox()
        Me.fraReplace = New System.Windows.Forms.GroupBox()
        Me.panLine_1 = New System.Windows.Forms.Panel()
        Me.chkExceptions = New System.Windows.Forms.CheckBox()
        Me.txtExceptions = New System.Windows.Forms.TextBox()
        Me.cmbRemove = New System.Windows.Forms.ComboBox()
        Me.optTxt2Repl = New System.Windows.Forms.RadioButton()
        Me.optFollowingChr = New System.Windows.Forms.RadioButton()
        Me.optAllChrExcept = New System.Windows.Forms.RadioButton()
        Me.panChars = New System.Windows.Forms.Panel()
        Me.nudTo = New System.Windows.Forms.NumericUpDown()
        Me.nudFrom = New System.Windows.Forms.NumericUpDown()
        Me.nudPos_1 = New System.Windows.Forms.NumericUpDown()
        Me.nudPos_0 = New System.Windows.Forms.NumericUpDown()
        Me.cmdGetPos = New System.Windows.Forms.Button()
        Me.optChrFromTo = New System.Windows.Forms.RadioButton()
        Me.optChrLast = New System.Windows.Forms.RadioButton()
        Me.optChrFirst = New System.Windows.Forms.RadioButton()
        Me.optChr2Repl = New System.Windows.Forms.RadioButton()
        Me.txtToRep = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraReplaceBy.SuspendLayout()
        Me.mnuContextButtons.SuspendLayout()
        Me.fraReplace.SuspendLayout()
        Me.panChars.SuspendLayout()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPos_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPos_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraReplaceBy
        '
        Me.fraReplaceBy.BackColor = System.Drawing.Color.Transparent
        Me.fraReplaceBy.Controls.Add(Me.cmdSelectEntry)
        Me.fraReplaceBy.Controls.Add(Me.optRemove)
        Me.fraReplaceBy.Controls.Add(Me.optReplace)
        Me.fraReplaceBy.Controls.Add(Me.txtRepBy)
        Me.fraReplaceBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraReplaceBy.Location = New System.Drawing.Point(12, 323)
        Me.fraReplaceBy.Name = "fraReplaceBy"
        Me.fraReplaceBy.Padding = New System.Windows.Forms.Padding(0)
        Me.fraReplaceBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraReplaceBy.Size = New System.Drawing.Size(391, 92)
        Me.fraReplaceBy.TabIndex = 23
        Me.fraReplaceBy.TabStop = False
        '
        'cmdSelectEntry
        '
        Me.cmdSelectEntry.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry.Font = New System.Drawing.Font(StringTable.GetString(12371), 9.0!)
        Me.cmdSelectEntry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry.Location = New System.Drawing.Point(349, 20)
        Me.cmdSelectEntry.Name = "cmdSelectEntry"
        Me.cmdSelectEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry.TabIndex = 25
        Me.cmdSelectEntry.Text = StringTable.GetString(12415)
        Me.cmdSelectEntry.UseVisualStyleBackColor = False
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
        Me.mnuContextBlank.Text = StringTable.GetString(13082)
        '
        'optRemove
        '
        Me.optRemove.AutoSize = True
        Me.optRemove.BackColor = System.Drawing.Color.Transparent
        Me.optRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRemove.Location = New System.Drawing.Point(10, 60)
        Me.optRemove.Name = "optRemove"
        Me.optRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRemove.Size = New System.Drawing.Size(32, 19)
        Me.optRemove.TabIndex = 23
        Me.optRemove.TabStop = True
        Me.optRemove.Text = StringTable.GetString(275)
        Me.optRemove.UseVisualStyleBackColor = False
        '
        'optReplace
        '
        Me.optReplace.AutoSize = True
        Me.optReplace.BackColor = System.Drawing.Color.Transparent
        Me.optReplace.Checked = True
        Me.optReplace.Cursor = System.Windows.Forms.Cursors.Default
        Me.optReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optReplace.Location = New System.Drawing.Point(10, 20)
        Me.optReplace.Name = "optReplace"
        Me.optReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optReplace.Size = New System.Drawing.Size(32, 19)
        Me.optReplace.TabIndex = 22
        Me.optReplace.TabStop = True
        Me.optReplace.Text = StringTable.GetString(275)
        Me.optReplace.UseVisualStyleBackColor = False
        '
        'txtRepBy
        '
        Me.txtRepBy.AcceptsReturn = True
        Me.txtRepBy.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRepBy.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRepBy.BackColor = System.Drawing.SystemColors.Window
        Me.txtRepBy.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRepBy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRepBy.Location = New System.Drawing.Point(210, 20)
        Me.txtRepBy.MaxLength = 0
        Me.txtRepBy.Name = "txtRepBy"
        Me.txtRepBy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepBy.Size = New System.Drawing.Size(162, 21)
        Me.txtRepBy.TabIndex = 24
        '
        'fraReplace
        '
        Me.fraReplace.BackColor = System.Drawing.Color.Transparent
        Me.fraReplace.Controls.Add(Me.panLine_1)
        Me.fraReplace.Controls.Add(Me.chkExceptions)
        Me.fraReplace.Controls.Add(Me.txtExceptions)
        Me.fraReplace.Controls.Add(Me.cmbRemove)
        Me.fraReplace.Controls.Add(Me.optTxt2Repl)
        Me.fraReplace.Controls.Add(Me.optFollowingChr)
        Me.fraReplace.Controls.Add(Me.optAllChrExcept)
        Me.fraReplace.Controls.Add(Me.panChars)
        Me.fraReplace.Controls.Add(Me.optChr2Repl)
        Me.fraReplace.Controls.Add(Me.txtToRep)
        Me.fraReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraReplace.Location = New System.Drawing.Point(12, 3)
        Me.fraReplace.Name = "fraReplace"
        Me.fraReplace.Padding = New System.Windows.Forms.Padding(0)
        Me.fraReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraReplace.Size = New System.Drawing.Size(391, 311)
        Me.fraReplace.TabIndex = 22
        Me.fraReplace.TabStop = False
        '
        'panLine_1
        '
        Me.panLine_1.BackColor = System.Drawing.Color.Maroon
        Me.panLine_1.Location = New System.Drawing.Point(30, 195)
        Me.panLine_1.Name = "panLine_1"
        Me.panLine_1.Size = New System.Drawing.Size(341, 1)
        Me.panLine_1.TabIndex = 31
        '
        'chkExceptions
        '
        Me.chkExceptions.AutoSize = True
        Me.chkExceptions.BackColor = System.Drawing.Color.Transparent
        Me.chkExceptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExceptions.Enabled = False
        Me.chkExceptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExceptions.Location = New System.Drawing.Point(30, 272)
        Me.chkExceptions.Name = "chkExceptions"
        Me.chkExceptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExceptions.Size = New System.Drawing.Size(33, 19)
        Me.chkExceptions.TabIndex = 19
        Me.chkExceptions.Text = StringTable.GetString(275)
        Me.chkExceptions.UseVisualStyleBackColor = False
        '
        'txtExceptions
        '
        Me.txtExceptions.AcceptsReturn = True
        Me.txtExceptions.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtExceptions.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtExceptions.BackColor = System.Drawing.SystemColors.Window
        Me.txtExceptions.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExceptions.Enabled = False
        Me.txtExceptions.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExceptions.Location = New System.Drawing.Point(210, 270)
        Me.txtExceptions.MaxLength = 0
        Me.txtExceptions.Name = "txtExceptions"
        Me.txtExceptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExceptions.Size = New System.Drawing.Size(162, 21)
        Me.txtExceptions.TabIndex = 20
        '
        'cmbRemove
        '
        Me.cmbRemove.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRemove.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRemove.Enabled = False
        Me.cmbRemove.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRemove.Location = New System.Drawing.Point(210, 216)
        Me.cmbRemove.Name = "cmbRemove"
        Me.cmbRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRemove.Size = New System.Drawing.Size(162, 23)
        Me.cmbRemove.Sorted = True
        Me.cmbRemove.TabIndex = 18
        '
        'optTxt2Repl
        '
        Me.optTxt2Repl.AutoSize = True
        Me.optTxt2Repl.BackColor = System.Drawing.Color.Transparent
        Me.optTxt2Repl.Checked = True
        Me.optTxt2Repl.Cursor = System.Windows.Forms.Cursors.Default
        Me.optTxt2Repl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTxt2Repl.Location = New System.Drawing.Point(10, 20)
        Me.optTxt2Repl.Name = "optTxt2Repl"
        Me.optTxt2Repl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optTxt2Repl.Size = New System.Drawing.Size(32, 19)
        Me.optTxt2Repl.TabIndex = 1
        Me.optTxt2Repl.TabStop = True
        Me.optTxt2Repl.Text = StringTable.GetString(275)
        Me.optTxt2Repl.UseVisualStyleBackColor = False
        '
        'optFollowingChr
        '
        Me.optFollowingChr.AutoSize = True
        Me.optFollowingChr.BackColor = System.Drawing.Color.Transparent
        Me.optFollowingChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.optFollowingChr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optFollowingChr.Location = New System.Drawing.Point(10, 206)
        Me.optFollowingChr.Name = "optFollowingChr"
        Me.optFollowingChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optFollowingChr.Size = New System.Drawing.Size(32, 19)
        Me.optFollowingChr.TabIndex = 3
        Me.optFollowingChr.TabStop = True
        Me.optFollowingChr.Text = StringTable.GetString(275)
        Me.optFollowingChr.UseVisualStyleBackColor = False
        '
        'optAllChrExcept
        '
        Me.optAllChrExcept.AutoSize = True
        Me.optAllChrExcept.BackColor = System.Drawing.Color.Transparent
        Me.optAllChrExcept.Cursor = System.Windows.Forms.Cursors.Default
        Me.optAllChrExcept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAllChrExcept.Location = New System.Drawing.Point(10, 236)
        Me.optAllChrExcept.Name = "optAllChrExcept"
        Me.optAllChrExcept.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optAllChrExcept.Size = New System.Drawing.Size(32, 19)
        Me.optAllChrExcept.TabIndex = 4
        Me.optAllChrExcept.TabStop = True
        Me.optAllChrExcept.Text = StringTable.GetString(275)
        Me.optAllChrExcept.UseVisualStyleBackColor = False
        '
        'panChars
        '
        Me.panChars.BackColor = System.Drawing.Color.Transparent
        Me.panChars.Controls.Add(Me.nudTo)
        Me.panChars.Controls.Add(Me.nudFrom)
        Me.panChars.Controls.Add(Me.nudPos_1)
        Me.panChars.Controls.Add(Me.nudPos_0)
        Me.panChars.Controls.Add(Me.cmdGetPos)
        Me.panChars.Controls.Add(Me.optChrFromTo)
        Me.panChars.Controls.Add(Me.optChrLast)
        Me.panChars.Controls.Add(Me.optChrFirst)
        Me.panChars.Cursor = System.Windows.Forms.Cursors.Default
        Me.panChars.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panChars.Location = New System.Drawing.Point(30, 84)
        Me.panChars.Name = "panChars"
        Me.panChars.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panChars.Size = New System.Drawing.Size(332, 102)
        Me.panChars.TabIndex = 30
        '
        'nudTo
        '
        Me.nudTo.Location = New System.Drawing.Point(193, 67)
        Me.nudTo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTo.Name = "nudTo"
        Me.nudTo.Size = New System.Drawing.Size(42, 21)
        Me.nudTo.TabIndex = 38
        Me.nudTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudFrom
        '
        Me.nudFrom.Location = New System.Drawing.Point(109, 67)
        Me.nudFrom.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFrom.Name = "nudFrom"
        Me.nudFrom.Size = New System.Drawing.Size(42, 21)
        Me.nudFrom.TabIndex = 37
        Me.nudFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPos_1
        '
        Me.nudPos_1.Location = New System.Drawing.Point(90, 37)
        Me.nudPos_1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPos_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPos_1.Name = "nudPos_1"
        Me.nudPos_1.Size = New System.Drawing.Size(42, 21)
        Me.nudPos_1.TabIndex = 36
        Me.nudPos_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPos_0
        '
        Me.nudPos_0.Location = New System.Drawing.Point(90, 7)
        Me.nudPos_0.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPos_0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPos_0.Name = "nudPos_0"
        Me.nudPos_0.Size = New System.Drawing.Size(42, 21)
        Me.nudPos_0.TabIndex = 35
        Me.nudPos_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmdGetPos
        '
        Me.cmdGetPos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetPos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetPos.Enabled = False
        Me.cmdGetPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetPos.Image = CType(Icons.GetPos, System.Drawing.Image)
        Me.cmdGetPos.Location = New System.Drawing.Point(300, 0)
        Me.cmdGetPos.Name = "cmdGetPos"
        Me.cmdGetPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetPos.Size = New System.Drawing.Size(23, 27)
        Me.cmdGetPos.TabIndex = 17
        Me.cmdGetPos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGetPos.UseVisualStyleBackColor = False
        '
        'optChrFromTo
        '
        Me.optChrFromTo.AutoSize = True
        Me.optChrFromTo.BackColor = System.Drawing.Color.Transparent
        Me.optChrFromTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrFromTo.Enabled = False
        Me.optChrFromTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrFromTo.Location = New System.Drawing.Point(0, 67)
        Me.optChrFromTo.Name = "optChrFromTo"
        Me.optChrFromTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrFromTo.Size = New System.Drawing.Size(32, 19)
        Me.optChrFromTo.TabIndex = 8
        Me.optChrFromTo.TabStop = True
        Me.optChrFromTo.Text = StringTable.GetString(275)
        Me.optChrFromTo.UseVisualStyleBackColor = False
        '
        'optChrLast
        '
        Me.optChrLast.AutoSize = True
        Me.optChrLast.BackColor = System.Drawing.Color.Transparent
        Me.optChrLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrLast.Enabled = False
        Me.optChrLast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrLast.Location = New System.Drawing.Point(0, 37)
        Me.optChrLast.Name = "optChrLast"
        Me.optChrLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrLast.Size = New System.Drawing.Size(32, 19)
        Me.optChrLast.TabIndex = 7
        Me.optChrLast.TabStop = True
        Me.optChrLast.Text = StringTable.GetString(275)
        Me.optChrLast.UseVisualStyleBackColor = False
        '
        'optChrFirst
        '
        Me.optChrFirst.AutoSize = True
        Me.optChrFirst.BackColor = System.Drawing.Color.Transparent
        Me.optChrFirst.Checked = True
        Me.optChrFirst.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrFirst.Enabled = False
        Me.optChrFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrFirst.Location = New System.Drawing.Point(0, 7)
        Me.optChrFirst.Name = "optChrFirst"
        Me.optChrFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrFirst.Size = New System.Drawing.Size(32, 19)
        Me.optChrFirst.TabIndex = 6
        Me.optChrFirst.TabStop = True
        Me.optChrFirst.Text = StringTable.GetString(275)
        Me.optChrFirst.UseVisualStyleBackColor = False
        '
        'optChr2Repl
        '
        Me.optChr2Repl.AutoSize = True
        Me.optChr2Repl.BackColor = System.Drawing.Color.Transparent
        Me.optChr2Repl.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChr2Repl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChr2Repl.Location = New System.Drawing.Point(10, 60)
        Me.optChr2Repl.Name = "optChr2Repl"
        Me.optChr2Repl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChr2Repl.Size = New System.Drawing.Size(32, 19)
        Me.optChr2Repl.TabIndex = 2
        Me.optChr2Repl.TabStop = True
        Me.optChr2Repl.Text = StringTable.GetString(275)
        Me.optChr2Repl.UseVisualStyleBackColor = False
        '
        'txtToRep
        '
        Me.txtToRep.AcceptsReturn = True
        Me.txtToRep.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtToRep.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtToRep.BackColor = System.Drawing.SystemColors.Window
        Me.txtToRep.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtToRep.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtToRep.Location = New System.Drawing.Point(210, 20)
        Me.txtToRep.MaxLength = 0
        Me.txtToRep.Name = "txtToRep"
        Me.txtToRep.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtToRep.Size = New System.Drawing.Size(162, 21)
        Me.txtToRep.TabIndex = 5
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font(StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = CType(Icons.Cancel_32, System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(257, 432)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 32
        Me.cmdCancel.Text = StringTable.GetString(275)
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = CType(Icons.Help_Large, System.Drawing.Image)
        Me.cmdHelp.Location = New System.Drawing.Point(419, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 33
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = CType(Icons.OK_32_Close, System.Drawing.Image)
        Me.cmdOK.Location = New System.Drawing.Point(12, 432)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 30
        Me.cmdOK.Text = StringTable.GetString(275)
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Image = CType(Icons.Apply_Large, System.Drawing.Image)
        Me.cmdApply.Location = New System.Drawing.Point(136, 432)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 31
        Me.cmdApply.Text = StringTable.GetString(275)
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'frmReplace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(481, 511)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.fraReplaceBy)
        Me.Controls.Add(Me.fraReplace)
        Me.Font = New System.Drawing.Font(StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReplace"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = StringTable.GetString(275)
        Me.fraReplaceBy.ResumeLayout(False)
        Me.fraReplaceBy.PerformLayout()
        Me.mnuContextButtons.ResumeLayout(False)
        Me.fraReplace.ResumeLayout(False)
        Me.fraReplace.PerformLayout()
        Me.panChars.ResumeLayout(False)
        Me.panChars.PerformLayout()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPos_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPos_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraReplaceBy As System.Windows.Forms.GroupBox
    Public WithEvents cmdSelectEntry As System.Windows.Forms.Button
    Public WithEvents optRemove As System.Windows.Forms.RadioButton
    Public WithEvents optReplace As System.Windows.Forms.RadioButton
    Public WithEvents txtRepBy As System.Windows.Forms.TextBox
    Public WithEvents fraReplace As System.Windows.Forms.GroupBox
    Public WithEvents chkExceptions As System.Windows.Forms.CheckBox
    Public WithEvents txtExceptions As System.Windows.Forms.TextBox
    Public WithEvents cmbRemove As System.Windows.Forms.ComboBox
    Public WithEvents optTxt2Repl As System.Windows.Forms.RadioButton
    Public WithEvents optFollowingChr As System.Windows.Forms.RadioButton
    Public WithEvents optAllChrExcept As System.Windows.Forms.RadioButton
    Public WithEvents panChars As System.Windows.Forms.Panel
    Public WithEvents cmdGetPos As System.Windows.Forms.Button
    Public WithEvents optChrFromTo As System.Windows.Forms.RadioButton
    Public WithEvents optChrLast As System.Windows.Forms.RadioButton
    Public WithEvents optChrFirst As System.Windows.Forms.RadioButton
    Public WithEvents optChr2Repl As System.Windows.Forms.RadioButton
    Public WithEvents txtToRep As System.Windows.Forms.TextBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuContextButtons As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnuContextBlank As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents panLine_1 As System.Windows.Forms.Panel
    Public WithEvents nudPos_0 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudPos_1 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudTo As System.Windows.Forms.NumericUpDown
    Public WithEvents nudFrom As System.Windows.Forms.NumericUpDown
End Class
