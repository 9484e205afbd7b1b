<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRenumber
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Me.components = New System.ComponentModel.Container
        Me.lstTemp = New System.Windows.Forms.ListView
        Me._lstTemp_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_4 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_5 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_6 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_7 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_8 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_9 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_10 = New System.Windows.Forms.ColumnHeader
        Me._lstTemp_ColumnHeader_11 = New System.Windows.Forms.ColumnHeader
        Me.fraNumbering = New System.Windows.Forms.GroupBox
        Me.cmbAnzahl = New System.Windows.Forms.ComboBox
        Me.chkReplace = New System.Windows.Forms.CheckBox
        Me.txtRepName = New System.Windows.Forms.TextBox
        Me.optPrefix = New System.Windows.Forms.RadioButton
        Me.optSuffix = New System.Windows.Forms.RadioButton
        Me.txtInit = New System.Windows.Forms.TextBox
        Me.txtInc = New System.Windows.Forms.TextBox
        Me.lblFillUp = New System.Windows.Forms.Label
        Me.lblInitVal = New System.Windows.Forms.Label
        Me.lblInc = New System.Windows.Forms.Label
        Me.fraFiles = New System.Windows.Forms.GroupBox
        Me.cmdDown = New System.Windows.Forms.Button
        Me.cmdUp = New System.Windows.Forms.Button
        Me.cmdR2L = New System.Windows.Forms.Button
        Me.cmdL2R = New System.Windows.Forms.Button
        Me.lstFilesSorted = New System.Windows.Forms.ListBox
        Me.lstFilesUnsorted = New System.Windows.Forms.ListBox
        Me.lblOrdered = New System.Windows.Forms.Label
        Me.lblUnassigned = New System.Windows.Forms.Label
        Me.cmbAvailableNumbering = New System.Windows.Forms.ComboBox
        Me.lstSuffix = New System.Windows.Forms.ListBox
        Me.lstPrefix = New System.Windows.Forms.ListBox
        Me.lblDetected = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.fraNumbering.SuspendLayout()
        Me.fraFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstTemp
        '
        Me.lstTemp.BackColor = System.Drawing.SystemColors.Window
        Me.lstTemp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._lstTemp_ColumnHeader_1, Me._lstTemp_ColumnHeader_2, Me._lstTemp_ColumnHeader_3, Me._lstTemp_ColumnHeader_4, Me._lstTemp_ColumnHeader_5, Me._lstTemp_ColumnHeader_6, Me._lstTemp_ColumnHeader_7, Me._lstTemp_ColumnHeader_8, Me._lstTemp_ColumnHeader_9, Me._lstTemp_ColumnHeader_10, Me._lstTemp_ColumnHeader_11})
        Me.lstTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTemp.LabelEdit = True
        Me.lstTemp.Location = New System.Drawing.Point(383, 268)
        Me.lstTemp.Name = "lstTemp"
        Me.lstTemp.Size = New System.Drawing.Size(306, 95)
        Me.lstTemp.TabIndex = 36
        Me.lstTemp.UseCompatibleStateImageBehavior = False
        Me.lstTemp.View = System.Windows.Forms.View.Details
        '
        '_lstTemp_ColumnHeader_1
        '
        Me._lstTemp_ColumnHeader_1.Width = 212
        '
        '_lstTemp_ColumnHeader_2
        '
        Me._lstTemp_ColumnHeader_2.Width = 212
        '
        '_lstTemp_ColumnHeader_3
        '
        Me._lstTemp_ColumnHeader_3.Width = 212
        '
        '_lstTemp_ColumnHeader_4
        '
        Me._lstTemp_ColumnHeader_4.Width = 212
        '
        '_lstTemp_ColumnHeader_5
        '
        Me._lstTemp_ColumnHeader_5.Width = 212
        '
        '_lstTemp_ColumnHeader_6
        '
        Me._lstTemp_ColumnHeader_6.Width = 212
        '
        '_lstTemp_ColumnHeader_7
        '
        Me._lstTemp_ColumnHeader_7.Width = 212
        '
        '_lstTemp_ColumnHeader_8
        '
        Me._lstTemp_ColumnHeader_8.Width = 212
        '
        '_lstTemp_ColumnHeader_9
        '
        Me._lstTemp_ColumnHeader_9.Width = 212
        '
        '_lstTemp_ColumnHeader_10
        '
        Me._lstTemp_ColumnHeader_10.Width = 212
        '
        '_lstTemp_ColumnHeader_11
        '
        Me._lstTemp_ColumnHeader_11.Width = 212
        '
        'fraNumbering
        '
        Me.fraNumbering.BackColor = System.Drawing.Color.Transparent
        Me.fraNumbering.Controls.Add(Me.cmbAnzahl)
        Me.fraNumbering.Controls.Add(Me.chkReplace)
        Me.fraNumbering.Controls.Add(Me.txtRepName)
        Me.fraNumbering.Controls.Add(Me.optPrefix)
        Me.fraNumbering.Controls.Add(Me.optSuffix)
        Me.fraNumbering.Controls.Add(Me.txtInit)
        Me.fraNumbering.Controls.Add(Me.txtInc)
        Me.fraNumbering.Controls.Add(Me.lblFillUp)
        Me.fraNumbering.Controls.Add(Me.lblInitVal)
        Me.fraNumbering.Controls.Add(Me.lblInc)
        Me.fraNumbering.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraNumbering.Location = New System.Drawing.Point(8, 227)
        Me.fraNumbering.Name = "fraNumbering"
        Me.fraNumbering.Padding = New System.Windows.Forms.Padding(0)
        Me.fraNumbering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraNumbering.Size = New System.Drawing.Size(692, 167)
        Me.fraNumbering.TabIndex = 31
        Me.fraNumbering.TabStop = False
        '
        'cmbAnzahl
        '
        Me.cmbAnzahl.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAnzahl.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAnzahl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnzahl.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAnzahl.Location = New System.Drawing.Point(340, 58)
        Me.cmbAnzahl.Name = "cmbAnzahl"
        Me.cmbAnzahl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAnzahl.Size = New System.Drawing.Size(82, 23)
        Me.cmbAnzahl.TabIndex = 16
        '
        'chkReplace
        '
        Me.chkReplace.AutoSize = True
        Me.chkReplace.BackColor = System.Drawing.Color.Transparent
        Me.chkReplace.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReplace.Location = New System.Drawing.Point(10, 130)
        Me.chkReplace.Name = "chkReplace"
        Me.chkReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReplace.Size = New System.Drawing.Size(33, 19)
        Me.chkReplace.TabIndex = 19
        Me.chkReplace.Tag = "enabled"
        Me.chkReplace.Text = ""
        Me.chkReplace.UseVisualStyleBackColor = False
        '
        'txtRepName
        '
        Me.txtRepName.AcceptsReturn = True
        Me.txtRepName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRepName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRepName.BackColor = System.Drawing.SystemColors.Window
        Me.txtRepName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRepName.Enabled = False
        Me.txtRepName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRepName.Location = New System.Drawing.Point(250, 128)
        Me.txtRepName.MaxLength = 0
        Me.txtRepName.Name = "txtRepName"
        Me.txtRepName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepName.Size = New System.Drawing.Size(322, 21)
        Me.txtRepName.TabIndex = 20
        '
        'optPrefix
        '
        Me.optPrefix.AutoSize = True
        Me.optPrefix.BackColor = System.Drawing.Color.Transparent
        Me.optPrefix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPrefix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPrefix.Location = New System.Drawing.Point(10, 90)
        Me.optPrefix.Name = "optPrefix"
        Me.optPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPrefix.Size = New System.Drawing.Size(32, 19)
        Me.optPrefix.TabIndex = 17
        Me.optPrefix.TabStop = True
        Me.optPrefix.Tag = "enabled"
        Me.optPrefix.Text = ""
        Me.optPrefix.UseVisualStyleBackColor = False
        '
        'optSuffix
        '
        Me.optSuffix.AutoSize = True
        Me.optSuffix.BackColor = System.Drawing.Color.Transparent
        Me.optSuffix.Checked = True
        Me.optSuffix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSuffix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSuffix.Location = New System.Drawing.Point(250, 90)
        Me.optSuffix.Name = "optSuffix"
        Me.optSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSuffix.Size = New System.Drawing.Size(32, 19)
        Me.optSuffix.TabIndex = 18
        Me.optSuffix.TabStop = True
        Me.optSuffix.Tag = "enabled"
        Me.optSuffix.Text = ""
        Me.optSuffix.UseVisualStyleBackColor = False
        '
        'txtInit
        '
        Me.txtInit.AcceptsReturn = True
        Me.txtInit.BackColor = System.Drawing.SystemColors.Window
        Me.txtInit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInit.Location = New System.Drawing.Point(110, 18)
        Me.txtInit.MaxLength = 6
        Me.txtInit.Name = "txtInit"
        Me.txtInit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInit.Size = New System.Drawing.Size(82, 21)
        Me.txtInit.TabIndex = 12
        Me.txtInit.Text = "0"
        '
        'txtInc
        '
        Me.txtInc.AcceptsReturn = True
        Me.txtInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtInc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInc.Location = New System.Drawing.Point(340, 18)
        Me.txtInc.MaxLength = 6
        Me.txtInc.Name = "txtInc"
        Me.txtInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInc.Size = New System.Drawing.Size(82, 21)
        Me.txtInc.TabIndex = 14
        Me.txtInc.Text = "0"
        '
        'lblFillUp
        '
        Me.lblFillUp.AutoSize = True
        Me.lblFillUp.BackColor = System.Drawing.Color.Transparent
        Me.lblFillUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFillUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFillUp.Location = New System.Drawing.Point(10, 60)
        Me.lblFillUp.Name = "lblFillUp"
        Me.lblFillUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFillUp.Size = New System.Drawing.Size(14, 15)
        Me.lblFillUp.TabIndex = 15
        Me.lblFillUp.Tag = "enabled"
        Me.lblFillUp.Text = ""
        '
        'lblInitVal
        '
        Me.lblInitVal.AutoSize = True
        Me.lblInitVal.BackColor = System.Drawing.Color.Transparent
        Me.lblInitVal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInitVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInitVal.Location = New System.Drawing.Point(10, 20)
        Me.lblInitVal.Name = "lblInitVal"
        Me.lblInitVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInitVal.Size = New System.Drawing.Size(14, 15)
        Me.lblInitVal.TabIndex = 11
        Me.lblInitVal.Tag = "enabled"
        Me.lblInitVal.Text = ""
        '
        'lblInc
        '
        Me.lblInc.AutoSize = True
        Me.lblInc.BackColor = System.Drawing.Color.Transparent
        Me.lblInc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInc.Location = New System.Drawing.Point(240, 20)
        Me.lblInc.Name = "lblInc"
        Me.lblInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInc.Size = New System.Drawing.Size(14, 15)
        Me.lblInc.TabIndex = 13
        Me.lblInc.Tag = "enabled"
        Me.lblInc.Text = ""
        '
        'fraFiles
        '
        Me.fraFiles.BackColor = System.Drawing.Color.Transparent
        Me.fraFiles.Controls.Add(Me.cmdDown)
        Me.fraFiles.Controls.Add(Me.cmdUp)
        Me.fraFiles.Controls.Add(Me.cmdR2L)
        Me.fraFiles.Controls.Add(Me.cmdL2R)
        Me.fraFiles.Controls.Add(Me.lstFilesSorted)
        Me.fraFiles.Controls.Add(Me.lstFilesUnsorted)
        Me.fraFiles.Controls.Add(Me.lblOrdered)
        Me.fraFiles.Controls.Add(Me.lblUnassigned)
        Me.fraFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraFiles.Location = New System.Drawing.Point(8, 49)
        Me.fraFiles.Name = "fraFiles"
        Me.fraFiles.Padding = New System.Windows.Forms.Padding(0)
        Me.fraFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraFiles.Size = New System.Drawing.Size(692, 172)
        Me.fraFiles.TabIndex = 30
        Me.fraFiles.TabStop = False
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown.Image = Global.App.Icons.Arrow_down
        Me.cmdDown.Location = New System.Drawing.Point(650, 90)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDown.Size = New System.Drawing.Size(32, 32)
        Me.cmdDown.TabIndex = 9
        Me.cmdDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDown.UseVisualStyleBackColor = False
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp.Image = Global.App.Icons.Arrow_up
        Me.cmdUp.Location = New System.Drawing.Point(650, 50)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUp.Size = New System.Drawing.Size(32, 32)
        Me.cmdUp.TabIndex = 8
        Me.cmdUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUp.UseVisualStyleBackColor = False
        '
        'cmdR2L
        '
        Me.cmdR2L.BackColor = System.Drawing.SystemColors.Control
        Me.cmdR2L.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdR2L.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdR2L.Image = Global.App.Icons.Arrow_left
        Me.cmdR2L.Location = New System.Drawing.Point(310, 90)
        Me.cmdR2L.Name = "cmdR2L"
        Me.cmdR2L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdR2L.Size = New System.Drawing.Size(32, 32)
        Me.cmdR2L.TabIndex = 6
        Me.cmdR2L.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdR2L.UseVisualStyleBackColor = False
        '
        'cmdL2R
        '
        Me.cmdL2R.BackColor = System.Drawing.SystemColors.Control
        Me.cmdL2R.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdL2R.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdL2R.Image = Global.App.Icons.Arrow_right
        Me.cmdL2R.Location = New System.Drawing.Point(310, 50)
        Me.cmdL2R.Name = "cmdL2R"
        Me.cmdL2R.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdL2R.Size = New System.Drawing.Size(32, 32)
        Me.cmdL2R.TabIndex = 5
        Me.cmdL2R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdL2R.UseVisualStyleBackColor = False
        '
        'lstFilesSorted
        '
        Me.lstFilesSorted.AllowDrop = True
        Me.lstFilesSorted.BackColor = System.Drawing.SystemColors.Window
        Me.lstFilesSorted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFilesSorted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFilesSorted.ItemHeight = 15
        Me.lstFilesSorted.Location = New System.Drawing.Point(350, 40)
        Me.lstFilesSorted.Name = "lstFilesSorted"
        Me.lstFilesSorted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFilesSorted.Size = New System.Drawing.Size(292, 109)
        Me.lstFilesSorted.TabIndex = 7
        '
        'lstFilesUnsorted
        '
        Me.lstFilesUnsorted.AllowDrop = True
        Me.lstFilesUnsorted.BackColor = System.Drawing.SystemColors.Window
        Me.lstFilesUnsorted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFilesUnsorted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFilesUnsorted.ItemHeight = 15
        Me.lstFilesUnsorted.Location = New System.Drawing.Point(10, 40)
        Me.lstFilesUnsorted.Name = "lstFilesUnsorted"
        Me.lstFilesUnsorted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFilesUnsorted.Size = New System.Drawing.Size(292, 109)
        Me.lstFilesUnsorted.TabIndex = 4
        '
        'lblOrdered
        '
        Me.lblOrdered.AutoSize = True
        Me.lblOrdered.BackColor = System.Drawing.Color.Transparent
        Me.lblOrdered.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrdered.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrdered.Location = New System.Drawing.Point(350, 20)
        Me.lblOrdered.Name = "lblOrdered"
        Me.lblOrdered.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOrdered.Size = New System.Drawing.Size(14, 15)
        Me.lblOrdered.TabIndex = 25
        Me.lblOrdered.Text = ""
        '
        'lblUnassigned
        '
        Me.lblUnassigned.AutoSize = True
        Me.lblUnassigned.BackColor = System.Drawing.Color.Transparent
        Me.lblUnassigned.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnassigned.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnassigned.Location = New System.Drawing.Point(10, 20)
        Me.lblUnassigned.Name = "lblUnassigned"
        Me.lblUnassigned.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUnassigned.Size = New System.Drawing.Size(14, 15)
        Me.lblUnassigned.TabIndex = 3
        Me.lblUnassigned.Text = ""
        '
        'cmbAvailableNumbering
        '
        Me.cmbAvailableNumbering.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAvailableNumbering.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAvailableNumbering.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAvailableNumbering.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAvailableNumbering.Location = New System.Drawing.Point(199, 9)
        Me.cmbAvailableNumbering.Name = "cmbAvailableNumbering"
        Me.cmbAvailableNumbering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAvailableNumbering.Size = New System.Drawing.Size(172, 23)
        Me.cmbAvailableNumbering.TabIndex = 29
        '
        'lstSuffix
        '
        Me.lstSuffix.BackColor = System.Drawing.SystemColors.Window
        Me.lstSuffix.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSuffix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSuffix.ItemHeight = 15
        Me.lstSuffix.Location = New System.Drawing.Point(328, 404)
        Me.lstSuffix.Name = "lstSuffix"
        Me.lstSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSuffix.Size = New System.Drawing.Size(62, 19)
        Me.lstSuffix.Sorted = True
        Me.lstSuffix.TabIndex = 35
        Me.lstSuffix.TabStop = False
        Me.lstSuffix.Visible = False
        '
        'lstPrefix
        '
        Me.lstPrefix.BackColor = System.Drawing.SystemColors.Window
        Me.lstPrefix.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPrefix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPrefix.ItemHeight = 15
        Me.lstPrefix.Location = New System.Drawing.Point(268, 404)
        Me.lstPrefix.Name = "lstPrefix"
        Me.lstPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPrefix.Size = New System.Drawing.Size(62, 19)
        Me.lstPrefix.Sorted = True
        Me.lstPrefix.TabIndex = 34
        Me.lstPrefix.TabStop = False
        Me.lstPrefix.Visible = False
        '
        'lblDetected
        '
        Me.lblDetected.AutoSize = True
        Me.lblDetected.BackColor = System.Drawing.Color.Transparent
        Me.lblDetected.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDetected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDetected.Location = New System.Drawing.Point(18, 11)
        Me.lblDetected.Name = "lblDetected"
        Me.lblDetected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDetected.Size = New System.Drawing.Size(14, 15)
        Me.lblDetected.TabIndex = 28
        Me.lblDetected.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(133, 409)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 39
        Me.cmdCancel.Text = ""
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(8, 409)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 38
        Me.cmdOK.Text = ""
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(718, 9)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 37
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frmRenumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(776, 488)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.fraNumbering)
        Me.Controls.Add(Me.fraFiles)
        Me.Controls.Add(Me.cmbAvailableNumbering)
        Me.Controls.Add(Me.lstSuffix)
        Me.Controls.Add(Me.lstPrefix)
        Me.Controls.Add(Me.lblDetected)
        Me.Controls.Add(Me.lstTemp)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRenumber"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.fraNumbering.ResumeLayout(False)
        Me.fraNumbering.PerformLayout()
        Me.fraFiles.ResumeLayout(False)
        Me.fraFiles.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lstTemp As System.Windows.Forms.ListView
    Public WithEvents _lstTemp_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_4 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_5 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_6 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_7 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_8 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_9 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_10 As System.Windows.Forms.ColumnHeader
    Public WithEvents _lstTemp_ColumnHeader_11 As System.Windows.Forms.ColumnHeader
    Public WithEvents fraNumbering As System.Windows.Forms.GroupBox
    Public WithEvents cmbAnzahl As System.Windows.Forms.ComboBox
    Public WithEvents chkReplace As System.Windows.Forms.CheckBox
    Public WithEvents txtRepName As System.Windows.Forms.TextBox
    Public WithEvents optPrefix As System.Windows.Forms.RadioButton
    Public WithEvents optSuffix As System.Windows.Forms.RadioButton
    Public WithEvents txtInit As System.Windows.Forms.TextBox
    Public WithEvents txtInc As System.Windows.Forms.TextBox
    Public WithEvents lblFillUp As System.Windows.Forms.Label
    Public WithEvents lblInitVal As System.Windows.Forms.Label
    Public WithEvents lblInc As System.Windows.Forms.Label
    Public WithEvents fraFiles As System.Windows.Forms.GroupBox
    Public WithEvents cmdDown As System.Windows.Forms.Button
    Public WithEvents cmdUp As System.Windows.Forms.Button
    Public WithEvents cmdR2L As System.Windows.Forms.Button
    Public WithEvents cmdL2R As System.Windows.Forms.Button
    Public WithEvents lstFilesSorted As System.Windows.Forms.ListBox
    Public WithEvents lstFilesUnsorted As System.Windows.Forms.ListBox
    Public WithEvents lblOrdered As System.Windows.Forms.Label
    Public WithEvents lblUnassigned As System.Windows.Forms.Label
    Public WithEvents cmbAvailableNumbering As System.Windows.Forms.ComboBox
    Public WithEvents lstSuffix As System.Windows.Forms.ListBox
    Public WithEvents lstPrefix As System.Windows.Forms.ListBox
    Public WithEvents lblDetected As System.Windows.Forms.Label
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
