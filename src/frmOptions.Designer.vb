<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
#Region "Windows-Form-Designer"
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Public WithEvents imgLstFlags As System.Windows.Forms.ImageList
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents dlgColor As System.Windows.Forms.ColorDialog
    Public WithEvents tabDialogs As System.Windows.Forms.TabPage
    Public WithEvents lblColorTest As System.Windows.Forms.Label
    Public WithEvents picColor_0 As System.Windows.Forms.PictureBox
    Public WithEvents cmdSelColor_0 As System.Windows.Forms.Button
    Public WithEvents picColor_1 As System.Windows.Forms.PictureBox
    Public WithEvents cmdSelColor_1 As System.Windows.Forms.Button
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents lblBackColor As System.Windows.Forms.Label
    Public WithEvents lblForeColor As System.Windows.Forms.Label
    Public WithEvents tabSecQuest As System.Windows.Forms.TabPage
    Public WithEvents lstSecQuest As System.Windows.Forms.CheckedListBox
    Public WithEvents lblMsg1 As System.Windows.Forms.Label
    Public WithEvents lblAttention As System.Windows.Forms.Label
    Public WithEvents tabGeneral As System.Windows.Forms.TabPage
    Public WithEvents cmbLngSel As System.Windows.Forms.ComboBox
    Public WithEvents picLng As System.Windows.Forms.PictureBox
    Public WithEvents chkExperts As System.Windows.Forms.CheckBox
    Public WithEvents chkProtocolRen As System.Windows.Forms.CheckBox
    Public WithEvents chkSaveSettings As System.Windows.Forms.CheckBox
    Public WithEvents lblLng As System.Windows.Forms.Label
    Public WithEvents tabMain As System.Windows.Forms.TabControl
    Public WithEvents tabOpen As System.Windows.Forms.TabPage
    Public WithEvents chkShowHidden As System.Windows.Forms.CheckBox
    Public WithEvents chkLoadEXIF As System.Windows.Forms.CheckBox
    Public WithEvents chkCheckExistence As System.Windows.Forms.CheckBox
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents lblFont As System.Windows.Forms.Label
    Public WithEvents dlgFont As System.Windows.Forms.FontDialog
    Public WithEvents lblFontSelected As System.Windows.Forms.Label
    Public WithEvents cmdSelFont As System.Windows.Forms.Button
    Public WithEvents cmdOpenPathSettings As System.Windows.Forms.Button
    Public WithEvents chkAutoComplete As System.Windows.Forms.CheckBox
    Public WithEvents optStandard As System.Windows.Forms.RadioButton
    Public WithEvents optPower As System.Windows.Forms.RadioButton
    'ACHTUNG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.imgLstFlags = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.tabDialogs = New System.Windows.Forms.TabPage()
        Me.cmdSelFont = New System.Windows.Forms.Button()
        Me.lblFontSelected = New System.Windows.Forms.Label()
        Me.lblFont = New System.Windows.Forms.Label()
        Me.lblColorTest = New System.Windows.Forms.Label()
        Me.picColor_0 = New System.Windows.Forms.PictureBox()
        Me.cmdSelColor_0 = New System.Windows.Forms.Button()
        Me.picColor_1 = New System.Windows.Forms.PictureBox()
        Me.cmdSelColor_1 = New System.Windows.Forms.Button()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.lblBackColor = New System.Windows.Forms.Label()
        Me.lblForeColor = New System.Windows.Forms.Label()
        Me.tabSecQuest = New System.Windows.Forms.TabPage()
        Me.lstSecQuest = New System.Windows.Forms.CheckedListBox()
        Me.lblMsg1 = New System.Windows.Forms.Label()
        Me.lblAttention = New System.Windows.Forms.Label()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.chkAutoComplete = New System.Windows.Forms.CheckBox()
        Me.cmdOpenPathSettings = New System.Windows.Forms.Button()
        Me.cmbLngSel = New System.Windows.Forms.ComboBox()
        Me.picLng = New System.Windows.Forms.PictureBox()
        Me.chkExperts = New System.Windows.Forms.CheckBox()
        Me.chkProtocolRen = New System.Windows.Forms.CheckBox()
        Me.chkSaveSettings = New System.Windows.Forms.CheckBox()
        Me.lblLng = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabOpen = New System.Windows.Forms.TabPage()
        Me.optPower = New System.Windows.Forms.RadioButton()
        Me.optStandard = New System.Windows.Forms.RadioButton()
        Me.chkCheckExistence = New System.Windows.Forms.CheckBox()
        Me.chkLoadEXIF = New System.Windows.Forms.CheckBox()
        Me.chkShowHidden = New System.Windows.Forms.CheckBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.dlgFont = New System.Windows.Forms.FontDialog()
        Me.tabDialogs.SuspendLayout()
        CType(Me.picColor_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColor_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSecQuest.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        CType(Me.picLng, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMain.SuspendLayout()
        Me.tabOpen.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgLstFlags
        '
        Me.imgLstFlags.ImageStream = CType(resources.GetObject("imgLstFlags.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLstFlags.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.imgLstFlags.Images.SetKeyName(0, "")
        Me.imgLstFlags.Images.SetKeyName(1, "")
        Me.imgLstFlags.Images.SetKeyName(2, "")
        Me.imgLstFlags.Images.SetKeyName(3, "")
        Me.imgLstFlags.Images.SetKeyName(4, "")
        Me.imgLstFlags.Images.SetKeyName(5, "")
        Me.imgLstFlags.Images.SetKeyName(6, "")
        Me.imgLstFlags.Images.SetKeyName(7, "")
        Me.imgLstFlags.Images.SetKeyName(8, "")
        Me.imgLstFlags.Images.SetKeyName(9, "")
        Me.imgLstFlags.Images.SetKeyName(10, "")
        Me.imgLstFlags.Images.SetKeyName(11, "")
        Me.imgLstFlags.Images.SetKeyName(12, "")
        Me.imgLstFlags.Images.SetKeyName(13, "")
        Me.imgLstFlags.Images.SetKeyName(14, "")
        Me.imgLstFlags.Images.SetKeyName(15, "")
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(9, 245)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(80, 53)
        Me.cmdOK.TabIndex = 18
        Me.cmdOK.Text = "xxx"
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(100, 245)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(80, 53)
        Me.cmdCancel.TabIndex = 19
        Me.cmdCancel.Text = "xxx"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'tabDialogs
        '
        Me.tabDialogs.Controls.Add(Me.cmdSelFont)
        Me.tabDialogs.Controls.Add(Me.lblFontSelected)
        Me.tabDialogs.Controls.Add(Me.lblFont)
        Me.tabDialogs.Controls.Add(Me.lblColorTest)
        Me.tabDialogs.Controls.Add(Me.picColor_0)
        Me.tabDialogs.Controls.Add(Me.cmdSelColor_0)
        Me.tabDialogs.Controls.Add(Me.picColor_1)
        Me.tabDialogs.Controls.Add(Me.cmdSelColor_1)
        Me.tabDialogs.Controls.Add(Me.cmdReset)
        Me.tabDialogs.Controls.Add(Me.lblBackColor)
        Me.tabDialogs.Controls.Add(Me.lblForeColor)
        Me.tabDialogs.Location = New System.Drawing.Point(4, 24)
        Me.tabDialogs.Margin = New System.Windows.Forms.Padding(2)
        Me.tabDialogs.Name = "tabDialogs"
        Me.tabDialogs.Size = New System.Drawing.Size(325, 197)
        Me.tabDialogs.TabIndex = 4
        Me.tabDialogs.Text = "xxx"
        Me.tabDialogs.UseVisualStyleBackColor = True
        '
        'cmdSelFont
        '
        Me.cmdSelFont.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelFont.Font = New System.Drawing.Font("Wingdings", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdSelFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelFont.Location = New System.Drawing.Point(278, 16)
        Me.cmdSelFont.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSelFont.Name = "cmdSelFont"
        Me.cmdSelFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelFont.Size = New System.Drawing.Size(13, 17)
        Me.cmdSelFont.TabIndex = 50
        Me.cmdSelFont.Text = ""
        Me.cmdSelFont.UseVisualStyleBackColor = False
        '
        'lblFontSelected
        '
        Me.lblFontSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblFontSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFontSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFontSelected.Location = New System.Drawing.Point(124, 16)
        Me.lblFontSelected.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFontSelected.Name = "lblFontSelected"
        Me.lblFontSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontSelected.Size = New System.Drawing.Size(149, 16)
        Me.lblFontSelected.TabIndex = 1
        Me.lblFontSelected.Text = "xxx"
        '
        'lblFont
        '
        Me.lblFont.AutoSize = True
        Me.lblFont.BackColor = System.Drawing.Color.Transparent
        Me.lblFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFont.Location = New System.Drawing.Point(9, 16)
        Me.lblFont.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFont.Size = New System.Drawing.Size(14, 15)
        Me.lblFont.TabIndex = 0
        Me.lblFont.Text = "xxx"
        '
        'lblColorTest
        '
        Me.lblColorTest.BackColor = System.Drawing.Color.Transparent
        Me.lblColorTest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColorTest.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblColorTest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColorTest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorTest.Location = New System.Drawing.Point(11, 93)
        Me.lblColorTest.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblColorTest.Name = "lblColorTest"
        Me.lblColorTest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblColorTest.Size = New System.Drawing.Size(279, 44)
        Me.lblColorTest.TabIndex = 6
        Me.lblColorTest.Text = "xxx"
        Me.lblColorTest.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picColor_0
        '
        Me.picColor_0.BackColor = System.Drawing.SystemColors.Control
        Me.picColor_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picColor_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.picColor_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picColor_0.Location = New System.Drawing.Point(124, 41)
        Me.picColor_0.Margin = New System.Windows.Forms.Padding(2)
        Me.picColor_0.Name = "picColor_0"
        Me.picColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picColor_0.Size = New System.Drawing.Size(39, 18)
        Me.picColor_0.TabIndex = 47
        Me.picColor_0.TabStop = False
        '
        'cmdSelColor_0
        '
        Me.cmdSelColor_0.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelColor_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelColor_0.Font = New System.Drawing.Font("Wingdings", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdSelColor_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelColor_0.Location = New System.Drawing.Point(164, 41)
        Me.cmdSelColor_0.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSelColor_0.Name = "cmdSelColor_0"
        Me.cmdSelColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelColor_0.Size = New System.Drawing.Size(13, 17)
        Me.cmdSelColor_0.TabIndex = 3
        Me.cmdSelColor_0.Text = ""
        Me.cmdSelColor_0.UseVisualStyleBackColor = False
        '
        'picColor_1
        '
        Me.picColor_1.BackColor = System.Drawing.SystemColors.Control
        Me.picColor_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picColor_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picColor_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picColor_1.Location = New System.Drawing.Point(124, 63)
        Me.picColor_1.Margin = New System.Windows.Forms.Padding(2)
        Me.picColor_1.Name = "picColor_1"
        Me.picColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picColor_1.Size = New System.Drawing.Size(39, 18)
        Me.picColor_1.TabIndex = 45
        Me.picColor_1.TabStop = False
        '
        'cmdSelColor_1
        '
        Me.cmdSelColor_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelColor_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelColor_1.Font = New System.Drawing.Font("Wingdings", 8.4!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.cmdSelColor_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelColor_1.Location = New System.Drawing.Point(164, 63)
        Me.cmdSelColor_1.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSelColor_1.Name = "cmdSelColor_1"
        Me.cmdSelColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelColor_1.Size = New System.Drawing.Size(13, 17)
        Me.cmdSelColor_1.TabIndex = 5
        Me.cmdSelColor_1.Text = ""
        Me.cmdSelColor_1.UseVisualStyleBackColor = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(11, 146)
        Me.cmdReset.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(113, 21)
        Me.cmdReset.TabIndex = 7
        Me.cmdReset.Text = "xxx"
        Me.cmdReset.UseVisualStyleBackColor = False
        '
        'lblBackColor
        '
        Me.lblBackColor.AutoSize = True
        Me.lblBackColor.BackColor = System.Drawing.Color.Transparent
        Me.lblBackColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBackColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBackColor.Location = New System.Drawing.Point(9, 41)
        Me.lblBackColor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblBackColor.Name = "lblBackColor"
        Me.lblBackColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBackColor.Size = New System.Drawing.Size(14, 15)
        Me.lblBackColor.TabIndex = 2
        Me.lblBackColor.Text = "xxx"
        '
        'lblForeColor
        '
        Me.lblForeColor.AutoSize = True
        Me.lblForeColor.BackColor = System.Drawing.Color.Transparent
        Me.lblForeColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblForeColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblForeColor.Location = New System.Drawing.Point(9, 63)
        Me.lblForeColor.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblForeColor.Name = "lblForeColor"
        Me.lblForeColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblForeColor.Size = New System.Drawing.Size(14, 15)
        Me.lblForeColor.TabIndex = 4
        Me.lblForeColor.Text = "xxx"
        '
        'tabSecQuest
        '
        Me.tabSecQuest.Controls.Add(Me.lstSecQuest)
        Me.tabSecQuest.Controls.Add(Me.lblMsg1)
        Me.tabSecQuest.Controls.Add(Me.lblAttention)
        Me.tabSecQuest.Location = New System.Drawing.Point(4, 24)
        Me.tabSecQuest.Margin = New System.Windows.Forms.Padding(2)
        Me.tabSecQuest.Name = "tabSecQuest"
        Me.tabSecQuest.Padding = New System.Windows.Forms.Padding(2)
        Me.tabSecQuest.Size = New System.Drawing.Size(325, 197)
        Me.tabSecQuest.TabIndex = 1
        Me.tabSecQuest.Text = "xxx"
        Me.tabSecQuest.UseVisualStyleBackColor = True
        '
        'lstSecQuest
        '
        Me.lstSecQuest.BackColor = System.Drawing.SystemColors.Window
        Me.lstSecQuest.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSecQuest.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSecQuest.Location = New System.Drawing.Point(9, 16)
        Me.lstSecQuest.Margin = New System.Windows.Forms.Padding(2)
        Me.lstSecQuest.Name = "lstSecQuest"
        Me.lstSecQuest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSecQuest.Size = New System.Drawing.Size(245, 68)
        Me.lstSecQuest.TabIndex = 6
        '
        'lblMsg1
        '
        Me.lblMsg1.BackColor = System.Drawing.SystemColors.Control
        Me.lblMsg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMsg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMsg1.Location = New System.Drawing.Point(9, 118)
        Me.lblMsg1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMsg1.Name = "lblMsg1"
        Me.lblMsg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMsg1.Size = New System.Drawing.Size(242, 58)
        Me.lblMsg1.TabIndex = 8
        Me.lblMsg1.Text = "xxx"
        '
        'lblAttention
        '
        Me.lblAttention.AutoSize = True
        Me.lblAttention.BackColor = System.Drawing.SystemColors.Control
        Me.lblAttention.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAttention.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttention.ForeColor = System.Drawing.Color.Red
        Me.lblAttention.Location = New System.Drawing.Point(9, 102)
        Me.lblAttention.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAttention.Name = "lblAttention"
        Me.lblAttention.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAttention.Size = New System.Drawing.Size(14, 15)
        Me.lblAttention.TabIndex = 7
        Me.lblAttention.Tag = "msgRestartNecessary"
        Me.lblAttention.Text = "xxx"
        '
        'tabGeneral
        '
        Me.tabGeneral.BackColor = System.Drawing.Color.Transparent
        Me.tabGeneral.Controls.Add(Me.chkAutoComplete)
        Me.tabGeneral.Controls.Add(Me.cmdOpenPathSettings)
        Me.tabGeneral.Controls.Add(Me.cmbLngSel)
        Me.tabGeneral.Controls.Add(Me.picLng)
        Me.tabGeneral.Controls.Add(Me.chkExperts)
        Me.tabGeneral.Controls.Add(Me.chkProtocolRen)
        Me.tabGeneral.Controls.Add(Me.chkSaveSettings)
        Me.tabGeneral.Controls.Add(Me.lblLng)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 24)
        Me.tabGeneral.Margin = New System.Windows.Forms.Padding(2)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(2)
        Me.tabGeneral.Size = New System.Drawing.Size(325, 197)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "xxx"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'chkAutoComplete
        '
        Me.chkAutoComplete.AutoSize = True
        Me.chkAutoComplete.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoComplete.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAutoComplete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutoComplete.Location = New System.Drawing.Point(9, 105)
        Me.chkAutoComplete.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAutoComplete.Name = "chkAutoComplete"
        Me.chkAutoComplete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAutoComplete.Size = New System.Drawing.Size(33, 19)
        Me.chkAutoComplete.TabIndex = 13
        Me.chkAutoComplete.Tag = ""
        Me.chkAutoComplete.Text = "xxx"
        Me.chkAutoComplete.UseVisualStyleBackColor = False
        '
        'cmdOpenPathSettings
        '
        Me.cmdOpenPathSettings.Location = New System.Drawing.Point(9, 162)
        Me.cmdOpenPathSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdOpenPathSettings.Name = "cmdOpenPathSettings"
        Me.cmdOpenPathSettings.Size = New System.Drawing.Size(304, 26)
        Me.cmdOpenPathSettings.TabIndex = 12
        Me.cmdOpenPathSettings.Tag = "cmdOpenPathSettings"
        Me.cmdOpenPathSettings.Text = "xxx"
        Me.cmdOpenPathSettings.UseVisualStyleBackColor = True
        '
        'cmbLngSel
        '
        Me.cmbLngSel.BackColor = System.Drawing.SystemColors.Window
        Me.cmbLngSel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbLngSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLngSel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbLngSel.Location = New System.Drawing.Point(92, 13)
        Me.cmbLngSel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbLngSel.Name = "cmbLngSel"
        Me.cmbLngSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbLngSel.Size = New System.Drawing.Size(130, 23)
        Me.cmbLngSel.TabIndex = 2
        '
        'picLng
        '
        Me.picLng.BackColor = System.Drawing.SystemColors.Control
        Me.picLng.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picLng.Location = New System.Drawing.Point(226, 15)
        Me.picLng.Margin = New System.Windows.Forms.Padding(2)
        Me.picLng.Name = "picLng"
        Me.picLng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picLng.Size = New System.Drawing.Size(22, 22)
        Me.picLng.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLng.TabIndex = 11
        Me.picLng.TabStop = False
        '
        'chkExperts
        '
        Me.chkExperts.AutoSize = True
        Me.chkExperts.BackColor = System.Drawing.Color.Transparent
        Me.chkExperts.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExperts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExperts.Location = New System.Drawing.Point(9, 49)
        Me.chkExperts.Margin = New System.Windows.Forms.Padding(2)
        Me.chkExperts.Name = "chkExperts"
        Me.chkExperts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExperts.Size = New System.Drawing.Size(33, 19)
        Me.chkExperts.TabIndex = 3
        Me.chkExperts.Text = "xxx"
        Me.chkExperts.UseVisualStyleBackColor = False
        '
        'chkProtocolRen
        '
        Me.chkProtocolRen.AutoSize = True
        Me.chkProtocolRen.BackColor = System.Drawing.Color.Transparent
        Me.chkProtocolRen.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProtocolRen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkProtocolRen.Location = New System.Drawing.Point(9, 133)
        Me.chkProtocolRen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkProtocolRen.Name = "chkProtocolRen"
        Me.chkProtocolRen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProtocolRen.Size = New System.Drawing.Size(33, 19)
        Me.chkProtocolRen.TabIndex = 5
        Me.chkProtocolRen.Tag = ""
        Me.chkProtocolRen.Text = "xxx"
        Me.chkProtocolRen.UseVisualStyleBackColor = False
        '
        'chkSaveSettings
        '
        Me.chkSaveSettings.AutoSize = True
        Me.chkSaveSettings.BackColor = System.Drawing.Color.Transparent
        Me.chkSaveSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSaveSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSaveSettings.Location = New System.Drawing.Point(9, 77)
        Me.chkSaveSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSaveSettings.Name = "chkSaveSettings"
        Me.chkSaveSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSaveSettings.Size = New System.Drawing.Size(33, 19)
        Me.chkSaveSettings.TabIndex = 4
        Me.chkSaveSettings.Tag = "chkSaveSettings"
        Me.chkSaveSettings.Text = "xxx"
        Me.chkSaveSettings.UseVisualStyleBackColor = False
        '
        'lblLng
        '
        Me.lblLng.AutoSize = True
        Me.lblLng.BackColor = System.Drawing.Color.Transparent
        Me.lblLng.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLng.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLng.Location = New System.Drawing.Point(9, 16)
        Me.lblLng.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLng.Name = "lblLng"
        Me.lblLng.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLng.Size = New System.Drawing.Size(56, 15)
        Me.lblLng.TabIndex = 1
        Me.lblLng.Tag = "lblLng"
        Me.lblLng.Text = "Language:"
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabGeneral)
        Me.tabMain.Controls.Add(Me.tabOpen)
        Me.tabMain.Controls.Add(Me.tabDialogs)
        Me.tabMain.Controls.Add(Me.tabSecQuest)
        Me.tabMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMain.Location = New System.Drawing.Point(9, 10)
        Me.tabMain.Margin = New System.Windows.Forms.Padding(2)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(333, 225)
        Me.tabMain.TabIndex = 0
        '
        'tabOpen
        '
        Me.tabOpen.Controls.Add(Me.optPower)
        Me.tabOpen.Controls.Add(Me.optStandard)
        Me.tabOpen.Controls.Add(Me.chkCheckExistence)
        Me.tabOpen.Controls.Add(Me.chkLoadEXIF)
        Me.tabOpen.Controls.Add(Me.chkShowHidden)
        Me.tabOpen.Location = New System.Drawing.Point(4, 24)
        Me.tabOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.tabOpen.Name = "tabOpen"
        Me.tabOpen.Size = New System.Drawing.Size(325, 197)
        Me.tabOpen.TabIndex = 3
        Me.tabOpen.Text = "xxx"
        Me.tabOpen.UseVisualStyleBackColor = True
        '
        'optPower
        '
        Me.optPower.AutoSize = True
        Me.optPower.Location = New System.Drawing.Point(9, 40)
        Me.optPower.Name = "optPower"
        Me.optPower.Size = New System.Drawing.Size(32, 19)
        Me.optPower.TabIndex = 13
        Me.optPower.TabStop = True
        Me.optPower.Text = "xxx"
        Me.optPower.UseVisualStyleBackColor = True
        '
        'optStandard
        '
        Me.optStandard.AutoSize = True
        Me.optStandard.Checked = True
        Me.optStandard.Location = New System.Drawing.Point(9, 12)
        Me.optStandard.Name = "optStandard"
        Me.optStandard.Size = New System.Drawing.Size(32, 19)
        Me.optStandard.TabIndex = 12
        Me.optStandard.TabStop = True
        Me.optStandard.Text = "xxx"
        Me.optStandard.UseVisualStyleBackColor = True
        '
        'chkCheckExistence
        '
        Me.chkCheckExistence.AutoSize = True
        Me.chkCheckExistence.BackColor = System.Drawing.Color.Transparent
        Me.chkCheckExistence.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheckExistence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheckExistence.Location = New System.Drawing.Point(9, 147)
        Me.chkCheckExistence.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCheckExistence.Name = "chkCheckExistence"
        Me.chkCheckExistence.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheckExistence.Size = New System.Drawing.Size(33, 19)
        Me.chkCheckExistence.TabIndex = 11
        Me.chkCheckExistence.Text = "xxx"
        Me.chkCheckExistence.UseVisualStyleBackColor = False
        '
        'chkLoadEXIF
        '
        Me.chkLoadEXIF.AutoSize = True
        Me.chkLoadEXIF.BackColor = System.Drawing.Color.Transparent
        Me.chkLoadEXIF.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLoadEXIF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLoadEXIF.Location = New System.Drawing.Point(9, 119)
        Me.chkLoadEXIF.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLoadEXIF.Name = "chkLoadEXIF"
        Me.chkLoadEXIF.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoadEXIF.Size = New System.Drawing.Size(33, 19)
        Me.chkLoadEXIF.TabIndex = 10
        Me.chkLoadEXIF.Text = "xxx"
        Me.chkLoadEXIF.UseVisualStyleBackColor = False
        '
        'chkShowHidden
        '
        Me.chkShowHidden.AutoSize = True
        Me.chkShowHidden.BackColor = System.Drawing.Color.Transparent
        Me.chkShowHidden.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkShowHidden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowHidden.Location = New System.Drawing.Point(9, 91)
        Me.chkShowHidden.Margin = New System.Windows.Forms.Padding(2)
        Me.chkShowHidden.Name = "chkShowHidden"
        Me.chkShowHidden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkShowHidden.Size = New System.Drawing.Size(33, 19)
        Me.chkShowHidden.TabIndex = 9
        Me.chkShowHidden.Text = "xxx"
        Me.chkShowHidden.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(354, 10)
        Me.cmdHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 20
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'dlgFont
        '
        Me.dlgFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dlgFont.ShowEffects = False
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(411, 307)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tabMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmOptions"
        Me.tabDialogs.ResumeLayout(False)
        Me.tabDialogs.PerformLayout()
        CType(Me.picColor_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColor_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSecQuest.ResumeLayout(False)
        Me.tabSecQuest.PerformLayout()
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        CType(Me.picLng, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMain.ResumeLayout(False)
        Me.tabOpen.ResumeLayout(False)
        Me.tabOpen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
