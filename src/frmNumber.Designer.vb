<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNumber
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.fraReplace = New System.Windows.Forms.GroupBox
        Me.cmbIChr = New System.Windows.Forms.ComboBox
        Me.chkIntChr = New System.Windows.Forms.CheckBox
        Me.txtRepName = New System.Windows.Forms.TextBox
        Me.chkReplace = New System.Windows.Forms.CheckBox
        Me.fraPosition = New System.Windows.Forms.GroupBox
        Me.cmbAlign = New System.Windows.Forms.ComboBox
        Me.Frame4 = New System.Windows.Forms.Panel
        Me.nudPos = New System.Windows.Forms.NumericUpDown
        Me.cmdGetPos = New System.Windows.Forms.Button
        Me.optInsertAt = New System.Windows.Forms.RadioButton
        Me.optSuffix = New System.Windows.Forms.RadioButton
        Me.optPrefix = New System.Windows.Forms.RadioButton
        Me.fraNumberOptions = New System.Windows.Forms.GroupBox
        Me.txtInitFormat = New System.Windows.Forms.TextBox
        Me.cmbNumberWith = New System.Windows.Forms.ComboBox
        Me.cmbAnz = New System.Windows.Forms.ComboBox
        Me.chkRandom = New System.Windows.Forms.CheckBox
        Me.txtInc = New System.Windows.Forms.TextBox
        Me.txtInit = New System.Windows.Forms.TextBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lblNumberWith = New System.Windows.Forms.Label
        Me.lblFillUp = New System.Windows.Forms.Label
        Me.lblInc = New System.Windows.Forms.Label
        Me.lblInitVal = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdApply = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbl2 = New System.Windows.Forms.Label
        Me.cmbSource = New System.Windows.Forms.ComboBox
        Me.cmbRestartAt = New System.Windows.Forms.ComboBox
        Me.chkRestartNumbering = New System.Windows.Forms.CheckBox
        Me.fraReplace.SuspendLayout()
        Me.fraPosition.SuspendLayout()
        Me.Frame4.SuspendLayout()
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraNumberOptions.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraReplace
        '
        Me.fraReplace.BackColor = System.Drawing.Color.Transparent
        Me.fraReplace.Controls.Add(Me.cmbIChr)
        Me.fraReplace.Controls.Add(Me.chkIntChr)
        Me.fraReplace.Controls.Add(Me.txtRepName)
        Me.fraReplace.Controls.Add(Me.chkReplace)
        Me.fraReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraReplace.Location = New System.Drawing.Point(12, 397)
        Me.fraReplace.Name = "fraReplace"
        Me.fraReplace.Padding = New System.Windows.Forms.Padding(0)
        Me.fraReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraReplace.Size = New System.Drawing.Size(451, 120)
        Me.fraReplace.TabIndex = 3
        Me.fraReplace.TabStop = False
        '
        'cmbIChr
        '
        Me.cmbIChr.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbIChr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIChr.Enabled = False
        Me.cmbIChr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIChr.Location = New System.Drawing.Point(200, 21)
        Me.cmbIChr.Name = "cmbIChr"
        Me.cmbIChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbIChr.Size = New System.Drawing.Size(152, 23)
        Me.cmbIChr.TabIndex = 1
        '
        'chkIntChr
        '
        Me.chkIntChr.AutoSize = True
        Me.chkIntChr.BackColor = System.Drawing.Color.Transparent
        Me.chkIntChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIntChr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIntChr.Location = New System.Drawing.Point(10, 21)
        Me.chkIntChr.Name = "chkIntChr"
        Me.chkIntChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIntChr.Size = New System.Drawing.Size(33, 19)
        Me.chkIntChr.TabIndex = 0
        Me.chkIntChr.Text = "..."
        Me.chkIntChr.UseVisualStyleBackColor = False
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
        Me.txtRepName.Location = New System.Drawing.Point(30, 85)
        Me.txtRepName.MaxLength = 0
        Me.txtRepName.Name = "txtRepName"
        Me.txtRepName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepName.Size = New System.Drawing.Size(411, 21)
        Me.txtRepName.TabIndex = 3
        '
        'chkReplace
        '
        Me.chkReplace.AutoSize = True
        Me.chkReplace.BackColor = System.Drawing.Color.Transparent
        Me.chkReplace.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReplace.Location = New System.Drawing.Point(10, 53)
        Me.chkReplace.Name = "chkReplace"
        Me.chkReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReplace.Size = New System.Drawing.Size(33, 19)
        Me.chkReplace.TabIndex = 2
        Me.chkReplace.Text = "..."
        Me.chkReplace.UseVisualStyleBackColor = False
        '
        'fraPosition
        '
        Me.fraPosition.BackColor = System.Drawing.Color.Transparent
        Me.fraPosition.Controls.Add(Me.cmbAlign)
        Me.fraPosition.Controls.Add(Me.Frame4)
        Me.fraPosition.Controls.Add(Me.optInsertAt)
        Me.fraPosition.Controls.Add(Me.optSuffix)
        Me.fraPosition.Controls.Add(Me.optPrefix)
        Me.fraPosition.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPosition.Location = New System.Drawing.Point(12, 265)
        Me.fraPosition.Name = "fraPosition"
        Me.fraPosition.Padding = New System.Windows.Forms.Padding(0)
        Me.fraPosition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPosition.Size = New System.Drawing.Size(451, 129)
        Me.fraPosition.TabIndex = 2
        Me.fraPosition.TabStop = False
        '
        'cmbAlign
        '
        Me.cmbAlign.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAlign.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlign.Enabled = False
        Me.cmbAlign.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAlign.Location = New System.Drawing.Point(290, 83)
        Me.cmbAlign.Name = "cmbAlign"
        Me.cmbAlign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAlign.Size = New System.Drawing.Size(151, 23)
        Me.cmbAlign.TabIndex = 4
        Me.cmbAlign.Tag = "12685"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.nudPos)
        Me.Frame4.Controls.Add(Me.cmdGetPos)
        Me.Frame4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(190, 83)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(92, 34)
        Me.Frame4.TabIndex = 3
        '
        'nudPos
        '
        Me.nudPos.Location = New System.Drawing.Point(3, 3)
        Me.nudPos.Name = "nudPos"
        Me.nudPos.Size = New System.Drawing.Size(52, 21)
        Me.nudPos.TabIndex = 3
        '
        'cmdGetPos
        '
        Me.cmdGetPos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetPos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetPos.Enabled = False
        Me.cmdGetPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetPos.Image = Global.App.Icons.GetPos
        Me.cmdGetPos.Location = New System.Drawing.Point(61, 0)
        Me.cmdGetPos.Name = "cmdGetPos"
        Me.cmdGetPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetPos.Size = New System.Drawing.Size(23, 29)
        Me.cmdGetPos.TabIndex = 2
        Me.cmdGetPos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGetPos.UseVisualStyleBackColor = False
        '
        'optInsertAt
        '
        Me.optInsertAt.AutoSize = True
        Me.optInsertAt.BackColor = System.Drawing.Color.Transparent
        Me.optInsertAt.Cursor = System.Windows.Forms.Cursors.Default
        Me.optInsertAt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optInsertAt.Location = New System.Drawing.Point(10, 85)
        Me.optInsertAt.Name = "optInsertAt"
        Me.optInsertAt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optInsertAt.Size = New System.Drawing.Size(32, 19)
        Me.optInsertAt.TabIndex = 2
        Me.optInsertAt.TabStop = True
        Me.optInsertAt.Tag = "13281"
        Me.optInsertAt.Text = "..."
        Me.optInsertAt.UseVisualStyleBackColor = False
        '
        'optSuffix
        '
        Me.optSuffix.AutoSize = True
        Me.optSuffix.BackColor = System.Drawing.Color.Transparent
        Me.optSuffix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSuffix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSuffix.Location = New System.Drawing.Point(10, 53)
        Me.optSuffix.Name = "optSuffix"
        Me.optSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSuffix.Size = New System.Drawing.Size(32, 19)
        Me.optSuffix.TabIndex = 1
        Me.optSuffix.TabStop = True
        Me.optSuffix.Text = "..."
        Me.optSuffix.UseVisualStyleBackColor = False
        '
        'optPrefix
        '
        Me.optPrefix.AutoSize = True
        Me.optPrefix.BackColor = System.Drawing.Color.Transparent
        Me.optPrefix.Checked = True
        Me.optPrefix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPrefix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPrefix.Location = New System.Drawing.Point(10, 21)
        Me.optPrefix.Name = "optPrefix"
        Me.optPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPrefix.Size = New System.Drawing.Size(32, 19)
        Me.optPrefix.TabIndex = 0
        Me.optPrefix.TabStop = True
        Me.optPrefix.Text = "..."
        Me.optPrefix.UseVisualStyleBackColor = False
        '
        'fraNumberOptions
        '
        Me.fraNumberOptions.BackColor = System.Drawing.Color.Transparent
        Me.fraNumberOptions.Controls.Add(Me.txtInitFormat)
        Me.fraNumberOptions.Controls.Add(Me.cmbNumberWith)
        Me.fraNumberOptions.Controls.Add(Me.cmbAnz)
        Me.fraNumberOptions.Controls.Add(Me.chkRandom)
        Me.fraNumberOptions.Controls.Add(Me.txtInc)
        Me.fraNumberOptions.Controls.Add(Me.txtInit)
        Me.fraNumberOptions.Controls.Add(Me.lbl1)
        Me.fraNumberOptions.Controls.Add(Me.lblNumberWith)
        Me.fraNumberOptions.Controls.Add(Me.lblFillUp)
        Me.fraNumberOptions.Controls.Add(Me.lblInc)
        Me.fraNumberOptions.Controls.Add(Me.lblInitVal)
        Me.fraNumberOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraNumberOptions.Location = New System.Drawing.Point(12, 3)
        Me.fraNumberOptions.Name = "fraNumberOptions"
        Me.fraNumberOptions.Padding = New System.Windows.Forms.Padding(0)
        Me.fraNumberOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraNumberOptions.Size = New System.Drawing.Size(451, 180)
        Me.fraNumberOptions.TabIndex = 0
        Me.fraNumberOptions.TabStop = False
        '
        'txtInitFormat
        '
        Me.txtInitFormat.AcceptsReturn = True
        Me.txtInitFormat.BackColor = System.Drawing.SystemColors.Window
        Me.txtInitFormat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInitFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInitFormat.Location = New System.Drawing.Point(252, 49)
        Me.txtInitFormat.MaxLength = 6
        Me.txtInitFormat.Name = "txtInitFormat"
        Me.txtInitFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInitFormat.Size = New System.Drawing.Size(82, 21)
        Me.txtInitFormat.TabIndex = 5
        Me.txtInitFormat.Text = "0"
        '
        'cmbNumberWith
        '
        Me.cmbNumberWith.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNumberWith.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNumberWith.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumberWith.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNumberWith.Location = New System.Drawing.Point(142, 18)
        Me.cmbNumberWith.Name = "cmbNumberWith"
        Me.cmbNumberWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNumberWith.Size = New System.Drawing.Size(299, 23)
        Me.cmbNumberWith.TabIndex = 1
        '
        'cmbAnz
        '
        Me.cmbAnz.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAnz.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAnz.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAnz.Location = New System.Drawing.Point(340, 114)
        Me.cmbAnz.Name = "cmbAnz"
        Me.cmbAnz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAnz.Size = New System.Drawing.Size(101, 23)
        Me.cmbAnz.TabIndex = 9
        '
        'chkRandom
        '
        Me.chkRandom.AutoSize = True
        Me.chkRandom.BackColor = System.Drawing.Color.Transparent
        Me.chkRandom.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRandom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRandom.Location = New System.Drawing.Point(10, 151)
        Me.chkRandom.Name = "chkRandom"
        Me.chkRandom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRandom.Size = New System.Drawing.Size(33, 19)
        Me.chkRandom.TabIndex = 10
        Me.chkRandom.Text = "..."
        Me.chkRandom.UseVisualStyleBackColor = False
        '
        'txtInc
        '
        Me.txtInc.AcceptsReturn = True
        Me.txtInc.BackColor = System.Drawing.SystemColors.Window
        Me.txtInc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInc.Location = New System.Drawing.Point(142, 81)
        Me.txtInc.MaxLength = 6
        Me.txtInc.Name = "txtInc"
        Me.txtInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInc.Size = New System.Drawing.Size(82, 21)
        Me.txtInc.TabIndex = 7
        Me.txtInc.Text = "0"
        '
        'txtInit
        '
        Me.txtInit.AcceptsReturn = True
        Me.txtInit.BackColor = System.Drawing.SystemColors.Window
        Me.txtInit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInit.Location = New System.Drawing.Point(142, 49)
        Me.txtInit.MaxLength = 6
        Me.txtInit.Name = "txtInit"
        Me.txtInit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInit.Size = New System.Drawing.Size(82, 21)
        Me.txtInit.TabIndex = 3
        Me.txtInit.Text = "0"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(226, 53)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(19, 15)
        Me.lbl1.TabIndex = 4
        Me.lbl1.Text = "($)"
        '
        'lblNumberWith
        '
        Me.lblNumberWith.AutoSize = True
        Me.lblNumberWith.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberWith.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNumberWith.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNumberWith.Location = New System.Drawing.Point(10, 21)
        Me.lblNumberWith.Name = "lblNumberWith"
        Me.lblNumberWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNumberWith.Size = New System.Drawing.Size(14, 15)
        Me.lblNumberWith.TabIndex = 0
        Me.lblNumberWith.Text = "..."
        '
        'lblFillUp
        '
        Me.lblFillUp.AutoSize = True
        Me.lblFillUp.BackColor = System.Drawing.Color.Transparent
        Me.lblFillUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFillUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFillUp.Location = New System.Drawing.Point(10, 117)
        Me.lblFillUp.Name = "lblFillUp"
        Me.lblFillUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFillUp.Size = New System.Drawing.Size(14, 15)
        Me.lblFillUp.TabIndex = 8
        Me.lblFillUp.Text = "..."
        '
        'lblInc
        '
        Me.lblInc.AutoSize = True
        Me.lblInc.BackColor = System.Drawing.Color.Transparent
        Me.lblInc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInc.Location = New System.Drawing.Point(10, 85)
        Me.lblInc.Name = "lblInc"
        Me.lblInc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInc.Size = New System.Drawing.Size(14, 15)
        Me.lblInc.TabIndex = 6
        Me.lblInc.Text = "..."
        '
        'lblInitVal
        '
        Me.lblInitVal.AutoSize = True
        Me.lblInitVal.BackColor = System.Drawing.Color.Transparent
        Me.lblInitVal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInitVal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInitVal.Location = New System.Drawing.Point(10, 53)
        Me.lblInitVal.Name = "lblInitVal"
        Me.lblInitVal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInitVal.Size = New System.Drawing.Size(14, 15)
        Me.lblInitVal.TabIndex = 2
        Me.lblInitVal.Text = "..."
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Image = Global.App.Icons.Apply_Large
        Me.cmdApply.Location = New System.Drawing.Point(136, 531)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 5
        Me.cmdApply.Text = "..."
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 531)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "..."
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
        Me.cmdHelp.Location = New System.Drawing.Point(480, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 7
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 531)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "..."
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl2)
        Me.GroupBox1.Controls.Add(Me.cmbSource)
        Me.GroupBox1.Controls.Add(Me.cmbRestartAt)
        Me.GroupBox1.Controls.Add(Me.chkRestartNumbering)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 186)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 76)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(226, 43)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(19, 15)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "($)"
        '
        'cmbSource
        '
        Me.cmbSource.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.Enabled = False
        Me.cmbSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSource.Location = New System.Drawing.Point(252, 40)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSource.Size = New System.Drawing.Size(189, 23)
        Me.cmbSource.TabIndex = 3
        Me.cmbSource.Tag = "84"
        '
        'cmbRestartAt
        '
        Me.cmbRestartAt.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRestartAt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRestartAt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRestartAt.Enabled = False
        Me.cmbRestartAt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRestartAt.Location = New System.Drawing.Point(30, 40)
        Me.cmbRestartAt.Name = "cmbRestartAt"
        Me.cmbRestartAt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRestartAt.Size = New System.Drawing.Size(194, 23)
        Me.cmbRestartAt.TabIndex = 1
        '
        'chkRestartNumbering
        '
        Me.chkRestartNumbering.AutoSize = True
        Me.chkRestartNumbering.BackColor = System.Drawing.Color.Transparent
        Me.chkRestartNumbering.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRestartNumbering.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRestartNumbering.Location = New System.Drawing.Point(13, 13)
        Me.chkRestartNumbering.Name = "chkRestartNumbering"
        Me.chkRestartNumbering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRestartNumbering.Size = New System.Drawing.Size(33, 19)
        Me.chkRestartNumbering.TabIndex = 0
        Me.chkRestartNumbering.Text = "..."
        Me.chkRestartNumbering.UseVisualStyleBackColor = False
        '
        'frmNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(544, 601)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.fraReplace)
        Me.Controls.Add(Me.fraNumberOptions)
        Me.Controls.Add(Me.fraPosition)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNumber"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmNumber"
        Me.fraReplace.ResumeLayout(False)
        Me.fraReplace.PerformLayout()
        Me.fraPosition.ResumeLayout(False)
        Me.fraPosition.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        CType(Me.nudPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraNumberOptions.ResumeLayout(False)
        Me.fraNumberOptions.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraReplace As System.Windows.Forms.GroupBox
    Public WithEvents cmbIChr As System.Windows.Forms.ComboBox
    Public WithEvents chkIntChr As System.Windows.Forms.CheckBox
    Public WithEvents txtRepName As System.Windows.Forms.TextBox
    Public WithEvents chkReplace As System.Windows.Forms.CheckBox
    Public WithEvents fraPosition As System.Windows.Forms.GroupBox
    Public WithEvents cmbAlign As System.Windows.Forms.ComboBox
    Public WithEvents Frame4 As System.Windows.Forms.Panel
    Public WithEvents cmdGetPos As System.Windows.Forms.Button
    Public WithEvents optInsertAt As System.Windows.Forms.RadioButton
    Public WithEvents optSuffix As System.Windows.Forms.RadioButton
    Public WithEvents optPrefix As System.Windows.Forms.RadioButton
    Public WithEvents fraNumberOptions As System.Windows.Forms.GroupBox
    Public WithEvents txtInitFormat As System.Windows.Forms.TextBox
    Public WithEvents cmbNumberWith As System.Windows.Forms.ComboBox
    Public WithEvents cmbAnz As System.Windows.Forms.ComboBox
    Public WithEvents chkRandom As System.Windows.Forms.CheckBox
    Public WithEvents txtInc As System.Windows.Forms.TextBox
    Public WithEvents txtInit As System.Windows.Forms.TextBox
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents lblNumberWith As System.Windows.Forms.Label
    Public WithEvents lblFillUp As System.Windows.Forms.Label
    Public WithEvents lblInc As System.Windows.Forms.Label
    Public WithEvents lblInitVal As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents chkRestartNumbering As System.Windows.Forms.CheckBox
    Public WithEvents cmbRestartAt As System.Windows.Forms.ComboBox
    Public WithEvents cmbSource As System.Windows.Forms.ComboBox
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents nudPos As System.Windows.Forms.NumericUpDown
End Class
