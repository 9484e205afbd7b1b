<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPictureIndex
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblProfile = New System.Windows.Forms.Label()
        Me.cmbProfile = New System.Windows.Forms.ComboBox()
        Me.panBtnBar = New System.Windows.Forms.Panel()
        Me.btnProfileDel = New System.Windows.Forms.Button()
        Me.btnProfileEdit = New System.Windows.Forms.Button()
        Me.btnProfileAdd = New System.Windows.Forms.Button()
        Me.panEdit = New System.Windows.Forms.Panel()
        Me.cmdEditCancel = New System.Windows.Forms.Button()
        Me.cmdEditOK = New System.Windows.Forms.Button()
        Me.txtProfileName = New System.Windows.Forms.TextBox()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.panPictures = New System.Windows.Forms.GroupBox()
        Me.lblMM8 = New System.Windows.Forms.Label()
        Me.lblMM7 = New System.Windows.Forms.Label()
        Me.lblPicSize = New System.Windows.Forms.Label()
        Me.lblPicDistV = New System.Windows.Forms.Label()
        Me.lblPicDistH = New System.Windows.Forms.Label()
        Me.lblPicMaxSize = New System.Windows.Forms.Label()
        Me.lblPicsV = New System.Windows.Forms.Label()
        Me.lblPicsH = New System.Windows.Forms.Label()
        Me.nudPicsHorizontal = New System.Windows.Forms.NumericUpDown()
        Me.nudPicsVertical = New System.Windows.Forms.NumericUpDown()
        Me.nudMinDistanceX = New System.Windows.Forms.NumericUpDown()
        Me.nudMinDistanceY = New System.Windows.Forms.NumericUpDown()
        Me.panPaperFormat = New System.Windows.Forms.GroupBox()
        Me.lblMM2 = New System.Windows.Forms.Label()
        Me.lblMM1 = New System.Windows.Forms.Label()
        Me.cmbPaperFormat = New System.Windows.Forms.ComboBox()
        Me.lblPaperWidth = New System.Windows.Forms.Label()
        Me.optLandscape = New System.Windows.Forms.RadioButton()
        Me.nudPaperWidth = New System.Windows.Forms.NumericUpDown()
        Me.optPortrait = New System.Windows.Forms.RadioButton()
        Me.nudPaperHeight = New System.Windows.Forms.NumericUpDown()
        Me.lblPaperHeight = New System.Windows.Forms.Label()
        Me.panMargin = New System.Windows.Forms.GroupBox()
        Me.lblMM6 = New System.Windows.Forms.Label()
        Me.lblMM5 = New System.Windows.Forms.Label()
        Me.lblMM4 = New System.Windows.Forms.Label()
        Me.lblMM3 = New System.Windows.Forms.Label()
        Me.lblMarginRight = New System.Windows.Forms.Label()
        Me.nudMarginRight = New System.Windows.Forms.NumericUpDown()
        Me.lblMarginLeft = New System.Windows.Forms.Label()
        Me.nudMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.lblMarginBottom = New System.Windows.Forms.Label()
        Me.nudMarginBottom = New System.Windows.Forms.NumericUpDown()
        Me.lblMarginTop = New System.Windows.Forms.Label()
        Me.nudMarginTop = New System.Windows.Forms.NumericUpDown()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panMain = New System.Windows.Forms.Panel()
        Me.panHelp = New System.Windows.Forms.Panel()
        Me.panBtnBar.SuspendLayout()
        Me.panEdit.SuspendLayout()
        Me.panPictures.SuspendLayout()
        CType(Me.nudPicsHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPicsVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinDistanceX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinDistanceY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panPaperFormat.SuspendLayout()
        CType(Me.nudPaperWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPaperHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMargin.SuspendLayout()
        CType(Me.nudMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panMain.SuspendLayout()
        Me.panHelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProfile.Location = New System.Drawing.Point(9, 15)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProfile.Size = New System.Drawing.Size(14, 15)
        Me.lblProfile.TabIndex = 1
        Me.lblProfile.Text = "X"
        '
        'cmbProfile
        '
        Me.cmbProfile.BackColor = System.Drawing.SystemColors.Window
        Me.cmbProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbProfile.Location = New System.Drawing.Point(120, 7)
        Me.cmbProfile.Name = "cmbProfile"
        Me.cmbProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbProfile.Size = New System.Drawing.Size(429, 23)
        Me.cmbProfile.TabIndex = 2
        '
        'panBtnBar
        '
        Me.panBtnBar.AutoSize = True
        Me.panBtnBar.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panBtnBar.BackColor = System.Drawing.Color.Transparent
        Me.panBtnBar.Controls.Add(Me.btnProfileDel)
        Me.panBtnBar.Controls.Add(Me.btnProfileEdit)
        Me.panBtnBar.Controls.Add(Me.btnProfileAdd)
        Me.panBtnBar.Cursor = System.Windows.Forms.Cursors.Default
        Me.panBtnBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panBtnBar.Location = New System.Drawing.Point(120, 38)
        Me.panBtnBar.Name = "panBtnBar"
        Me.panBtnBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panBtnBar.Size = New System.Drawing.Size(116, 38)
        Me.panBtnBar.TabIndex = 8
        '
        'btnProfileDel
        '
        Me.btnProfileDel.AutoSize = True
        Me.btnProfileDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnProfileDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnProfileDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnProfileDel.Image = Global.App.Icons.Remove
        Me.btnProfileDel.Location = New System.Drawing.Point(81, 3)
        Me.btnProfileDel.Name = "btnProfileDel"
        Me.btnProfileDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnProfileDel.Size = New System.Drawing.Size(32, 32)
        Me.btnProfileDel.TabIndex = 10
        Me.btnProfileDel.UseVisualStyleBackColor = False
        '
        'btnProfileEdit
        '
        Me.btnProfileEdit.AutoSize = True
        Me.btnProfileEdit.BackColor = System.Drawing.SystemColors.Control
        Me.btnProfileEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnProfileEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnProfileEdit.Image = Global.App.Icons.EditMan
        Me.btnProfileEdit.Location = New System.Drawing.Point(41, 3)
        Me.btnProfileEdit.Name = "btnProfileEdit"
        Me.btnProfileEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnProfileEdit.Size = New System.Drawing.Size(32, 32)
        Me.btnProfileEdit.TabIndex = 9
        Me.btnProfileEdit.UseVisualStyleBackColor = False
        '
        'btnProfileAdd
        '
        Me.btnProfileAdd.AutoSize = True
        Me.btnProfileAdd.BackColor = System.Drawing.SystemColors.Control
        Me.btnProfileAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnProfileAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnProfileAdd.Image = Global.App.Icons.Add
        Me.btnProfileAdd.Location = New System.Drawing.Point(0, 3)
        Me.btnProfileAdd.Name = "btnProfileAdd"
        Me.btnProfileAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnProfileAdd.Size = New System.Drawing.Size(32, 32)
        Me.btnProfileAdd.TabIndex = 8
        Me.btnProfileAdd.UseVisualStyleBackColor = False
        '
        'panEdit
        '
        Me.panEdit.Controls.Add(Me.cmdEditCancel)
        Me.panEdit.Controls.Add(Me.cmdEditOK)
        Me.panEdit.Controls.Add(Me.txtProfileName)
        Me.panEdit.Controls.Add(Me.lblProfileName)
        Me.panEdit.Controls.Add(Me.panPictures)
        Me.panEdit.Controls.Add(Me.panPaperFormat)
        Me.panEdit.Controls.Add(Me.panMargin)
        Me.panEdit.Location = New System.Drawing.Point(0, 0)
        Me.panEdit.Name = "panEdit"
        Me.panEdit.Size = New System.Drawing.Size(559, 404)
        Me.panEdit.TabIndex = 12
        Me.panEdit.Visible = False
        '
        'cmdEditCancel
        '
        Me.cmdEditCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditCancel.Image = Global.App.Icons.Cancel_16
        Me.cmdEditCancel.Location = New System.Drawing.Point(52, 363)
        Me.cmdEditCancel.Name = "cmdEditCancel"
        Me.cmdEditCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdEditCancel.TabIndex = 38
        Me.cmdEditCancel.Tag = "Cancel"
        Me.cmdEditCancel.UseVisualStyleBackColor = False
        '
        'cmdEditOK
        '
        Me.cmdEditOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditOK.Image = Global.App.Icons.OK_16
        Me.cmdEditOK.Location = New System.Drawing.Point(12, 363)
        Me.cmdEditOK.Name = "cmdEditOK"
        Me.cmdEditOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditOK.Size = New System.Drawing.Size(32, 32)
        Me.cmdEditOK.TabIndex = 37
        Me.cmdEditOK.Tag = "OK"
        Me.cmdEditOK.UseVisualStyleBackColor = False
        '
        'txtProfileName
        '
        Me.txtProfileName.Location = New System.Drawing.Point(105, 10)
        Me.txtProfileName.Name = "txtProfileName"
        Me.txtProfileName.Size = New System.Drawing.Size(443, 21)
        Me.txtProfileName.TabIndex = 36
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.BackColor = System.Drawing.Color.Transparent
        Me.lblProfileName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProfileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProfileName.Location = New System.Drawing.Point(8, 11)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProfileName.Size = New System.Drawing.Size(14, 15)
        Me.lblProfileName.TabIndex = 35
        Me.lblProfileName.Text = "X"
        '
        'panPictures
        '
        Me.panPictures.Controls.Add(Me.lblMM8)
        Me.panPictures.Controls.Add(Me.lblMM7)
        Me.panPictures.Controls.Add(Me.lblPicSize)
        Me.panPictures.Controls.Add(Me.lblPicDistV)
        Me.panPictures.Controls.Add(Me.lblPicDistH)
        Me.panPictures.Controls.Add(Me.lblPicMaxSize)
        Me.panPictures.Controls.Add(Me.lblPicsV)
        Me.panPictures.Controls.Add(Me.lblPicsH)
        Me.panPictures.Controls.Add(Me.nudPicsHorizontal)
        Me.panPictures.Controls.Add(Me.nudPicsVertical)
        Me.panPictures.Controls.Add(Me.nudMinDistanceX)
        Me.panPictures.Controls.Add(Me.nudMinDistanceY)
        Me.panPictures.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panPictures.Location = New System.Drawing.Point(11, 242)
        Me.panPictures.Name = "panPictures"
        Me.panPictures.Size = New System.Drawing.Size(537, 115)
        Me.panPictures.TabIndex = 34
        Me.panPictures.TabStop = False
        Me.panPictures.Text = "X"
        '
        'lblMM8
        '
        Me.lblMM8.AutoSize = True
        Me.lblMM8.BackColor = System.Drawing.Color.Transparent
        Me.lblMM8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM8.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM8.Location = New System.Drawing.Point(446, 49)
        Me.lblMM8.Name = "lblMM8"
        Me.lblMM8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM8.Size = New System.Drawing.Size(29, 15)
        Me.lblMM8.TabIndex = 38
        Me.lblMM8.Text = "mm"
        '
        'lblMM7
        '
        Me.lblMM7.AutoSize = True
        Me.lblMM7.BackColor = System.Drawing.Color.Transparent
        Me.lblMM7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM7.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM7.Location = New System.Drawing.Point(446, 22)
        Me.lblMM7.Name = "lblMM7"
        Me.lblMM7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM7.Size = New System.Drawing.Size(29, 15)
        Me.lblMM7.TabIndex = 37
        Me.lblMM7.Text = "mm"
        '
        'lblPicSize
        '
        Me.lblPicSize.BackColor = System.Drawing.Color.Transparent
        Me.lblPicSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicSize.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicSize.Location = New System.Drawing.Point(3, 85)
        Me.lblPicSize.Name = "lblPicSize"
        Me.lblPicSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicSize.Size = New System.Drawing.Size(371, 15)
        Me.lblPicSize.TabIndex = 36
        Me.lblPicSize.Text = "X"
        Me.lblPicSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPicDistV
        '
        Me.lblPicDistV.BackColor = System.Drawing.Color.Transparent
        Me.lblPicDistV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicDistV.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicDistV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicDistV.Location = New System.Drawing.Point(213, 47)
        Me.lblPicDistV.Name = "lblPicDistV"
        Me.lblPicDistV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicDistV.Size = New System.Drawing.Size(161, 17)
        Me.lblPicDistV.TabIndex = 35
        Me.lblPicDistV.Text = "X"
        Me.lblPicDistV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPicDistH
        '
        Me.lblPicDistH.BackColor = System.Drawing.Color.Transparent
        Me.lblPicDistH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicDistH.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicDistH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicDistH.Location = New System.Drawing.Point(210, 20)
        Me.lblPicDistH.Name = "lblPicDistH"
        Me.lblPicDistH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicDistH.Size = New System.Drawing.Size(164, 17)
        Me.lblPicDistH.TabIndex = 34
        Me.lblPicDistH.Text = "X"
        Me.lblPicDistH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPicMaxSize
        '
        Me.lblPicMaxSize.BackColor = System.Drawing.SystemColors.Window
        Me.lblPicMaxSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPicMaxSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicMaxSize.Enabled = False
        Me.lblPicMaxSize.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicMaxSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicMaxSize.Location = New System.Drawing.Point(380, 83)
        Me.lblPicMaxSize.Name = "lblPicMaxSize"
        Me.lblPicMaxSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicMaxSize.Size = New System.Drawing.Size(100, 17)
        Me.lblPicMaxSize.TabIndex = 32
        Me.lblPicMaxSize.Text = "X"
        '
        'lblPicsV
        '
        Me.lblPicsV.BackColor = System.Drawing.Color.Transparent
        Me.lblPicsV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicsV.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicsV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicsV.Location = New System.Drawing.Point(3, 49)
        Me.lblPicsV.Name = "lblPicsV"
        Me.lblPicsV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicsV.Size = New System.Drawing.Size(140, 15)
        Me.lblPicsV.TabIndex = 33
        Me.lblPicsV.Text = "X"
        Me.lblPicsV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPicsH
        '
        Me.lblPicsH.BackColor = System.Drawing.Color.Transparent
        Me.lblPicsH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPicsH.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPicsH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPicsH.Location = New System.Drawing.Point(3, 22)
        Me.lblPicsH.Name = "lblPicsH"
        Me.lblPicsH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPicsH.Size = New System.Drawing.Size(140, 15)
        Me.lblPicsH.TabIndex = 32
        Me.lblPicsH.Text = "X"
        Me.lblPicsH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudPicsHorizontal
        '
        Me.nudPicsHorizontal.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPicsHorizontal.Location = New System.Drawing.Point(149, 20)
        Me.nudPicsHorizontal.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudPicsHorizontal.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPicsHorizontal.Name = "nudPicsHorizontal"
        Me.nudPicsHorizontal.Size = New System.Drawing.Size(60, 21)
        Me.nudPicsHorizontal.TabIndex = 28
        Me.nudPicsHorizontal.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nudPicsVertical
        '
        Me.nudPicsVertical.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPicsVertical.Location = New System.Drawing.Point(149, 47)
        Me.nudPicsVertical.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudPicsVertical.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPicsVertical.Name = "nudPicsVertical"
        Me.nudPicsVertical.Size = New System.Drawing.Size(60, 21)
        Me.nudPicsVertical.TabIndex = 29
        Me.nudPicsVertical.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'nudMinDistanceX
        '
        Me.nudMinDistanceX.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMinDistanceX.Location = New System.Drawing.Point(380, 20)
        Me.nudMinDistanceX.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudMinDistanceX.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMinDistanceX.Name = "nudMinDistanceX"
        Me.nudMinDistanceX.Size = New System.Drawing.Size(60, 21)
        Me.nudMinDistanceX.TabIndex = 30
        Me.nudMinDistanceX.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'nudMinDistanceY
        '
        Me.nudMinDistanceY.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMinDistanceY.Location = New System.Drawing.Point(380, 47)
        Me.nudMinDistanceY.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.nudMinDistanceY.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMinDistanceY.Name = "nudMinDistanceY"
        Me.nudMinDistanceY.Size = New System.Drawing.Size(60, 21)
        Me.nudMinDistanceY.TabIndex = 31
        Me.nudMinDistanceY.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'panPaperFormat
        '
        Me.panPaperFormat.Controls.Add(Me.lblMM2)
        Me.panPaperFormat.Controls.Add(Me.lblMM1)
        Me.panPaperFormat.Controls.Add(Me.cmbPaperFormat)
        Me.panPaperFormat.Controls.Add(Me.lblPaperWidth)
        Me.panPaperFormat.Controls.Add(Me.optLandscape)
        Me.panPaperFormat.Controls.Add(Me.nudPaperWidth)
        Me.panPaperFormat.Controls.Add(Me.optPortrait)
        Me.panPaperFormat.Controls.Add(Me.nudPaperHeight)
        Me.panPaperFormat.Controls.Add(Me.lblPaperHeight)
        Me.panPaperFormat.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panPaperFormat.Location = New System.Drawing.Point(11, 37)
        Me.panPaperFormat.Name = "panPaperFormat"
        Me.panPaperFormat.Size = New System.Drawing.Size(537, 113)
        Me.panPaperFormat.TabIndex = 24
        Me.panPaperFormat.TabStop = False
        Me.panPaperFormat.Text = "X"
        '
        'lblMM2
        '
        Me.lblMM2.AutoSize = True
        Me.lblMM2.BackColor = System.Drawing.Color.Transparent
        Me.lblMM2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM2.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM2.Location = New System.Drawing.Point(215, 85)
        Me.lblMM2.Name = "lblMM2"
        Me.lblMM2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM2.Size = New System.Drawing.Size(29, 15)
        Me.lblMM2.TabIndex = 33
        Me.lblMM2.Text = "mm"
        '
        'lblMM1
        '
        Me.lblMM1.AutoSize = True
        Me.lblMM1.BackColor = System.Drawing.Color.Transparent
        Me.lblMM1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM1.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM1.Location = New System.Drawing.Point(215, 58)
        Me.lblMM1.Name = "lblMM1"
        Me.lblMM1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM1.Size = New System.Drawing.Size(29, 15)
        Me.lblMM1.TabIndex = 32
        Me.lblMM1.Text = "mm"
        '
        'cmbPaperFormat
        '
        Me.cmbPaperFormat.BackColor = System.Drawing.SystemColors.Window
        Me.cmbPaperFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbPaperFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaperFormat.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.cmbPaperFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbPaperFormat.Location = New System.Drawing.Point(6, 24)
        Me.cmbPaperFormat.Name = "cmbPaperFormat"
        Me.cmbPaperFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbPaperFormat.Size = New System.Drawing.Size(203, 23)
        Me.cmbPaperFormat.TabIndex = 12
        '
        'lblPaperWidth
        '
        Me.lblPaperWidth.BackColor = System.Drawing.Color.Transparent
        Me.lblPaperWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPaperWidth.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblPaperWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPaperWidth.Location = New System.Drawing.Point(3, 58)
        Me.lblPaperWidth.Name = "lblPaperWidth"
        Me.lblPaperWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPaperWidth.Size = New System.Drawing.Size(140, 15)
        Me.lblPaperWidth.TabIndex = 16
        Me.lblPaperWidth.Text = "X"
        Me.lblPaperWidth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'optLandscape
        '
        Me.optLandscape.AutoSize = True
        Me.optLandscape.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.optLandscape.Location = New System.Drawing.Point(380, 25)
        Me.optLandscape.Name = "optLandscape"
        Me.optLandscape.Size = New System.Drawing.Size(32, 19)
        Me.optLandscape.TabIndex = 20
        Me.optLandscape.TabStop = True
        Me.optLandscape.Text = "X"
        Me.optLandscape.UseVisualStyleBackColor = True
        '
        'nudPaperWidth
        '
        Me.nudPaperWidth.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.nudPaperWidth.Location = New System.Drawing.Point(149, 56)
        Me.nudPaperWidth.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudPaperWidth.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudPaperWidth.Name = "nudPaperWidth"
        Me.nudPaperWidth.Size = New System.Drawing.Size(60, 21)
        Me.nudPaperWidth.TabIndex = 13
        Me.nudPaperWidth.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'optPortrait
        '
        Me.optPortrait.AutoSize = True
        Me.optPortrait.Checked = True
        Me.optPortrait.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.optPortrait.Location = New System.Drawing.Point(246, 25)
        Me.optPortrait.Name = "optPortrait"
        Me.optPortrait.Size = New System.Drawing.Size(32, 19)
        Me.optPortrait.TabIndex = 19
        Me.optPortrait.TabStop = True
        Me.optPortrait.Text = "X"
        Me.optPortrait.UseVisualStyleBackColor = True
        '
        'nudPaperHeight
        '
        Me.nudPaperHeight.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.nudPaperHeight.Location = New System.Drawing.Point(149, 83)
        Me.nudPaperHeight.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
        Me.nudPaperHeight.Minimum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudPaperHeight.Name = "nudPaperHeight"
        Me.nudPaperHeight.Size = New System.Drawing.Size(60, 21)
        Me.nudPaperHeight.TabIndex = 14
        Me.nudPaperHeight.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'lblPaperHeight
        '
        Me.lblPaperHeight.BackColor = System.Drawing.Color.Transparent
        Me.lblPaperHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPaperHeight.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblPaperHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPaperHeight.Location = New System.Drawing.Point(3, 85)
        Me.lblPaperHeight.Name = "lblPaperHeight"
        Me.lblPaperHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPaperHeight.Size = New System.Drawing.Size(140, 15)
        Me.lblPaperHeight.TabIndex = 17
        Me.lblPaperHeight.Text = "X"
        Me.lblPaperHeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panMargin
        '
        Me.panMargin.Controls.Add(Me.lblMM6)
        Me.panMargin.Controls.Add(Me.lblMM5)
        Me.panMargin.Controls.Add(Me.lblMM4)
        Me.panMargin.Controls.Add(Me.lblMM3)
        Me.panMargin.Controls.Add(Me.lblMarginRight)
        Me.panMargin.Controls.Add(Me.nudMarginRight)
        Me.panMargin.Controls.Add(Me.lblMarginLeft)
        Me.panMargin.Controls.Add(Me.nudMarginLeft)
        Me.panMargin.Controls.Add(Me.lblMarginBottom)
        Me.panMargin.Controls.Add(Me.nudMarginBottom)
        Me.panMargin.Controls.Add(Me.lblMarginTop)
        Me.panMargin.Controls.Add(Me.nudMarginTop)
        Me.panMargin.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panMargin.Location = New System.Drawing.Point(11, 156)
        Me.panMargin.Name = "panMargin"
        Me.panMargin.Size = New System.Drawing.Size(537, 80)
        Me.panMargin.TabIndex = 23
        Me.panMargin.TabStop = False
        Me.panMargin.Text = "X"
        '
        'lblMM6
        '
        Me.lblMM6.AutoSize = True
        Me.lblMM6.BackColor = System.Drawing.Color.Transparent
        Me.lblMM6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM6.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM6.Location = New System.Drawing.Point(446, 49)
        Me.lblMM6.Name = "lblMM6"
        Me.lblMM6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM6.Size = New System.Drawing.Size(29, 15)
        Me.lblMM6.TabIndex = 34
        Me.lblMM6.Text = "mm"
        '
        'lblMM5
        '
        Me.lblMM5.AutoSize = True
        Me.lblMM5.BackColor = System.Drawing.Color.Transparent
        Me.lblMM5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM5.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM5.Location = New System.Drawing.Point(215, 49)
        Me.lblMM5.Name = "lblMM5"
        Me.lblMM5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM5.Size = New System.Drawing.Size(29, 15)
        Me.lblMM5.TabIndex = 33
        Me.lblMM5.Text = "mm"
        '
        'lblMM4
        '
        Me.lblMM4.AutoSize = True
        Me.lblMM4.BackColor = System.Drawing.Color.Transparent
        Me.lblMM4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM4.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM4.Location = New System.Drawing.Point(446, 22)
        Me.lblMM4.Name = "lblMM4"
        Me.lblMM4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM4.Size = New System.Drawing.Size(29, 15)
        Me.lblMM4.TabIndex = 32
        Me.lblMM4.Text = "mm"
        '
        'lblMM3
        '
        Me.lblMM3.AutoSize = True
        Me.lblMM3.BackColor = System.Drawing.Color.Transparent
        Me.lblMM3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMM3.Font = New System.Drawing.Font(FONT_USUAL, 9.0!)
        Me.lblMM3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMM3.Location = New System.Drawing.Point(215, 22)
        Me.lblMM3.Name = "lblMM3"
        Me.lblMM3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMM3.Size = New System.Drawing.Size(29, 15)
        Me.lblMM3.TabIndex = 31
        Me.lblMM3.Text = "mm"
        '
        'lblMarginRight
        '
        Me.lblMarginRight.BackColor = System.Drawing.Color.Transparent
        Me.lblMarginRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarginRight.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarginRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMarginRight.Location = New System.Drawing.Point(246, 49)
        Me.lblMarginRight.Name = "lblMarginRight"
        Me.lblMarginRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarginRight.Size = New System.Drawing.Size(128, 15)
        Me.lblMarginRight.TabIndex = 30
        Me.lblMarginRight.Text = "X"
        Me.lblMarginRight.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMarginRight
        '
        Me.nudMarginRight.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMarginRight.Location = New System.Drawing.Point(380, 47)
        Me.nudMarginRight.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudMarginRight.Name = "nudMarginRight"
        Me.nudMarginRight.Size = New System.Drawing.Size(60, 21)
        Me.nudMarginRight.TabIndex = 29
        Me.nudMarginRight.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblMarginLeft
        '
        Me.lblMarginLeft.BackColor = System.Drawing.Color.Transparent
        Me.lblMarginLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarginLeft.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarginLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMarginLeft.Location = New System.Drawing.Point(3, 49)
        Me.lblMarginLeft.Name = "lblMarginLeft"
        Me.lblMarginLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarginLeft.Size = New System.Drawing.Size(140, 15)
        Me.lblMarginLeft.TabIndex = 28
        Me.lblMarginLeft.Text = "X"
        Me.lblMarginLeft.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMarginLeft
        '
        Me.nudMarginLeft.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMarginLeft.Location = New System.Drawing.Point(149, 47)
        Me.nudMarginLeft.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudMarginLeft.Name = "nudMarginLeft"
        Me.nudMarginLeft.Size = New System.Drawing.Size(60, 21)
        Me.nudMarginLeft.TabIndex = 27
        Me.nudMarginLeft.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblMarginBottom
        '
        Me.lblMarginBottom.BackColor = System.Drawing.Color.Transparent
        Me.lblMarginBottom.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarginBottom.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarginBottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMarginBottom.Location = New System.Drawing.Point(246, 22)
        Me.lblMarginBottom.Name = "lblMarginBottom"
        Me.lblMarginBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarginBottom.Size = New System.Drawing.Size(128, 15)
        Me.lblMarginBottom.TabIndex = 26
        Me.lblMarginBottom.Text = "X"
        Me.lblMarginBottom.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMarginBottom
        '
        Me.nudMarginBottom.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMarginBottom.Location = New System.Drawing.Point(380, 20)
        Me.nudMarginBottom.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudMarginBottom.Name = "nudMarginBottom"
        Me.nudMarginBottom.Size = New System.Drawing.Size(60, 21)
        Me.nudMarginBottom.TabIndex = 25
        Me.nudMarginBottom.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblMarginTop
        '
        Me.lblMarginTop.BackColor = System.Drawing.Color.Transparent
        Me.lblMarginTop.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarginTop.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarginTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMarginTop.Location = New System.Drawing.Point(3, 22)
        Me.lblMarginTop.Name = "lblMarginTop"
        Me.lblMarginTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarginTop.Size = New System.Drawing.Size(140, 15)
        Me.lblMarginTop.TabIndex = 24
        Me.lblMarginTop.Text = "X"
        Me.lblMarginTop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudMarginTop
        '
        Me.nudMarginTop.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudMarginTop.Location = New System.Drawing.Point(149, 20)
        Me.nudMarginTop.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudMarginTop.Name = "nudMarginTop"
        Me.nudMarginTop.Size = New System.Drawing.Size(60, 21)
        Me.nudMarginTop.TabIndex = 23
        Me.nudMarginTop.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 92)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(90, 65)
        Me.cmdOK.TabIndex = 35
        Me.cmdOK.Text = "X"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(120, 91)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(90, 65)
        Me.cmdCancel.TabIndex = 36
        Me.cmdCancel.Text = "X"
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
        Me.cmdHelp.Location = New System.Drawing.Point(4, 7)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 37
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'panMain
        '
        Me.panMain.Controls.Add(Me.cmdOK)
        Me.panMain.Controls.Add(Me.cmdCancel)
        Me.panMain.Controls.Add(Me.cmbProfile)
        Me.panMain.Controls.Add(Me.panBtnBar)
        Me.panMain.Controls.Add(Me.lblProfile)
        Me.panMain.Location = New System.Drawing.Point(0, 0)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(559, 170)
        Me.panMain.TabIndex = 38
        '
        'panHelp
        '
        Me.panHelp.Controls.Add(Me.cmdHelp)
        Me.panHelp.Location = New System.Drawing.Point(565, 0)
        Me.panHelp.Name = "panHelp"
        Me.panHelp.Size = New System.Drawing.Size(63, 99)
        Me.panHelp.TabIndex = 39
        '
        'frmPictureIndex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(627, 405)
        Me.Controls.Add(Me.panHelp)
        Me.Controls.Add(Me.panMain)
        Me.Controls.Add(Me.panEdit)
        Me.Font = New System.Drawing.Font(FONT_USUAL, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPictureIndex"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPictureIndex"
        Me.panBtnBar.ResumeLayout(False)
        Me.panBtnBar.PerformLayout()
        Me.panEdit.ResumeLayout(False)
        Me.panEdit.PerformLayout()
        Me.panPictures.ResumeLayout(False)
        Me.panPictures.PerformLayout()
        CType(Me.nudPicsHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPicsVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinDistanceX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinDistanceY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panPaperFormat.ResumeLayout(False)
        Me.panPaperFormat.PerformLayout()
        CType(Me.nudPaperWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPaperHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMargin.ResumeLayout(False)
        Me.panMargin.PerformLayout()
        CType(Me.nudMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panMain.ResumeLayout(False)
        Me.panMain.PerformLayout()
        Me.panHelp.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents lblProfile As System.Windows.Forms.Label
    Public WithEvents cmbProfile As System.Windows.Forms.ComboBox
    Public WithEvents panBtnBar As System.Windows.Forms.Panel
    Public WithEvents btnProfileDel As System.Windows.Forms.Button
    Public WithEvents btnProfileEdit As System.Windows.Forms.Button
    Public WithEvents btnProfileAdd As System.Windows.Forms.Button
    Public WithEvents panEdit As System.Windows.Forms.Panel
    Public WithEvents nudPaperHeight As System.Windows.Forms.NumericUpDown
    Public WithEvents nudPaperWidth As System.Windows.Forms.NumericUpDown
    Public WithEvents cmbPaperFormat As System.Windows.Forms.ComboBox
    Public WithEvents lblPaperWidth As System.Windows.Forms.Label
    Public WithEvents lblPaperHeight As System.Windows.Forms.Label
    Public WithEvents optLandscape As System.Windows.Forms.RadioButton
    Public WithEvents optPortrait As System.Windows.Forms.RadioButton
    Public WithEvents panMargin As System.Windows.Forms.GroupBox
    Public WithEvents lblMarginTop As System.Windows.Forms.Label
    Public WithEvents nudMarginTop As System.Windows.Forms.NumericUpDown
    Public WithEvents lblMarginBottom As System.Windows.Forms.Label
    Public WithEvents nudMarginBottom As System.Windows.Forms.NumericUpDown
    Public WithEvents lblMarginRight As System.Windows.Forms.Label
    Public WithEvents nudMarginRight As System.Windows.Forms.NumericUpDown
    Public WithEvents lblMarginLeft As System.Windows.Forms.Label
    Public WithEvents nudMarginLeft As System.Windows.Forms.NumericUpDown
    Public WithEvents panPaperFormat As System.Windows.Forms.GroupBox
    Public WithEvents nudPicsVertical As System.Windows.Forms.NumericUpDown
    Public WithEvents nudPicsHorizontal As System.Windows.Forms.NumericUpDown
    Public WithEvents nudMinDistanceX As System.Windows.Forms.NumericUpDown
    Public WithEvents nudMinDistanceY As System.Windows.Forms.NumericUpDown
    Public WithEvents lblPicMaxSize As System.Windows.Forms.Label
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents panPictures As System.Windows.Forms.GroupBox
    Public WithEvents lblPicsV As System.Windows.Forms.Label
    Public WithEvents lblPicsH As System.Windows.Forms.Label
    Public WithEvents lblPicDistH As System.Windows.Forms.Label
    Public WithEvents lblPicDistV As System.Windows.Forms.Label
    Public WithEvents lblPicSize As System.Windows.Forms.Label
    Public WithEvents panMain As System.Windows.Forms.Panel
    Public WithEvents lblProfileName As System.Windows.Forms.Label
    Public WithEvents txtProfileName As System.Windows.Forms.TextBox
    Public WithEvents cmdEditCancel As System.Windows.Forms.Button
    Public WithEvents cmdEditOK As System.Windows.Forms.Button
    Public WithEvents panHelp As System.Windows.Forms.Panel
    Public WithEvents lblMM8 As System.Windows.Forms.Label
    Public WithEvents lblMM7 As System.Windows.Forms.Label
    Public WithEvents lblMM2 As System.Windows.Forms.Label
    Public WithEvents lblMM1 As System.Windows.Forms.Label
    Public WithEvents lblMM6 As System.Windows.Forms.Label
    Public WithEvents lblMM5 As System.Windows.Forms.Label
    Public WithEvents lblMM4 As System.Windows.Forms.Label
    Public WithEvents lblMM3 As System.Windows.Forms.Label
End Class
