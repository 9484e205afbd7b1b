Partial Public NotInheritable Class frmID3Data
    Inherits System.Windows.Forms.Form

#Region "Vom Windows Form Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.fraCurrentFile = New System.Windows.Forms.GroupBox()
        Me.cmdFileNext = New System.Windows.Forms.Button()
        Me.cmdFileBack = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.panButtons = New System.Windows.Forms.Panel()
        Me.cmdSettings = New System.Windows.Forms.Button()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdUpdate = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me._components)
        Me.fraID3v2 = New System.Windows.Forms.GroupBox()
        Me.cmdSelectEntry_17 = New System.Windows.Forms.Button()
        Me.mnuContextButtons = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuKeep = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrich1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNamePart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuID3Data = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStrich2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCapitalization = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdSelectEntry_16 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_15 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_14 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_13 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_12 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_11 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_10 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_9 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_8 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_7 = New System.Windows.Forms.Button()
        Me.txtCopyright_2 = New System.Windows.Forms.TextBox()
        Me.txtOrgAlbum_2 = New System.Windows.Forms.TextBox()
        Me.txtOrgArtist_2 = New System.Windows.Forms.TextBox()
        Me.txtLyricist_2 = New System.Windows.Forms.TextBox()
        Me.txtComposer_2 = New System.Windows.Forms.TextBox()
        Me.chkID3v2 = New System.Windows.Forms.CheckBox()
        Me.txtTrack_2 = New System.Windows.Forms.TextBox()
        Me.txtArtist_2 = New System.Windows.Forms.TextBox()
        Me.txtSongTitle_2 = New System.Windows.Forms.TextBox()
        Me.txtAlbum_2 = New System.Windows.Forms.TextBox()
        Me.txtComment_2 = New System.Windows.Forms.TextBox()
        Me.txtYear_2 = New System.Windows.Forms.TextBox()
        Me.cmbGenre_2 = New System.Windows.Forms.ComboBox()
        Me.lblCopyright1 = New System.Windows.Forms.Label()
        Me.lblCopyright_2 = New System.Windows.Forms.Label()
        Me.lblOrgAlbum_2 = New System.Windows.Forms.Label()
        Me.lblOrgArtist_2 = New System.Windows.Forms.Label()
        Me.lblLyricist_2 = New System.Windows.Forms.Label()
        Me.lblComposer_2 = New System.Windows.Forms.Label()
        Me.lblComment_2 = New System.Windows.Forms.Label()
        Me.lblGenre_2 = New System.Windows.Forms.Label()
        Me.lblYear_2 = New System.Windows.Forms.Label()
        Me.lblTrack_2 = New System.Windows.Forms.Label()
        Me.lblArtist_2 = New System.Windows.Forms.Label()
        Me.lblSongTitle_2 = New System.Windows.Forms.Label()
        Me.lblAlbum_2 = New System.Windows.Forms.Label()
        Me.fraID3v1 = New System.Windows.Forms.GroupBox()
        Me.cmdSelectEntry_6 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_5 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_4 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_3 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_2 = New System.Windows.Forms.Button()
        Me.cmdSelectEntry_1 = New System.Windows.Forms.Button()
        Me.cmbGenre_1 = New System.Windows.Forms.ComboBox()
        Me.txtYear_1 = New System.Windows.Forms.TextBox()
        Me.txtComment_1 = New System.Windows.Forms.TextBox()
        Me.txtAlbum_1 = New System.Windows.Forms.TextBox()
        Me.txtSongTitle_1 = New System.Windows.Forms.TextBox()
        Me.txtArtist_1 = New System.Windows.Forms.TextBox()
        Me.txtTrack_1 = New System.Windows.Forms.TextBox()
        Me.chkID3v1 = New System.Windows.Forms.CheckBox()
        Me.lblComment_1 = New System.Windows.Forms.Label()
        Me.lblGenre_1 = New System.Windows.Forms.Label()
        Me.lblYear_1 = New System.Windows.Forms.Label()
        Me.lblAlbum_1 = New System.Windows.Forms.Label()
        Me.lblSongTitle_1 = New System.Windows.Forms.Label()
        Me.lblArtist_1 = New System.Windows.Forms.Label()
        Me.lblTrack_1 = New System.Windows.Forms.Label()
        Me.cmdSelectEntry_0 = New System.Windows.Forms.Button()
        Me.fraAdditionalInfo = New System.Windows.Forms.GroupBox()
        Me.lstAI = New System.Windows.Forms.ListView()
        Me.lstAI_Category = New System.Windows.Forms.ColumnHeader()
        Me.lstAI_Value = New System.Windows.Forms.ColumnHeader()
        Me.cmdCopyData_2 = New System.Windows.Forms.Button()
        Me.cmdCopyData_1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.panMain = New System.Windows.Forms.Panel()
        Me.optPrompt_2 = New System.Windows.Forms.RadioButton()
        Me.optPrompt_1 = New System.Windows.Forms.RadioButton()
        Me.fraCurrentFile.SuspendLayout()
        Me.panButtons.SuspendLayout()
        Me.fraID3v2.SuspendLayout()
        Me.mnuContextButtons.SuspendLayout()
        Me.fraID3v1.SuspendLayout()
        Me.fraAdditionalInfo.SuspendLayout()
        Me.panMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraCurrentFile
        '
        Me.fraCurrentFile.BackColor = System.Drawing.Color.Transparent
        Me.fraCurrentFile.Controls.Add(Me.cmdFileNext)
        Me.fraCurrentFile.Controls.Add(Me.cmdFileBack)
        Me.fraCurrentFile.Controls.Add(Me.txtFile)
        Me.fraCurrentFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCurrentFile.Location = New System.Drawing.Point(12, 3)
        Me.fraCurrentFile.Name = "fraCurrentFile"
        Me.fraCurrentFile.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCurrentFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCurrentFile.Size = New System.Drawing.Size(801, 52)
        Me.fraCurrentFile.TabIndex = 1
        Me.fraCurrentFile.TabStop = False
        Me.fraCurrentFile.Text = "#Null#"
        '
        'cmdFileNext
        '
        Me.cmdFileNext.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFileNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFileNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFileNext.Location = New System.Drawing.Point(767, 20)
        Me.cmdFileNext.Name = "cmdFileNext"
        Me.cmdFileNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFileNext.Size = New System.Drawing.Size(24, 24)
        Me.cmdFileNext.TabIndex = 73
        Me.cmdFileNext.Text = "->"
        Me.cmdFileNext.UseVisualStyleBackColor = False
        '
        'cmdFileBack
        '
        Me.cmdFileBack.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFileBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFileBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFileBack.Location = New System.Drawing.Point(741, 20)
        Me.cmdFileBack.Name = "cmdFileBack"
        Me.cmdFileBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFileBack.Size = New System.Drawing.Size(24, 24)
        Me.cmdFileBack.TabIndex = 72
        Me.cmdFileBack.Text = "<-"
        Me.cmdFileBack.UseVisualStyleBackColor = False
        '
        'txtFile
        '
        Me.txtFile.AcceptsReturn = True
        Me.txtFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFile.Location = New System.Drawing.Point(10, 20)
        Me.txtFile.MaxLength = 0
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFile.Size = New System.Drawing.Size(725, 21)
        Me.txtFile.TabIndex = 1
        Me.txtFile.TabStop = False
        '
        'panButtons
        '
        Me.panButtons.Controls.Add(Me.cmdSettings)
        Me.panButtons.Controls.Add(Me.cmdRefresh)
        Me.panButtons.Controls.Add(Me.cmdApply)
        Me.panButtons.Controls.Add(Me.cmdCancel)
        Me.panButtons.Controls.Add(Me.cmdUpdate)
        Me.panButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panButtons.Location = New System.Drawing.Point(0, 563)
        Me.panButtons.Name = "panButtons"
        Me.panButtons.Size = New System.Drawing.Size(884, 89)
        Me.panButtons.TabIndex = 77
        '
        'cmdSettings
        '
        Me.cmdSettings.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSettings.Image = Global.App.Icons.Settings_32
        Me.cmdSettings.Location = New System.Drawing.Point(132, 11)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSettings.Size = New System.Drawing.Size(107, 65)
        Me.cmdSettings.TabIndex = 80
        Me.cmdSettings.Text = "#Null#"
        Me.cmdSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSettings.UseVisualStyleBackColor = False
        '
        'cmdRefresh
        '
        Me.cmdRefresh.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRefresh.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRefresh.Enabled = False
        Me.cmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRefresh.Image = Global.App.Icons.Refresh_Large
        Me.cmdRefresh.Location = New System.Drawing.Point(132, 11)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRefresh.Size = New System.Drawing.Size(107, 65)
        Me.cmdRefresh.TabIndex = 79
        Me.cmdRefresh.Text = "#Null#"
        Me.cmdRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRefresh.UseVisualStyleBackColor = False
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Image = Global.App.Icons.Apply_Large
        Me.cmdApply.Location = New System.Drawing.Point(12, 11)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 78
        Me.cmdApply.Text = "#Null#"
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(252, 11)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 81
        Me.cmdCancel.Text = "#Null#"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpdate.Enabled = False
        Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpdate.Image = Global.App.Icons.Update_Large
        Me.cmdUpdate.Location = New System.Drawing.Point(12, 11)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpdate.Size = New System.Drawing.Size(107, 65)
        Me.cmdUpdate.TabIndex = 77
        Me.cmdUpdate.Text = "#Null#"
        Me.cmdUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'fraID3v2
        '
        Me.fraID3v2.BackColor = System.Drawing.Color.Transparent
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_17)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_16)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_15)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_14)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_13)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_12)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_11)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_10)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_9)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_8)
        Me.fraID3v2.Controls.Add(Me.cmdSelectEntry_7)
        Me.fraID3v2.Controls.Add(Me.txtCopyright_2)
        Me.fraID3v2.Controls.Add(Me.txtOrgAlbum_2)
        Me.fraID3v2.Controls.Add(Me.txtOrgArtist_2)
        Me.fraID3v2.Controls.Add(Me.txtLyricist_2)
        Me.fraID3v2.Controls.Add(Me.txtComposer_2)
        Me.fraID3v2.Controls.Add(Me.chkID3v2)
        Me.fraID3v2.Controls.Add(Me.txtTrack_2)
        Me.fraID3v2.Controls.Add(Me.txtArtist_2)
        Me.fraID3v2.Controls.Add(Me.txtSongTitle_2)
        Me.fraID3v2.Controls.Add(Me.txtAlbum_2)
        Me.fraID3v2.Controls.Add(Me.txtComment_2)
        Me.fraID3v2.Controls.Add(Me.txtYear_2)
        Me.fraID3v2.Controls.Add(Me.cmbGenre_2)
        Me.fraID3v2.Controls.Add(Me.lblCopyright1)
        Me.fraID3v2.Controls.Add(Me.lblCopyright_2)
        Me.fraID3v2.Controls.Add(Me.lblOrgAlbum_2)
        Me.fraID3v2.Controls.Add(Me.lblOrgArtist_2)
        Me.fraID3v2.Controls.Add(Me.lblLyricist_2)
        Me.fraID3v2.Controls.Add(Me.lblComposer_2)
        Me.fraID3v2.Controls.Add(Me.lblComment_2)
        Me.fraID3v2.Controls.Add(Me.lblGenre_2)
        Me.fraID3v2.Controls.Add(Me.lblYear_2)
        Me.fraID3v2.Controls.Add(Me.lblTrack_2)
        Me.fraID3v2.Controls.Add(Me.lblArtist_2)
        Me.fraID3v2.Controls.Add(Me.lblSongTitle_2)
        Me.fraID3v2.Controls.Add(Me.lblAlbum_2)
        Me.fraID3v2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraID3v2.Location = New System.Drawing.Point(431, 65)
        Me.fraID3v2.Name = "fraID3v2"
        Me.fraID3v2.Padding = New System.Windows.Forms.Padding(0)
        Me.fraID3v2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraID3v2.Size = New System.Drawing.Size(382, 442)
        Me.fraID3v2.TabIndex = 79
        Me.fraID3v2.TabStop = False
        '
        'cmdSelectEntry_17
        '
        Me.cmdSelectEntry_17.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_17.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_17.Location = New System.Drawing.Point(349, 402)
        Me.cmdSelectEntry_17.Name = "cmdSelectEntry_17"
        Me.cmdSelectEntry_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_17.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_17.TabIndex = 64
        Me.cmdSelectEntry_17.Text = "#Null#"
        Me.cmdSelectEntry_17.UseVisualStyleBackColor = False
        '
        'mnuContextButtons
        '
        Me.mnuContextButtons.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuContextButtons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKeep, Me.mnuDelete, Me.mnuStrich1, Me.mnuNamePart, Me.mnuID3Data, Me.mnuStrich2, Me.mnuCapitalization})
        Me.mnuContextButtons.Name = "mnuContextButtons"
        Me.mnuContextButtons.Size = New System.Drawing.Size(82, 126)
        '
        'mnuKeep
        '
        Me.mnuKeep.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuKeep.Name = "mnuKeep"
        Me.mnuKeep.Size = New System.Drawing.Size(81, 22)
        Me.mnuKeep.Tag = ""
        Me.mnuKeep.Text = "#Null#"
        '
        'mnuDelete
        '
        Me.mnuDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(81, 22)
        Me.mnuDelete.Tag = ""
        Me.mnuDelete.Text = "#Null#"
        '
        'mnuStrich1
        '
        Me.mnuStrich1.Name = "mnuStrich1"
        Me.mnuStrich1.Size = New System.Drawing.Size(78, 6)
        '
        'mnuNamePart
        '
        Me.mnuNamePart.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuNamePart.Name = "mnuNamePart"
        Me.mnuNamePart.Size = New System.Drawing.Size(81, 22)
        Me.mnuNamePart.Text = "#Null#"
        '
        'mnuID3Data
        '
        Me.mnuID3Data.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuID3Data.Name = "mnuID3Data"
        Me.mnuID3Data.Size = New System.Drawing.Size(81, 22)
        Me.mnuID3Data.Text = "#Null#"
        '
        'mnuStrich2
        '
        Me.mnuStrich2.Name = "mnuStrich2"
        Me.mnuStrich2.Size = New System.Drawing.Size(78, 6)
        '
        'mnuCapitalization
        '
        Me.mnuCapitalization.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuCapitalization.Name = "mnuCapitalization"
        Me.mnuCapitalization.Size = New System.Drawing.Size(81, 22)
        Me.mnuCapitalization.Text = "#Null#"
        '
        'cmdSelectEntry_16
        '
        Me.cmdSelectEntry_16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_16.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_16.Location = New System.Drawing.Point(349, 372)
        Me.cmdSelectEntry_16.Name = "cmdSelectEntry_16"
        Me.cmdSelectEntry_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_16.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_16.TabIndex = 60
        Me.cmdSelectEntry_16.Text = "#Null#"
        Me.cmdSelectEntry_16.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_15
        '
        Me.cmdSelectEntry_15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_15.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_15.Location = New System.Drawing.Point(349, 342)
        Me.cmdSelectEntry_15.Name = "cmdSelectEntry_15"
        Me.cmdSelectEntry_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_15.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_15.TabIndex = 57
        Me.cmdSelectEntry_15.Text = "#Null#"
        Me.cmdSelectEntry_15.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_14
        '
        Me.cmdSelectEntry_14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_14.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_14.Location = New System.Drawing.Point(349, 312)
        Me.cmdSelectEntry_14.Name = "cmdSelectEntry_14"
        Me.cmdSelectEntry_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_14.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_14.TabIndex = 54
        Me.cmdSelectEntry_14.Text = "#Null#"
        Me.cmdSelectEntry_14.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_13
        '
        Me.cmdSelectEntry_13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_13.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_13.Location = New System.Drawing.Point(349, 282)
        Me.cmdSelectEntry_13.Name = "cmdSelectEntry_13"
        Me.cmdSelectEntry_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_13.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_13.TabIndex = 51
        Me.cmdSelectEntry_13.Text = "#Null#"
        Me.cmdSelectEntry_13.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_12
        '
        Me.cmdSelectEntry_12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_12.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_12.Location = New System.Drawing.Point(349, 212)
        Me.cmdSelectEntry_12.Name = "cmdSelectEntry_12"
        Me.cmdSelectEntry_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_12.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_12.TabIndex = 48
        Me.cmdSelectEntry_12.Text = "#Null#"
        Me.cmdSelectEntry_12.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_11
        '
        Me.cmdSelectEntry_11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_11.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_11.Location = New System.Drawing.Point(209, 152)
        Me.cmdSelectEntry_11.Name = "cmdSelectEntry_11"
        Me.cmdSelectEntry_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_11.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_11.TabIndex = 43
        Me.cmdSelectEntry_11.Text = "#Null#"
        Me.cmdSelectEntry_11.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_10
        '
        Me.cmdSelectEntry_10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_10.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_10.Location = New System.Drawing.Point(349, 122)
        Me.cmdSelectEntry_10.Name = "cmdSelectEntry_10"
        Me.cmdSelectEntry_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_10.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_10.TabIndex = 40
        Me.cmdSelectEntry_10.Text = "#Null#"
        Me.cmdSelectEntry_10.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_9
        '
        Me.cmdSelectEntry_9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_9.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_9.Location = New System.Drawing.Point(349, 92)
        Me.cmdSelectEntry_9.Name = "cmdSelectEntry_9"
        Me.cmdSelectEntry_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_9.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_9.TabIndex = 37
        Me.cmdSelectEntry_9.Text = "#Null#"
        Me.cmdSelectEntry_9.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_8
        '
        Me.cmdSelectEntry_8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_8.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_8.Location = New System.Drawing.Point(349, 62)
        Me.cmdSelectEntry_8.Name = "cmdSelectEntry_8"
        Me.cmdSelectEntry_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_8.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_8.TabIndex = 34
        Me.cmdSelectEntry_8.Text = "#Null#"
        Me.cmdSelectEntry_8.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_7
        '
        Me.cmdSelectEntry_7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_7.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_7.Location = New System.Drawing.Point(209, 32)
        Me.cmdSelectEntry_7.Name = "cmdSelectEntry_7"
        Me.cmdSelectEntry_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_7.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_7.TabIndex = 31
        Me.cmdSelectEntry_7.Text = "#Null#"
        Me.cmdSelectEntry_7.UseVisualStyleBackColor = False
        '
        'txtCopyright_2
        '
        Me.txtCopyright_2.AcceptsReturn = True
        Me.txtCopyright_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopyright_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopyright_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopyright_2.Location = New System.Drawing.Point(130, 400)
        Me.txtCopyright_2.MaxLength = 0
        Me.txtCopyright_2.Name = "txtCopyright_2"
        Me.txtCopyright_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopyright_2.Size = New System.Drawing.Size(242, 21)
        Me.txtCopyright_2.TabIndex = 63
        '
        'txtOrgAlbum_2
        '
        Me.txtOrgAlbum_2.AcceptsReturn = True
        Me.txtOrgAlbum_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrgAlbum_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrgAlbum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOrgAlbum_2.Location = New System.Drawing.Point(110, 370)
        Me.txtOrgAlbum_2.MaxLength = 0
        Me.txtOrgAlbum_2.Name = "txtOrgAlbum_2"
        Me.txtOrgAlbum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOrgAlbum_2.Size = New System.Drawing.Size(262, 21)
        Me.txtOrgAlbum_2.TabIndex = 59
        '
        'txtOrgArtist_2
        '
        Me.txtOrgArtist_2.AcceptsReturn = True
        Me.txtOrgArtist_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrgArtist_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrgArtist_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOrgArtist_2.Location = New System.Drawing.Point(110, 340)
        Me.txtOrgArtist_2.MaxLength = 0
        Me.txtOrgArtist_2.Name = "txtOrgArtist_2"
        Me.txtOrgArtist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOrgArtist_2.Size = New System.Drawing.Size(262, 21)
        Me.txtOrgArtist_2.TabIndex = 56
        '
        'txtLyricist_2
        '
        Me.txtLyricist_2.AcceptsReturn = True
        Me.txtLyricist_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtLyricist_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLyricist_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLyricist_2.Location = New System.Drawing.Point(110, 310)
        Me.txtLyricist_2.MaxLength = 0
        Me.txtLyricist_2.Name = "txtLyricist_2"
        Me.txtLyricist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLyricist_2.Size = New System.Drawing.Size(262, 21)
        Me.txtLyricist_2.TabIndex = 53
        '
        'txtComposer_2
        '
        Me.txtComposer_2.AcceptsReturn = True
        Me.txtComposer_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtComposer_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComposer_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComposer_2.Location = New System.Drawing.Point(110, 280)
        Me.txtComposer_2.MaxLength = 0
        Me.txtComposer_2.Name = "txtComposer_2"
        Me.txtComposer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComposer_2.Size = New System.Drawing.Size(262, 21)
        Me.txtComposer_2.TabIndex = 50
        '
        'chkID3v2
        '
        Me.chkID3v2.AutoSize = True
        Me.chkID3v2.BackColor = System.Drawing.Color.Transparent
        Me.chkID3v2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkID3v2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkID3v2.Location = New System.Drawing.Point(10, 0)
        Me.chkID3v2.Name = "chkID3v2"
        Me.chkID3v2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkID3v2.Size = New System.Drawing.Size(33, 19)
        Me.chkID3v2.TabIndex = 28
        Me.chkID3v2.Text = "#Null#"
        Me.chkID3v2.UseVisualStyleBackColor = False
        '
        'txtTrack_2
        '
        Me.txtTrack_2.AcceptsReturn = True
        Me.txtTrack_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrack_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTrack_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrack_2.Location = New System.Drawing.Point(110, 30)
        Me.txtTrack_2.MaxLength = 0
        Me.txtTrack_2.Name = "txtTrack_2"
        Me.txtTrack_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTrack_2.Size = New System.Drawing.Size(122, 21)
        Me.txtTrack_2.TabIndex = 30
        '
        'txtArtist_2
        '
        Me.txtArtist_2.AcceptsReturn = True
        Me.txtArtist_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtArtist_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArtist_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArtist_2.Location = New System.Drawing.Point(110, 60)
        Me.txtArtist_2.MaxLength = 0
        Me.txtArtist_2.Name = "txtArtist_2"
        Me.txtArtist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArtist_2.Size = New System.Drawing.Size(262, 21)
        Me.txtArtist_2.TabIndex = 33
        '
        'txtSongTitle_2
        '
        Me.txtSongTitle_2.AcceptsReturn = True
        Me.txtSongTitle_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtSongTitle_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSongTitle_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSongTitle_2.Location = New System.Drawing.Point(110, 90)
        Me.txtSongTitle_2.MaxLength = 0
        Me.txtSongTitle_2.Name = "txtSongTitle_2"
        Me.txtSongTitle_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSongTitle_2.Size = New System.Drawing.Size(262, 21)
        Me.txtSongTitle_2.TabIndex = 36
        '
        'txtAlbum_2
        '
        Me.txtAlbum_2.AcceptsReturn = True
        Me.txtAlbum_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlbum_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlbum_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlbum_2.Location = New System.Drawing.Point(110, 120)
        Me.txtAlbum_2.MaxLength = 0
        Me.txtAlbum_2.Name = "txtAlbum_2"
        Me.txtAlbum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlbum_2.Size = New System.Drawing.Size(262, 21)
        Me.txtAlbum_2.TabIndex = 39
        '
        'txtComment_2
        '
        Me.txtComment_2.AcceptsReturn = True
        Me.txtComment_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment_2.Location = New System.Drawing.Point(110, 210)
        Me.txtComment_2.MaxLength = 0
        Me.txtComment_2.Multiline = True
        Me.txtComment_2.Name = "txtComment_2"
        Me.txtComment_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment_2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment_2.Size = New System.Drawing.Size(262, 64)
        Me.txtComment_2.TabIndex = 47
        '
        'txtYear_2
        '
        Me.txtYear_2.AcceptsReturn = True
        Me.txtYear_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtYear_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtYear_2.Location = New System.Drawing.Point(110, 150)
        Me.txtYear_2.MaxLength = 0
        Me.txtYear_2.Name = "txtYear_2"
        Me.txtYear_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtYear_2.Size = New System.Drawing.Size(122, 21)
        Me.txtYear_2.TabIndex = 42
        '
        'cmbGenre_2
        '
        Me.cmbGenre_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGenre_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbGenre_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGenre_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbGenre_2.Location = New System.Drawing.Point(110, 180)
        Me.cmbGenre_2.Name = "cmbGenre_2"
        Me.cmbGenre_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbGenre_2.Size = New System.Drawing.Size(262, 23)
        Me.cmbGenre_2.Sorted = True
        Me.cmbGenre_2.TabIndex = 45
        '
        'lblCopyright1
        '
        Me.lblCopyright1.AutoSize = True
        Me.lblCopyright1.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright1.Location = New System.Drawing.Point(112, 404)
        Me.lblCopyright1.Name = "lblCopyright1"
        Me.lblCopyright1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright1.Size = New System.Drawing.Size(16, 15)
        Me.lblCopyright1.TabIndex = 62
        Me.lblCopyright1.Text = "©"
        '
        'lblCopyright_2
        '
        Me.lblCopyright_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCopyright_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCopyright_2.Location = New System.Drawing.Point(10, 403)
        Me.lblCopyright_2.Name = "lblCopyright_2"
        Me.lblCopyright_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCopyright_2.Size = New System.Drawing.Size(92, 17)
        Me.lblCopyright_2.TabIndex = 61
        Me.lblCopyright_2.Text = "#Null#"
        Me.lblCopyright_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOrgAlbum_2
        '
        Me.lblOrgAlbum_2.BackColor = System.Drawing.Color.Transparent
        Me.lblOrgAlbum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrgAlbum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrgAlbum_2.Location = New System.Drawing.Point(10, 373)
        Me.lblOrgAlbum_2.Name = "lblOrgAlbum_2"
        Me.lblOrgAlbum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOrgAlbum_2.Size = New System.Drawing.Size(92, 17)
        Me.lblOrgAlbum_2.TabIndex = 58
        Me.lblOrgAlbum_2.Text = "#Null#"
        Me.lblOrgAlbum_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblOrgArtist_2
        '
        Me.lblOrgArtist_2.BackColor = System.Drawing.Color.Transparent
        Me.lblOrgArtist_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrgArtist_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrgArtist_2.Location = New System.Drawing.Point(10, 343)
        Me.lblOrgArtist_2.Name = "lblOrgArtist_2"
        Me.lblOrgArtist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOrgArtist_2.Size = New System.Drawing.Size(92, 17)
        Me.lblOrgArtist_2.TabIndex = 55
        Me.lblOrgArtist_2.Text = "#Null#"
        Me.lblOrgArtist_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLyricist_2
        '
        Me.lblLyricist_2.BackColor = System.Drawing.Color.Transparent
        Me.lblLyricist_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLyricist_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLyricist_2.Location = New System.Drawing.Point(10, 313)
        Me.lblLyricist_2.Name = "lblLyricist_2"
        Me.lblLyricist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLyricist_2.Size = New System.Drawing.Size(92, 17)
        Me.lblLyricist_2.TabIndex = 52
        Me.lblLyricist_2.Text = "#Null#"
        Me.lblLyricist_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblComposer_2
        '
        Me.lblComposer_2.BackColor = System.Drawing.Color.Transparent
        Me.lblComposer_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComposer_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComposer_2.Location = New System.Drawing.Point(10, 284)
        Me.lblComposer_2.Name = "lblComposer_2"
        Me.lblComposer_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComposer_2.Size = New System.Drawing.Size(92, 17)
        Me.lblComposer_2.TabIndex = 49
        Me.lblComposer_2.Text = "#Null#"
        Me.lblComposer_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblComment_2
        '
        Me.lblComment_2.BackColor = System.Drawing.Color.Transparent
        Me.lblComment_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComment_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComment_2.Location = New System.Drawing.Point(10, 214)
        Me.lblComment_2.Name = "lblComment_2"
        Me.lblComment_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComment_2.Size = New System.Drawing.Size(92, 17)
        Me.lblComment_2.TabIndex = 46
        Me.lblComment_2.Text = "#Null#"
        Me.lblComment_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGenre_2
        '
        Me.lblGenre_2.BackColor = System.Drawing.Color.Transparent
        Me.lblGenre_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenre_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenre_2.Location = New System.Drawing.Point(20, 184)
        Me.lblGenre_2.Name = "lblGenre_2"
        Me.lblGenre_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenre_2.Size = New System.Drawing.Size(82, 17)
        Me.lblGenre_2.TabIndex = 44
        Me.lblGenre_2.Text = "#Null#"
        Me.lblGenre_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYear_2
        '
        Me.lblYear_2.BackColor = System.Drawing.Color.Transparent
        Me.lblYear_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear_2.Location = New System.Drawing.Point(10, 154)
        Me.lblYear_2.Name = "lblYear_2"
        Me.lblYear_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear_2.Size = New System.Drawing.Size(92, 17)
        Me.lblYear_2.TabIndex = 41
        Me.lblYear_2.Text = "#Null#"
        Me.lblYear_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTrack_2
        '
        Me.lblTrack_2.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTrack_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTrack_2.Location = New System.Drawing.Point(10, 32)
        Me.lblTrack_2.Name = "lblTrack_2"
        Me.lblTrack_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTrack_2.Size = New System.Drawing.Size(92, 17)
        Me.lblTrack_2.TabIndex = 29
        Me.lblTrack_2.Text = "#Null#"
        Me.lblTrack_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblArtist_2
        '
        Me.lblArtist_2.BackColor = System.Drawing.Color.Transparent
        Me.lblArtist_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArtist_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArtist_2.Location = New System.Drawing.Point(10, 64)
        Me.lblArtist_2.Name = "lblArtist_2"
        Me.lblArtist_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArtist_2.Size = New System.Drawing.Size(92, 17)
        Me.lblArtist_2.TabIndex = 32
        Me.lblArtist_2.Text = "#Null#"
        Me.lblArtist_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSongTitle_2
        '
        Me.lblSongTitle_2.BackColor = System.Drawing.Color.Transparent
        Me.lblSongTitle_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSongTitle_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSongTitle_2.Location = New System.Drawing.Point(10, 94)
        Me.lblSongTitle_2.Name = "lblSongTitle_2"
        Me.lblSongTitle_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSongTitle_2.Size = New System.Drawing.Size(92, 17)
        Me.lblSongTitle_2.TabIndex = 35
        Me.lblSongTitle_2.Text = "#Null#"
        Me.lblSongTitle_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAlbum_2
        '
        Me.lblAlbum_2.BackColor = System.Drawing.Color.Transparent
        Me.lblAlbum_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAlbum_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlbum_2.Location = New System.Drawing.Point(10, 124)
        Me.lblAlbum_2.Name = "lblAlbum_2"
        Me.lblAlbum_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAlbum_2.Size = New System.Drawing.Size(92, 17)
        Me.lblAlbum_2.TabIndex = 38
        Me.lblAlbum_2.Text = "#Null#"
        Me.lblAlbum_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'fraID3v1
        '
        Me.fraID3v1.BackColor = System.Drawing.Color.Transparent
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_6)
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_5)
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_4)
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_3)
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_2)
        Me.fraID3v1.Controls.Add(Me.cmdSelectEntry_1)
        Me.fraID3v1.Controls.Add(Me.cmbGenre_1)
        Me.fraID3v1.Controls.Add(Me.txtYear_1)
        Me.fraID3v1.Controls.Add(Me.txtComment_1)
        Me.fraID3v1.Controls.Add(Me.txtAlbum_1)
        Me.fraID3v1.Controls.Add(Me.txtSongTitle_1)
        Me.fraID3v1.Controls.Add(Me.txtArtist_1)
        Me.fraID3v1.Controls.Add(Me.txtTrack_1)
        Me.fraID3v1.Controls.Add(Me.chkID3v1)
        Me.fraID3v1.Controls.Add(Me.lblComment_1)
        Me.fraID3v1.Controls.Add(Me.lblGenre_1)
        Me.fraID3v1.Controls.Add(Me.lblYear_1)
        Me.fraID3v1.Controls.Add(Me.lblAlbum_1)
        Me.fraID3v1.Controls.Add(Me.lblSongTitle_1)
        Me.fraID3v1.Controls.Add(Me.lblArtist_1)
        Me.fraID3v1.Controls.Add(Me.lblTrack_1)
        Me.fraID3v1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraID3v1.Location = New System.Drawing.Point(12, 65)
        Me.fraID3v1.Name = "fraID3v1"
        Me.fraID3v1.Padding = New System.Windows.Forms.Padding(0)
        Me.fraID3v1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraID3v1.Size = New System.Drawing.Size(382, 252)
        Me.fraID3v1.TabIndex = 78
        Me.fraID3v1.TabStop = False
        '
        'cmdSelectEntry_6
        '
        Me.cmdSelectEntry_6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_6.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_6.Location = New System.Drawing.Point(349, 212)
        Me.cmdSelectEntry_6.Name = "cmdSelectEntry_6"
        Me.cmdSelectEntry_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_6.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_6.TabIndex = 23
        Me.cmdSelectEntry_6.Text = "#Null#"
        Me.cmdSelectEntry_6.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_5
        '
        Me.cmdSelectEntry_5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_5.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_5.Location = New System.Drawing.Point(209, 152)
        Me.cmdSelectEntry_5.Name = "cmdSelectEntry_5"
        Me.cmdSelectEntry_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_5.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_5.TabIndex = 18
        Me.cmdSelectEntry_5.Text = "#Null#"
        Me.cmdSelectEntry_5.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_4
        '
        Me.cmdSelectEntry_4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_4.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_4.Location = New System.Drawing.Point(349, 122)
        Me.cmdSelectEntry_4.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdSelectEntry_4.Name = "cmdSelectEntry_4"
        Me.cmdSelectEntry_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_4.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_4.TabIndex = 15
        Me.cmdSelectEntry_4.Text = "#Null#"
        Me.cmdSelectEntry_4.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_3
        '
        Me.cmdSelectEntry_3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_3.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_3.Location = New System.Drawing.Point(349, 92)
        Me.cmdSelectEntry_3.Name = "cmdSelectEntry_3"
        Me.cmdSelectEntry_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_3.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_3.TabIndex = 12
        Me.cmdSelectEntry_3.Text = "#Null#"
        Me.cmdSelectEntry_3.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_2
        '
        Me.cmdSelectEntry_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_2.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_2.Location = New System.Drawing.Point(349, 62)
        Me.cmdSelectEntry_2.Name = "cmdSelectEntry_2"
        Me.cmdSelectEntry_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_2.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_2.TabIndex = 9
        Me.cmdSelectEntry_2.Text = "#Null#"
        Me.cmdSelectEntry_2.UseVisualStyleBackColor = False
        '
        'cmdSelectEntry_1
        '
        Me.cmdSelectEntry_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_1.ContextMenuStrip = Me.mnuContextButtons
        Me.cmdSelectEntry_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_1.Location = New System.Drawing.Point(209, 32)
        Me.cmdSelectEntry_1.Name = "cmdSelectEntry_1"
        Me.cmdSelectEntry_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_1.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_1.TabIndex = 6
        Me.cmdSelectEntry_1.Text = "#Null#"
        Me.cmdSelectEntry_1.UseVisualStyleBackColor = False
        '
        'cmbGenre_1
        '
        Me.cmbGenre_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbGenre_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbGenre_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGenre_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbGenre_1.Location = New System.Drawing.Point(110, 180)
        Me.cmbGenre_1.Name = "cmbGenre_1"
        Me.cmbGenre_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbGenre_1.Size = New System.Drawing.Size(262, 23)
        Me.cmbGenre_1.Sorted = True
        Me.cmbGenre_1.TabIndex = 20
        '
        'txtYear_1
        '
        Me.txtYear_1.AcceptsReturn = True
        Me.txtYear_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtYear_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtYear_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtYear_1.Location = New System.Drawing.Point(110, 150)
        Me.txtYear_1.MaxLength = 4
        Me.txtYear_1.Name = "txtYear_1"
        Me.txtYear_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtYear_1.Size = New System.Drawing.Size(122, 21)
        Me.txtYear_1.TabIndex = 17
        '
        'txtComment_1
        '
        Me.txtComment_1.AcceptsReturn = True
        Me.txtComment_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtComment_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComment_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment_1.Location = New System.Drawing.Point(110, 210)
        Me.txtComment_1.MaxLength = 30
        Me.txtComment_1.Name = "txtComment_1"
        Me.txtComment_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComment_1.Size = New System.Drawing.Size(262, 21)
        Me.txtComment_1.TabIndex = 22
        '
        'txtAlbum_1
        '
        Me.txtAlbum_1.AcceptsReturn = True
        Me.txtAlbum_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAlbum_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAlbum_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAlbum_1.Location = New System.Drawing.Point(110, 120)
        Me.txtAlbum_1.MaxLength = 30
        Me.txtAlbum_1.Name = "txtAlbum_1"
        Me.txtAlbum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAlbum_1.Size = New System.Drawing.Size(262, 21)
        Me.txtAlbum_1.TabIndex = 14
        '
        'txtSongTitle_1
        '
        Me.txtSongTitle_1.AcceptsReturn = True
        Me.txtSongTitle_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtSongTitle_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSongTitle_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSongTitle_1.Location = New System.Drawing.Point(110, 90)
        Me.txtSongTitle_1.MaxLength = 30
        Me.txtSongTitle_1.Name = "txtSongTitle_1"
        Me.txtSongTitle_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSongTitle_1.Size = New System.Drawing.Size(262, 21)
        Me.txtSongTitle_1.TabIndex = 11
        '
        'txtArtist_1
        '
        Me.txtArtist_1.AcceptsReturn = True
        Me.txtArtist_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtArtist_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArtist_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArtist_1.Location = New System.Drawing.Point(110, 60)
        Me.txtArtist_1.MaxLength = 30
        Me.txtArtist_1.Name = "txtArtist_1"
        Me.txtArtist_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArtist_1.Size = New System.Drawing.Size(262, 21)
        Me.txtArtist_1.TabIndex = 8
        '
        'txtTrack_1
        '
        Me.txtTrack_1.AcceptsReturn = True
        Me.txtTrack_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrack_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTrack_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrack_1.Location = New System.Drawing.Point(110, 30)
        Me.txtTrack_1.MaxLength = 3
        Me.txtTrack_1.Name = "txtTrack_1"
        Me.txtTrack_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTrack_1.Size = New System.Drawing.Size(122, 21)
        Me.txtTrack_1.TabIndex = 5
        '
        'chkID3v1
        '
        Me.chkID3v1.AutoSize = True
        Me.chkID3v1.BackColor = System.Drawing.Color.Transparent
        Me.chkID3v1.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkID3v1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkID3v1.Location = New System.Drawing.Point(10, 0)
        Me.chkID3v1.Name = "chkID3v1"
        Me.chkID3v1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkID3v1.Size = New System.Drawing.Size(33, 19)
        Me.chkID3v1.TabIndex = 3
        Me.chkID3v1.Text = "#Null#"
        Me.chkID3v1.UseVisualStyleBackColor = False
        '
        'lblComment_1
        '
        Me.lblComment_1.BackColor = System.Drawing.Color.Transparent
        Me.lblComment_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComment_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblComment_1.Location = New System.Drawing.Point(10, 214)
        Me.lblComment_1.Name = "lblComment_1"
        Me.lblComment_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblComment_1.Size = New System.Drawing.Size(92, 17)
        Me.lblComment_1.TabIndex = 21
        Me.lblComment_1.Text = "#Null#"
        Me.lblComment_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblGenre_1
        '
        Me.lblGenre_1.BackColor = System.Drawing.Color.Transparent
        Me.lblGenre_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGenre_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenre_1.Location = New System.Drawing.Point(10, 184)
        Me.lblGenre_1.Name = "lblGenre_1"
        Me.lblGenre_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGenre_1.Size = New System.Drawing.Size(92, 17)
        Me.lblGenre_1.TabIndex = 19
        Me.lblGenre_1.Text = "#Null#"
        Me.lblGenre_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblYear_1
        '
        Me.lblYear_1.BackColor = System.Drawing.Color.Transparent
        Me.lblYear_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear_1.Location = New System.Drawing.Point(10, 154)
        Me.lblYear_1.Name = "lblYear_1"
        Me.lblYear_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear_1.Size = New System.Drawing.Size(92, 17)
        Me.lblYear_1.TabIndex = 16
        Me.lblYear_1.Text = "#Null#"
        Me.lblYear_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAlbum_1
        '
        Me.lblAlbum_1.BackColor = System.Drawing.Color.Transparent
        Me.lblAlbum_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAlbum_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlbum_1.Location = New System.Drawing.Point(10, 124)
        Me.lblAlbum_1.Name = "lblAlbum_1"
        Me.lblAlbum_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAlbum_1.Size = New System.Drawing.Size(92, 17)
        Me.lblAlbum_1.TabIndex = 13
        Me.lblAlbum_1.Text = "#Null#"
        Me.lblAlbum_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSongTitle_1
        '
        Me.lblSongTitle_1.BackColor = System.Drawing.Color.Transparent
        Me.lblSongTitle_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSongTitle_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSongTitle_1.Location = New System.Drawing.Point(10, 94)
        Me.lblSongTitle_1.Name = "lblSongTitle_1"
        Me.lblSongTitle_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSongTitle_1.Size = New System.Drawing.Size(92, 17)
        Me.lblSongTitle_1.TabIndex = 10
        Me.lblSongTitle_1.Text = "#Null#"
        Me.lblSongTitle_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblArtist_1
        '
        Me.lblArtist_1.BackColor = System.Drawing.Color.Transparent
        Me.lblArtist_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArtist_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArtist_1.Location = New System.Drawing.Point(10, 64)
        Me.lblArtist_1.Name = "lblArtist_1"
        Me.lblArtist_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArtist_1.Size = New System.Drawing.Size(92, 17)
        Me.lblArtist_1.TabIndex = 7
        Me.lblArtist_1.Text = "#Null#"
        Me.lblArtist_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTrack_1
        '
        Me.lblTrack_1.BackColor = System.Drawing.Color.Transparent
        Me.lblTrack_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTrack_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTrack_1.Location = New System.Drawing.Point(10, 32)
        Me.lblTrack_1.Name = "lblTrack_1"
        Me.lblTrack_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTrack_1.Size = New System.Drawing.Size(92, 17)
        Me.lblTrack_1.TabIndex = 4
        Me.lblTrack_1.Text = "#Null#"
        Me.lblTrack_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdSelectEntry_0
        '
        Me.cmdSelectEntry_0.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelectEntry_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelectEntry_0.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectEntry_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelectEntry_0.Location = New System.Drawing.Point(839, 469)
        Me.cmdSelectEntry_0.Name = "cmdSelectEntry_0"
        Me.cmdSelectEntry_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelectEntry_0.Size = New System.Drawing.Size(22, 22)
        Me.cmdSelectEntry_0.TabIndex = 24
        Me.cmdSelectEntry_0.Text = "?>"
        Me.cmdSelectEntry_0.UseVisualStyleBackColor = False
        Me.cmdSelectEntry_0.Visible = False
        '
        'fraAdditionalInfo
        '
        Me.fraAdditionalInfo.BackColor = System.Drawing.Color.Transparent
        Me.fraAdditionalInfo.Controls.Add(Me.lstAI)
        Me.fraAdditionalInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraAdditionalInfo.Location = New System.Drawing.Point(12, 323)
        Me.fraAdditionalInfo.Name = "fraAdditionalInfo"
        Me.fraAdditionalInfo.Padding = New System.Windows.Forms.Padding(0)
        Me.fraAdditionalInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraAdditionalInfo.Size = New System.Drawing.Size(381, 234)
        Me.fraAdditionalInfo.TabIndex = 80
        Me.fraAdditionalInfo.TabStop = False
        Me.fraAdditionalInfo.Text = "#Null#"
        '
        'lstAI
        '
        Me.lstAI.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstAI_Category, Me.lstAI_Value})
        Me.lstAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAI.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lstAI.FullRowSelect = True
        Me.lstAI.Location = New System.Drawing.Point(0, 14)
        Me.lstAI.Margin = New System.Windows.Forms.Padding(0)
        Me.lstAI.Name = "lstAI"
        Me.lstAI.Size = New System.Drawing.Size(381, 220)
        Me.lstAI.TabIndex = 1
        Me.lstAI.UseCompatibleStateImageBehavior = False
        Me.lstAI.View = System.Windows.Forms.View.Details
        '
        'lstAI_Category
        '
        Me.lstAI_Category.Tag = "#Null#"
        Me.lstAI_Category.Text = "#Null#"
        Me.lstAI_Category.Width = 120
        '
        'lstAI_Value
        '
        Me.lstAI_Value.Tag = "#Null#"
        Me.lstAI_Value.Text = "#Null#"
        Me.lstAI_Value.Width = 230
        '
        'cmdCopyData_2
        '
        Me.cmdCopyData_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopyData_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopyData_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopyData_2.Location = New System.Drawing.Point(400, 127)
        Me.cmdCopyData_2.Name = "cmdCopyData_2"
        Me.cmdCopyData_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopyData_2.Size = New System.Drawing.Size(25, 25)
        Me.cmdCopyData_2.TabIndex = 82
        Me.cmdCopyData_2.Text = "<-"
        Me.cmdCopyData_2.UseVisualStyleBackColor = False
        '
        'cmdCopyData_1
        '
        Me.cmdCopyData_1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCopyData_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCopyData_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCopyData_1.Location = New System.Drawing.Point(400, 97)
        Me.cmdCopyData_1.Name = "cmdCopyData_1"
        Me.cmdCopyData_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCopyData_1.Size = New System.Drawing.Size(25, 25)
        Me.cmdCopyData_1.TabIndex = 81
        Me.cmdCopyData_1.Text = "->"
        Me.cmdCopyData_1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(827, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 71
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'panMain
        '
        Me.panMain.AutoSize = True
        Me.panMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panMain.Controls.Add(Me.optPrompt_2)
        Me.panMain.Controls.Add(Me.optPrompt_1)
        Me.panMain.Controls.Add(Me.fraCurrentFile)
        Me.panMain.Controls.Add(Me.fraAdditionalInfo)
        Me.panMain.Controls.Add(Me.cmdSelectEntry_0)
        Me.panMain.Controls.Add(Me.cmdHelp)
        Me.panMain.Controls.Add(Me.cmdCopyData_2)
        Me.panMain.Controls.Add(Me.cmdCopyData_1)
        Me.panMain.Controls.Add(Me.fraID3v1)
        Me.panMain.Controls.Add(Me.fraID3v2)
        Me.panMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.panMain.Location = New System.Drawing.Point(0, 0)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(884, 560)
        Me.panMain.TabIndex = 90
        '
        'optPrompt_2
        '
        Me.optPrompt_2.AutoSize = True
        Me.optPrompt_2.BackColor = System.Drawing.Color.Transparent
        Me.optPrompt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPrompt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPrompt_2.Location = New System.Drawing.Point(22, 320)
        Me.optPrompt_2.Name = "optPrompt_2"
        Me.optPrompt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPrompt_2.Size = New System.Drawing.Size(14, 13)
        Me.optPrompt_2.TabIndex = 91
        Me.optPrompt_2.TabStop = True
        Me.optPrompt_2.Tag = "#Null#"
        Me.optPrompt_2.UseVisualStyleBackColor = False
        '
        'optPrompt_1
        '
        Me.optPrompt_1.AutoSize = True
        Me.optPrompt_1.BackColor = System.Drawing.Color.Transparent
        Me.optPrompt_1.Checked = True
        Me.optPrompt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPrompt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPrompt_1.Location = New System.Drawing.Point(22, 290)
        Me.optPrompt_1.Name = "optPrompt_1"
        Me.optPrompt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPrompt_1.Size = New System.Drawing.Size(14, 13)
        Me.optPrompt_1.TabIndex = 90
        Me.optPrompt_1.TabStop = True
        Me.optPrompt_1.Tag = "#Null#"
        Me.optPrompt_1.UseVisualStyleBackColor = False
        '
        'frmID3Data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowOnly
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(884, 652)
        Me.Controls.Add(Me.panButtons)
        Me.Controls.Add(Me.panMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(890, 30)
        Me.Name = "frmID3Data"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmID3Data"
        Me.fraCurrentFile.ResumeLayout(False)
        Me.fraCurrentFile.PerformLayout()
        Me.panButtons.ResumeLayout(False)
        Me.fraID3v2.ResumeLayout(False)
        Me.fraID3v2.PerformLayout()
        Me.mnuContextButtons.ResumeLayout(False)
        Me.fraID3v1.ResumeLayout(False)
        Me.fraID3v1.PerformLayout()
        Me.fraAdditionalInfo.ResumeLayout(False)
        Me.panMain.ResumeLayout(False)
        Me.panMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
