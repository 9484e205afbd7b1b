Partial Public NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpenFromList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDelList5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineDelList = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineOptions = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineHistory = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRegistration = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineRegistration = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEnd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTakeChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTakeChanges1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTakeChanges2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRejectChanges = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowBtnBars = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowTLSMain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowTLSScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineShowBtnBars1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuShowLargeIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineView1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuViewDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewDetailsIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewIconSizeMain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewPre_7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSorting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewSortingUnsorted = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGridLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineView2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuImgPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineView3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuShowSplash = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStartRecordScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStopRecordScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineStopRecordScript = New System.Windows.Forms.ToolStripSeparator
        Me.mnuStartRunScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRunSelectedScript = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename01 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename02 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename09 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename03 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename04 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename05 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename06 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename07 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename08 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRename10 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineRename = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRenameStructure = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineRenameStructure = New System.Windows.Forms.ToolStripSeparator
        Me.mnuNewNamesFromFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineRenamebyExcel = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEditMan = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecial = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineSpecial1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMP3List = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuID3Data1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuID3Data2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineSpecial2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEXIFList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPictureIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineSpecial3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCopyFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMoveFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineSpecial4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExperts = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileAttributes = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteFiles1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteFiles2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSyncFolders = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFindDuplications = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowAssistant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineHelp1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpContent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLineHelpContent = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTest = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain = New System.Windows.Forms.ToolStrip
        Me.tlsMain_OpenFile = New CydeDor.clsExtToolStripSplitButton
        Me.tlsMain_OpenFile_Standard = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_OpenFile_Power = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_DelList = New CydeDor.clsExtToolStripSplitButton
        Me.tlsMain_DelList_All = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_DelList_Selected = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_DelList_Unselected = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_DelList_Changed = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_DelList_Unchanged = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsMain_TakeChanges = New CydeDor.clsExtToolStripSplitButton
        Me.tlsMain_TakeChanges1 = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_TakeChanges2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tlsMain_RejectChanges = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Undo = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Separator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsMain_Rename01 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename02 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename09 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename03 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename04 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename05 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename06 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename07 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename08 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Rename10 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Separator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsMain_Rename99 = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Separator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsMain_lstApplyTo = New System.Windows.Forms.ToolStripComboBox
        Me.tlsMain_Separator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsMain_ImgPreview = New CydeDor.clsExtToolStripButton
        Me.tlsMain_Options = New CydeDor.clsExtToolStripButton
        Me.tlsScript = New System.Windows.Forms.ToolStrip
        Me.tlsScript_StartRecord = New CydeDor.clsExtToolStripButton
        Me.tlsScript_StopRecord = New CydeDor.clsExtToolStripButton
        Me.tlsScript_Separator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsScript_StartRun = New CydeDor.clsExtToolStripButton
        Me.tlsScript_Separator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlsScript_Blank1 = New System.Windows.Forms.ToolStripLabel
        Me.tlsScript_cmbSelected = New System.Windows.Forms.ToolStripComboBox
        Me.tlsScript_RunSelected = New CydeDor.clsExtToolStripButton
        Me.pctStatus = New System.Windows.Forms.Panel
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.lblTemp = New System.Windows.Forms.Label
        Me.lbl1_1 = New System.Windows.Forms.Label
        Me.lbl1_2 = New System.Windows.Forms.Label
        Me.lbl1_3 = New System.Windows.Forms.Label
        Me.lbl2_1 = New System.Windows.Forms.Label
        Me.lbl2_2 = New System.Windows.Forms.Label
        Me.lbl2_3 = New System.Windows.Forms.Label
        Me.imgListPreviewDummy = New System.Windows.Forms.ImageList(Me._components)
        Me.imgListPreview = New System.Windows.Forms.ImageList(Me._components)
        Me.tttMain = New System.Windows.Forms.ToolTip(Me._components)
        Me.hlpProvider1 = New System.Windows.Forms.HelpProvider
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.tlsLeft = New System.Windows.Forms.ToolStrip
        Me.tlsLeft_EditMan = New System.Windows.Forms.ToolStripButton
        Me.tlsLeft_Del1File = New System.Windows.Forms.ToolStripButton
        Me.tlsLeft_Properties = New System.Windows.Forms.ToolStripButton
        Me.tlsLeft_CancelAction = New System.Windows.Forms.ToolStripButton
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.stbMain = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.mnuContext = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnuContext_EditMan = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_Del1File = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_Line1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuContext_CopyName1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_CopyName2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_CopyLink = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_Line2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuContext_ID3Data = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuContext_Properties = New System.Windows.Forms.ToolStripMenuItem
        Me.bgwPreview = New System.ComponentModel.BackgroundWorker
        Me.bgwEXIFDates = New System.ComponentModel.BackgroundWorker
        Me.lstFiles = New CydeDor.clsExtListView
        Me.lstFiles_ColumnHeader_1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_16 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_17 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_18 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_19 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_20 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lstFiles_ColumnHeader_21 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.mnuMain.SuspendLayout()
        Me.tlsMain.SuspendLayout()
        Me.tlsScript.SuspendLayout()
        Me.pctStatus.SuspendLayout()
        Me.Picture1.SuspendLayout()
        Me.tlsLeft.SuspendLayout()
        Me.stbMain.SuspendLayout()
        Me.mnuContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuScript, Me.mnuRename, Me.mnuSpecial, Me.mnuTools, Me.mnuHelp, Me.mnuTest})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = App.StringTable.GetString(13329)
        Me.mnuMain.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.mnuMain.Size = New System.Drawing.Size(954, 24)
        Me.mnuMain.TabIndex = 21
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpenFile, Me.mnuOpenFromList, Me.mnuDelList, Me.mnuLineDelList, Me.mnuOptions, Me.mnuUpdate, Me.mnuLineOptions, Me.mnuHistory, Me.mnuLineHistory, Me.mnuRegistration, Me.mnuLineRegistration, Me.mnuEnd})
        Me.mnuFile.Name = App.StringTable.GetString(13344)
        Me.mnuFile.Size = New System.Drawing.Size(39, 20)
        Me.mnuFile.Text = App.StringTable.GetString(13359)
        '
        'mnuOpenFile
        '
        Me.mnuOpenFile.Name = App.StringTable.GetString(13368)
        Me.mnuOpenFile.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.mnuOpenFile.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpenFile.Text = App.StringTable.GetString(13391)
        '
        'mnuOpenFromList
        '
        Me.mnuOpenFromList.Name = App.StringTable.GetString(13408)
        Me.mnuOpenFromList.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuOpenFromList.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpenFromList.Text = App.StringTable.GetString(13439)
        '
        'mnuDelList
        '
        Me.mnuDelList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelList1, Me.mnuDelList2, Me.mnuDelList3, Me.mnuDelList4, Me.mnuDelList5})
        Me.mnuDelList.Enabled = False
        Me.mnuDelList.Name = App.StringTable.GetString(13464)
        Me.mnuDelList.Size = New System.Drawing.Size(196, 22)
        Me.mnuDelList.Text = App.StringTable.GetString(13485)
        '
        'mnuDelList1
        '
        Me.mnuDelList1.Name = App.StringTable.GetString(13500)
        Me.mnuDelList1.Size = New System.Drawing.Size(120, 22)
        Me.mnuDelList1.Text = App.StringTable.GetString(13523)
        '
        'mnuDelList2
        '
        Me.mnuDelList2.Name = App.StringTable.GetString(13540)
        Me.mnuDelList2.Size = New System.Drawing.Size(120, 22)
        Me.mnuDelList2.Text = App.StringTable.GetString(13563)
        '
        'mnuDelList3
        '
        Me.mnuDelList3.Name = App.StringTable.GetString(13580)
        Me.mnuDelList3.Size = New System.Drawing.Size(120, 22)
        Me.mnuDelList3.Text = App.StringTable.GetString(13603)
        '
        'mnuDelList4
        '
        Me.mnuDelList4.Name = App.StringTable.GetString(13620)
        Me.mnuDelList4.Size = New System.Drawing.Size(120, 22)
        Me.mnuDelList4.Text = App.StringTable.GetString(13643)
        '
        'mnuDelList5
        '
        Me.mnuDelList5.Name = App.StringTable.GetString(13660)
        Me.mnuDelList5.Size = New System.Drawing.Size(120, 22)
        Me.mnuDelList5.Text = App.StringTable.GetString(13683)
        '
        'mnuLineDelList
        '
        Me.mnuLineDelList.Name = App.StringTable.GetString(13700)
        Me.mnuLineDelList.Size = New System.Drawing.Size(193, 6)
        '
        'mnuOptions
        '
        Me.mnuOptions.Name = App.StringTable.GetString(13729)
        Me.mnuOptions.Size = New System.Drawing.Size(196, 22)
        Me.mnuOptions.Text = App.StringTable.GetString(13750)
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = App.StringTable.GetString(13765)
        Me.mnuUpdate.Size = New System.Drawing.Size(196, 22)
        Me.mnuUpdate.Text = App.StringTable.GetString(13784)
        '
        'mnuLineOptions
        '
        Me.mnuLineOptions.Name = App.StringTable.GetString(13797)
        Me.mnuLineOptions.Size = New System.Drawing.Size(193, 6)
        '
        'mnuHistory
        '
        Me.mnuHistory.Name = App.StringTable.GetString(13826)
        Me.mnuHistory.Size = New System.Drawing.Size(196, 22)
        Me.mnuHistory.Text = App.StringTable.GetString(13847)
        '
        'mnuLineHistory
        '
        Me.mnuLineHistory.Name = App.StringTable.GetString(13862)
        Me.mnuLineHistory.Size = New System.Drawing.Size(193, 6)
        '
        'mnuRegistration
        '
        Me.mnuRegistration.Name = App.StringTable.GetString(13891)
        Me.mnuRegistration.Size = New System.Drawing.Size(196, 22)
        Me.mnuRegistration.Text = App.StringTable.GetString(13922)
        Me.mnuRegistration.Visible = False
        '
        'mnuLineRegistration
        '
        Me.mnuLineRegistration.Name = App.StringTable.GetString(13947)
        Me.mnuLineRegistration.Size = New System.Drawing.Size(193, 6)
        Me.mnuLineRegistration.Visible = False
        '
        'mnuEnd
        '
        Me.mnuEnd.Name = App.StringTable.GetString(13986)
        Me.mnuEnd.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuEnd.Size = New System.Drawing.Size(196, 22)
        Me.mnuEnd.Text = App.StringTable.GetString(13999)
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuTakeChanges, Me.mnuRejectChanges})
        Me.mnuEdit.Enabled = False
        Me.mnuEdit.Name = App.StringTable.GetString(14006)
        Me.mnuEdit.Size = New System.Drawing.Size(40, 20)
        Me.mnuEdit.Text = App.StringTable.GetString(2921)
        '
        'mnuUndo
        '
        Me.mnuUndo.Enabled = False
        Me.mnuUndo.Name = App.StringTable.GetString(14021)
        Me.mnuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuUndo.Size = New System.Drawing.Size(160, 22)
        Me.mnuUndo.Text = App.StringTable.GetString(7808)
        '
        'mnuTakeChanges
        '
        Me.mnuTakeChanges.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTakeChanges1, Me.mnuTakeChanges2})
        Me.mnuTakeChanges.Enabled = False
        Me.mnuTakeChanges.Name = App.StringTable.GetString(14036)
        Me.mnuTakeChanges.Size = New System.Drawing.Size(160, 22)
        Me.mnuTakeChanges.Text = App.StringTable.GetString(14065)
        '
        'mnuTakeChanges1
        '
        Me.mnuTakeChanges1.Name = App.StringTable.GetString(14088)
        Me.mnuTakeChanges1.Size = New System.Drawing.Size(158, 22)
        Me.mnuTakeChanges1.Text = App.StringTable.GetString(14119)
        '
        'mnuTakeChanges2
        '
        Me.mnuTakeChanges2.Name = App.StringTable.GetString(14144)
        Me.mnuTakeChanges2.Size = New System.Drawing.Size(158, 22)
        Me.mnuTakeChanges2.Text = App.StringTable.GetString(14175)
        '
        'mnuRejectChanges
        '
        Me.mnuRejectChanges.Enabled = False
        Me.mnuRejectChanges.Name = App.StringTable.GetString(14200)
        Me.mnuRejectChanges.Size = New System.Drawing.Size(160, 22)
        Me.mnuRejectChanges.Text = App.StringTable.GetString(14233)
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowBtnBars, Me.mnuLineView1, Me.mnuViewDetails, Me.mnuViewDetailsIcons, Me.mnuViewIcons, Me.mnuViewIconSizeMain, Me.mnuViewPreview, Me.mnuViewSorting, Me.mnuGridLines, Me.mnuLineView2, Me.mnuImgPreview, Me.mnuLineView3, Me.mnuShowSplash})
        Me.mnuView.Name = App.StringTable.GetString(14260)
        Me.mnuView.Size = New System.Drawing.Size(45, 20)
        Me.mnuView.Text = App.StringTable.GetString(14275)
        '
        'mnuShowBtnBars
        '
        Me.mnuShowBtnBars.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowTLSMain, Me.mnuShowTLSScript, Me.mnuLineShowBtnBars1, Me.mnuShowLargeIcons})
        Me.mnuShowBtnBars.Name = App.StringTable.GetString(14284)
        Me.mnuShowBtnBars.Size = New System.Drawing.Size(172, 22)
        Me.mnuShowBtnBars.Text = App.StringTable.GetString(14313)
        '
        'mnuShowTLSMain
        '
        Me.mnuShowTLSMain.Name = App.StringTable.GetString(14336)
        Me.mnuShowTLSMain.Size = New System.Drawing.Size(173, 22)
        Me.mnuShowTLSMain.Text = App.StringTable.GetString(14365)
        '
        'mnuShowTLSScript
        '
        Me.mnuShowTLSScript.Name = App.StringTable.GetString(14394)
        Me.mnuShowTLSScript.Size = New System.Drawing.Size(173, 22)
        Me.mnuShowTLSScript.Text = App.StringTable.GetString(14427)
        '
        'mnuLineShowBtnBars1
        '
        Me.mnuLineShowBtnBars1.Name = App.StringTable.GetString(14460)
        Me.mnuLineShowBtnBars1.Size = New System.Drawing.Size(170, 6)
        '
        'mnuShowLargeIcons
        '
        Me.mnuShowLargeIcons.Checked = True
        Me.mnuShowLargeIcons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuShowLargeIcons.Name = App.StringTable.GetString(14499)
        Me.mnuShowLargeIcons.Size = New System.Drawing.Size(173, 22)
        Me.mnuShowLargeIcons.Text = App.StringTable.GetString(14534)
        '
        'mnuLineView1
        '
        Me.mnuLineView1.Name = App.StringTable.GetString(14563)
        Me.mnuLineView1.Size = New System.Drawing.Size(169, 6)
        '
        'mnuViewDetails
        '
        Me.mnuViewDetails.Name = App.StringTable.GetString(14588)
        Me.mnuViewDetails.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewDetails.Text = App.StringTable.GetString(14617)
        '
        'mnuViewDetailsIcons
        '
        Me.mnuViewDetailsIcons.Name = App.StringTable.GetString(14640)
        Me.mnuViewDetailsIcons.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewDetailsIcons.Text = App.StringTable.GetString(14679)
        '
        'mnuViewIcons
        '
        Me.mnuViewIcons.Name = App.StringTable.GetString(14712)
        Me.mnuViewIcons.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewIcons.Text = App.StringTable.GetString(14737)
        '
        'mnuViewIconSizeMain
        '
        Me.mnuViewIconSizeMain.Name = App.StringTable.GetString(14756)
        Me.mnuViewIconSizeMain.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewIconSizeMain.Text = App.StringTable.GetString(14795)
        '
        'mnuViewPreview
        '
        Me.mnuViewPreview.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewPre_1, Me.mnuViewPre_2, Me.mnuViewPre_3, Me.mnuViewPre_4, Me.mnuViewPre_5, Me.mnuViewPre_6, Me.mnuViewPre_7})
        Me.mnuViewPreview.Name = App.StringTable.GetString(14828)
        Me.mnuViewPreview.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewPreview.Text = App.StringTable.GetString(14857)
        '
        'mnuViewPre_1
        '
        Me.mnuViewPre_1.Checked = True
        Me.mnuViewPre_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_1.Name = App.StringTable.GetString(14880)
        Me.mnuViewPre_1.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_1.Text = App.StringTable.GetString(14905)
        '
        'mnuViewPre_2
        '
        Me.mnuViewPre_2.Checked = True
        Me.mnuViewPre_2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_2.Name = App.StringTable.GetString(14924)
        Me.mnuViewPre_2.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_2.Text = App.StringTable.GetString(14949)
        '
        'mnuViewPre_3
        '
        Me.mnuViewPre_3.Checked = True
        Me.mnuViewPre_3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_3.Name = App.StringTable.GetString(14968)
        Me.mnuViewPre_3.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_3.Text = App.StringTable.GetString(14993)
        '
        'mnuViewPre_4
        '
        Me.mnuViewPre_4.Checked = True
        Me.mnuViewPre_4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_4.Name = App.StringTable.GetString(15012)
        Me.mnuViewPre_4.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_4.Text = App.StringTable.GetString(15037)
        '
        'mnuViewPre_5
        '
        Me.mnuViewPre_5.Checked = True
        Me.mnuViewPre_5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_5.Name = App.StringTable.GetString(15056)
        Me.mnuViewPre_5.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_5.Text = App.StringTable.GetString(15081)
        '
        'mnuViewPre_6
        '
        Me.mnuViewPre_6.Checked = True
        Me.mnuViewPre_6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_6.Name = App.StringTable.GetString(15100)
        Me.mnuViewPre_6.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_6.Text = App.StringTable.GetString(15125)
        '
        'mnuViewPre_7
        '
        Me.mnuViewPre_7.Checked = True
        Me.mnuViewPre_7.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuViewPre_7.Name = App.StringTable.GetString(15144)
        Me.mnuViewPre_7.Size = New System.Drawing.Size(133, 22)
        Me.mnuViewPre_7.Text = App.StringTable.GetString(15169)
        '
        'mnuViewSorting
        '
        Me.mnuViewSorting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewSortingUnsorted})
        Me.mnuViewSorting.Name = App.StringTable.GetString(15188)
        Me.mnuViewSorting.Size = New System.Drawing.Size(172, 22)
        Me.mnuViewSorting.Text = App.StringTable.GetString(15217)
        '
        'mnuViewSortingUnsorted
        '
        Me.mnuViewSortingUnsorted.Name = App.StringTable.GetString(15240)
        Me.mnuViewSortingUnsorted.Size = New System.Drawing.Size(190, 22)
        Me.mnuViewSortingUnsorted.Text = App.StringTable.GetString(15285)
        '
        'mnuGridLines
        '
        Me.mnuGridLines.Name = App.StringTable.GetString(15324)
        Me.mnuGridLines.Size = New System.Drawing.Size(172, 22)
        Me.mnuGridLines.Text = App.StringTable.GetString(15349)
        '
        'mnuLineView2
        '
        Me.mnuLineView2.Name = App.StringTable.GetString(15368)
        Me.mnuLineView2.Size = New System.Drawing.Size(169, 6)
        '
        'mnuImgPreview
        '
        Me.mnuImgPreview.Name = App.StringTable.GetString(15393)
        Me.mnuImgPreview.Size = New System.Drawing.Size(172, 22)
        Me.mnuImgPreview.Text = App.StringTable.GetString(15420)
        '
        'mnuLineView3
        '
        Me.mnuLineView3.Name = App.StringTable.GetString(15441)
        Me.mnuLineView3.Size = New System.Drawing.Size(169, 6)
        '
        'mnuShowSplash
        '
        Me.mnuShowSplash.Name = App.StringTable.GetString(15466)
        Me.mnuShowSplash.Size = New System.Drawing.Size(172, 22)
        Me.mnuShowSplash.Text = App.StringTable.GetString(15493)
        '
        'mnuScript
        '
        Me.mnuScript.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStartRecordScript, Me.mnuStopRecordScript, Me.mnuLineStopRecordScript, Me.mnuStartRunScript, Me.mnuRunSelectedScript})
        Me.mnuScript.Enabled = False
        Me.mnuScript.Name = App.StringTable.GetString(15514)
        Me.mnuScript.Size = New System.Drawing.Size(50, 20)
        Me.mnuScript.Text = App.StringTable.GetString(15533)
        '
        'mnuStartRecordScript
        '
        Me.mnuStartRecordScript.Name = App.StringTable.GetString(15546)
        Me.mnuStartRecordScript.Size = New System.Drawing.Size(176, 22)
        Me.mnuStartRecordScript.Text = App.StringTable.GetString(15587)
        '
        'mnuStopRecordScript
        '
        Me.mnuStopRecordScript.Enabled = False
        Me.mnuStopRecordScript.Name = App.StringTable.GetString(15622)
        Me.mnuStopRecordScript.Size = New System.Drawing.Size(176, 22)
        Me.mnuStopRecordScript.Text = App.StringTable.GetString(15661)
        '
        'mnuLineStopRecordScript
        '
        Me.mnuLineStopRecordScript.Name = App.StringTable.GetString(15694)
        Me.mnuLineStopRecordScript.Size = New System.Drawing.Size(173, 6)
        '
        'mnuStartRunScript
        '
        Me.mnuStartRunScript.Name = App.StringTable.GetString(15741)
        Me.mnuStartRunScript.Size = New System.Drawing.Size(176, 22)
        Me.mnuStartRunScript.Text = App.StringTable.GetString(15776)
        '
        'mnuRunSelectedScript
        '
        Me.mnuRunSelectedScript.Name = App.StringTable.GetString(15805)
        Me.mnuRunSelectedScript.Size = New System.Drawing.Size(176, 22)
        Me.mnuRunSelectedScript.Text = App.StringTable.GetString(15846)
        Me.mnuRunSelectedScript.Visible = False
        '
        'mnuRename
        '
        Me.mnuRename.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRename01, Me.mnuRename02, Me.mnuRename09, Me.mnuRename03, Me.mnuRename04, Me.mnuRename05, Me.mnuRename06, Me.mnuRename07, Me.mnuRename08, Me.mnuRename10, Me.mnuLineRename, Me.mnuRenameStructure, Me.mnuLineRenameStructure, Me.mnuNewNamesFromFile, Me.mnuLineRenamebyExcel, Me.mnuEditMan})
        Me.mnuRename.Enabled = False
        Me.mnuRename.Name = App.StringTable.GetString(15881)
        Me.mnuRename.Size = New System.Drawing.Size(67, 20)
        Me.mnuRename.Text = App.StringTable.GetString(15900)
        '
        'mnuRename01
        '
        Me.mnuRename01.Name = App.StringTable.GetString(15913)
        Me.mnuRename01.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.mnuRename01.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename01.Text = App.StringTable.GetString(15936)
        '
        'mnuRename02
        '
        Me.mnuRename02.Name = App.StringTable.GetString(15953)
        Me.mnuRename02.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.mnuRename02.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename02.Text = App.StringTable.GetString(15976)
        '
        'mnuRename09
        '
        Me.mnuRename09.Name = App.StringTable.GetString(15993)
        Me.mnuRename09.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.mnuRename09.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename09.Text = App.StringTable.GetString(16016)
        '
        'mnuRename03
        '
        Me.mnuRename03.Name = App.StringTable.GetString(16033)
        Me.mnuRename03.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.mnuRename03.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename03.Text = App.StringTable.GetString(16056)
        '
        'mnuRename04
        '
        Me.mnuRename04.Name = App.StringTable.GetString(16073)
        Me.mnuRename04.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.mnuRename04.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename04.Text = App.StringTable.GetString(16096)
        '
        'mnuRename05
        '
        Me.mnuRename05.Name = App.StringTable.GetString(16113)
        Me.mnuRename05.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.mnuRename05.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename05.Text = App.StringTable.GetString(16136)
        '
        'mnuRename06
        '
        Me.mnuRename06.Name = App.StringTable.GetString(16153)
        Me.mnuRename06.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.mnuRename06.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename06.Text = App.StringTable.GetString(16176)
        '
        'mnuRename07
        '
        Me.mnuRename07.Name = App.StringTable.GetString(16193)
        Me.mnuRename07.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.mnuRename07.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename07.Text = App.StringTable.GetString(16216)
        '
        'mnuRename08
        '
        Me.mnuRename08.Name = App.StringTable.GetString(16233)
        Me.mnuRename08.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.mnuRename08.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename08.Text = App.StringTable.GetString(16256)
        '
        'mnuRename10
        '
        Me.mnuRename10.Name = App.StringTable.GetString(16273)
        Me.mnuRename10.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.mnuRename10.Size = New System.Drawing.Size(215, 22)
        Me.mnuRename10.Text = App.StringTable.GetString(16296)
        '
        'mnuLineRename
        '
        Me.mnuLineRename.Name = App.StringTable.GetString(16313)
        Me.mnuLineRename.Size = New System.Drawing.Size(212, 6)
        '
        'mnuRenameStructure
        '
        Me.mnuRenameStructure.Name = App.StringTable.GetString(16340)
        Me.mnuRenameStructure.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuRenameStructure.Size = New System.Drawing.Size(215, 22)
        Me.mnuRenameStructure.Text = App.StringTable.GetString(16377)
        '
        'mnuLineRenameStructure
        '
        Me.mnuLineRenameStructure.Name = App.StringTable.GetString(16408)
        Me.mnuLineRenameStructure.Size = New System.Drawing.Size(212, 6)
        '
        'mnuNewNamesFromFile
        '
        Me.mnuNewNamesFromFile.Name = App.StringTable.GetString(16453)
        Me.mnuNewNamesFromFile.Size = New System.Drawing.Size(215, 22)
        Me.mnuNewNamesFromFile.Text = App.StringTable.GetString(16492)
        '
        'mnuLineRenamebyExcel
        '
        Me.mnuLineRenamebyExcel.Name = App.StringTable.GetString(16525)
        Me.mnuLineRenamebyExcel.Size = New System.Drawing.Size(212, 6)
        '
        'mnuEditMan
        '
        Me.mnuEditMan.Name = App.StringTable.GetString(16566)
        Me.mnuEditMan.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.mnuEditMan.Size = New System.Drawing.Size(215, 22)
        Me.mnuEditMan.Text = App.StringTable.GetString(16587)
        '
        'mnuSpecial
        '
        Me.mnuSpecial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileList, Me.mnuLineSpecial1, Me.mnuMP3List, Me.mnuID3Data1, Me.mnuID3Data2, Me.mnuLineSpecial2, Me.mnuEXIFList, Me.mnuPictureIndex, Me.mnuLineSpecial3, Me.mnuCopyFiles, Me.mnuMoveFiles, Me.mnuLineSpecial4, Me.mnuExperts})
        Me.mnuSpecial.Enabled = False
        Me.mnuSpecial.Name = App.StringTable.GetString(16602)
        Me.mnuSpecial.Size = New System.Drawing.Size(60, 20)
        Me.mnuSpecial.Text = App.StringTable.GetString(16623)
        '
        'mnuFileList
        '
        Me.mnuFileList.Name = App.StringTable.GetString(16638)
        Me.mnuFileList.Size = New System.Drawing.Size(141, 22)
        Me.mnuFileList.Text = App.StringTable.GetString(16661)
        '
        'mnuLineSpecial1
        '
        Me.mnuLineSpecial1.Name = App.StringTable.GetString(16678)
        Me.mnuLineSpecial1.Size = New System.Drawing.Size(138, 6)
        '
        'mnuMP3List
        '
        Me.mnuMP3List.Name = App.StringTable.GetString(16709)
        Me.mnuMP3List.Size = New System.Drawing.Size(141, 22)
        Me.mnuMP3List.Text = App.StringTable.GetString(16730)
        '
        'mnuID3Data1
        '
        Me.mnuID3Data1.Name = App.StringTable.GetString(16745)
        Me.mnuID3Data1.Size = New System.Drawing.Size(141, 22)
        Me.mnuID3Data1.Text = App.StringTable.GetString(16768)
        '
        'mnuID3Data2
        '
        Me.mnuID3Data2.Name = App.StringTable.GetString(16785)
        Me.mnuID3Data2.Size = New System.Drawing.Size(141, 22)
        Me.mnuID3Data2.Text = App.StringTable.GetString(16808)
        '
        'mnuLineSpecial2
        '
        Me.mnuLineSpecial2.Name = App.StringTable.GetString(16825)
        Me.mnuLineSpecial2.Size = New System.Drawing.Size(138, 6)
        '
        'mnuEXIFList
        '
        Me.mnuEXIFList.Name = App.StringTable.GetString(16856)
        Me.mnuEXIFList.Size = New System.Drawing.Size(141, 22)
        Me.mnuEXIFList.Text = App.StringTable.GetString(16879)
        '
        'mnuPictureIndex
        '
        Me.mnuPictureIndex.Name = App.StringTable.GetString(16896)
        Me.mnuPictureIndex.Size = New System.Drawing.Size(141, 22)
        Me.mnuPictureIndex.Text = App.StringTable.GetString(16927)
        '
        'mnuLineSpecial3
        '
        Me.mnuLineSpecial3.Name = App.StringTable.GetString(16952)
        Me.mnuLineSpecial3.Size = New System.Drawing.Size(138, 6)
        '
        'mnuCopyFiles
        '
        Me.mnuCopyFiles.Name = App.StringTable.GetString(16983)
        Me.mnuCopyFiles.Size = New System.Drawing.Size(141, 22)
        Me.mnuCopyFiles.Text = App.StringTable.GetString(17008)
        '
        'mnuMoveFiles
        '
        Me.mnuMoveFiles.Name = App.StringTable.GetString(17027)
        Me.mnuMoveFiles.Size = New System.Drawing.Size(141, 22)
        Me.mnuMoveFiles.Text = App.StringTable.GetString(17052)
        '
        'mnuLineSpecial4
        '
        Me.mnuLineSpecial4.Name = App.StringTable.GetString(17071)
        Me.mnuLineSpecial4.Size = New System.Drawing.Size(138, 6)
        '
        'mnuExperts
        '
        Me.mnuExperts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileAttributes, Me.mnuDeleteFiles1, Me.mnuDeleteFiles2})
        Me.mnuExperts.Name = App.StringTable.GetString(17102)
        Me.mnuExperts.Size = New System.Drawing.Size(141, 22)
        Me.mnuExperts.Text = App.StringTable.GetString(17123)
        '
        'mnuFileAttributes
        '
        Me.mnuFileAttributes.Name = App.StringTable.GetString(17138)
        Me.mnuFileAttributes.Size = New System.Drawing.Size(145, 22)
        Me.mnuFileAttributes.Text = App.StringTable.GetString(17173)
        '
        'mnuDeleteFiles1
        '
        Me.mnuDeleteFiles1.Name = App.StringTable.GetString(17202)
        Me.mnuDeleteFiles1.Size = New System.Drawing.Size(145, 22)
        Me.mnuDeleteFiles1.Text = App.StringTable.GetString(17233)
        '
        'mnuDeleteFiles2
        '
        Me.mnuDeleteFiles2.Name = App.StringTable.GetString(17258)
        Me.mnuDeleteFiles2.Size = New System.Drawing.Size(145, 22)
        Me.mnuDeleteFiles2.Text = App.StringTable.GetString(17289)
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSyncFolders, Me.mnuFindDuplications})
        Me.mnuTools.Name = App.StringTable.GetString(17314)
        Me.mnuTools.Size = New System.Drawing.Size(49, 20)
        Me.mnuTools.Text = App.StringTable.GetString(17331)
        '
        'mnuSyncFolders
        '
        Me.mnuSyncFolders.Name = App.StringTable.GetString(17342)
        Me.mnuSyncFolders.Size = New System.Drawing.Size(167, 22)
        Me.mnuSyncFolders.Text = App.StringTable.GetString(17371)
        '
        'mnuFindDuplications
        '
        Me.mnuFindDuplications.Name = App.StringTable.GetString(17394)
        Me.mnuFindDuplications.Size = New System.Drawing.Size(167, 22)
        Me.mnuFindDuplications.Text = App.StringTable.GetString(17433)
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowAssistant, Me.mnuLineHelp1, Me.mnuHelpContent, Me.mnuLineHelpContent, Me.mnuInfo})
        Me.mnuHelp.Name = App.StringTable.GetString(17466)
        Me.mnuHelp.Size = New System.Drawing.Size(45, 20)
        Me.mnuHelp.Text = App.StringTable.GetString(17481)
        '
        'mnuShowAssistant
        '
        Me.mnuShowAssistant.Name = App.StringTable.GetString(17490)
        Me.mnuShowAssistant.Size = New System.Drawing.Size(156, 22)
        Me.mnuShowAssistant.Text = App.StringTable.GetString(17523)
        '
        'mnuLineHelp1
        '
        Me.mnuLineHelp1.Name = App.StringTable.GetString(17550)
        Me.mnuLineHelp1.Size = New System.Drawing.Size(153, 6)
        '
        'mnuHelpContent
        '
        Me.mnuHelpContent.Name = App.StringTable.GetString(17575)
        Me.mnuHelpContent.Size = New System.Drawing.Size(156, 22)
        Me.mnuHelpContent.Text = App.StringTable.GetString(17604)
        '
        'mnuLineHelpContent
        '
        Me.mnuLineHelpContent.Name = App.StringTable.GetString(17627)
        Me.mnuLineHelpContent.Size = New System.Drawing.Size(153, 6)
        '
        'mnuInfo
        '
        Me.mnuInfo.Name = App.StringTable.GetString(17664)
        Me.mnuInfo.Size = New System.Drawing.Size(156, 22)
        Me.mnuInfo.Text = App.StringTable.GetString(17679)
        '
        'mnuTest
        '
        Me.mnuTest.Enabled = False
        Me.mnuTest.Name = App.StringTable.GetString(17688)
        Me.mnuTest.Size = New System.Drawing.Size(42, 20)
        Me.mnuTest.Text = App.StringTable.GetString(17703)
        Me.mnuTest.Visible = False
        '
        'tlsMain
        '
        Me.tlsMain.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.tlsMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tlsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsMain_OpenFile, Me.tlsMain_DelList, Me.tlsMain_Separator2, Me.tlsMain_TakeChanges, Me.tlsMain_RejectChanges, Me.tlsMain_Undo, Me.tlsMain_Separator3, Me.tlsMain_Rename01, Me.tlsMain_Rename02, Me.tlsMain_Rename09, Me.tlsMain_Rename03, Me.tlsMain_Rename04, Me.tlsMain_Rename05, Me.tlsMain_Rename06, Me.tlsMain_Rename07, Me.tlsMain_Rename08, Me.tlsMain_Rename10, Me.tlsMain_Separator4, Me.tlsMain_Rename99, Me.tlsMain_Separator5, Me.tlsMain_lstApplyTo, Me.tlsMain_Separator6, Me.tlsMain_ImgPreview, Me.tlsMain_Options})
        Me.tlsMain.Location = New System.Drawing.Point(0, 24)
        Me.tlsMain.Name = App.StringTable.GetString(17712)
        Me.tlsMain.Padding = New System.Windows.Forms.Padding(0)
        Me.tlsMain.Size = New System.Drawing.Size(954, 39)
        Me.tlsMain.TabIndex = 22
        Me.tlsMain.TabStop = True
        '
        'tlsMain_OpenFile
        '
        Me.tlsMain_OpenFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_OpenFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsMain_OpenFile_Standard, Me.tlsMain_OpenFile_Power})
        Me.tlsMain_OpenFile.Image = Global.App.Icons.Open_32
        Me.tlsMain_OpenFile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_OpenFile.ImageTransparentColor = System.Drawing.Color.White
        Me.tlsMain_OpenFile.Name = App.StringTable.GetString(17727)
        Me.tlsMain_OpenFile.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_OpenFile.ResourceName = App.StringTable.GetString(17760)
        Me.tlsMain_OpenFile.Size = New System.Drawing.Size(53, 36)
        Me.tlsMain_OpenFile.Tag = App.StringTable.GetString(13368)
        '
        'tlsMain_OpenFile_Standard
        '
        Me.tlsMain_OpenFile_Standard.Name = App.StringTable.GetString(17769)
        Me.tlsMain_OpenFile_Standard.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_OpenFile_Standard.Tag = App.StringTable.GetString(17820)
        Me.tlsMain_OpenFile_Standard.Text = App.StringTable.GetString(275)
        '
        'tlsMain_OpenFile_Power
        '
        Me.tlsMain_OpenFile_Power.Name = App.StringTable.GetString(17845)
        Me.tlsMain_OpenFile_Power.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_OpenFile_Power.Tag = App.StringTable.GetString(17890)
        Me.tlsMain_OpenFile_Power.Text = App.StringTable.GetString(275)
        '
        'tlsMain_DelList
        '
        Me.tlsMain_DelList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_DelList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsMain_DelList_All, Me.tlsMain_DelList_Selected, Me.tlsMain_DelList_Unselected, Me.tlsMain_DelList_Changed, Me.tlsMain_DelList_Unchanged})
        Me.tlsMain_DelList.Enabled = False
        Me.tlsMain_DelList.Image = Global.App.Icons.DelList_32
        Me.tlsMain_DelList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_DelList.Name = App.StringTable.GetString(17915)
        Me.tlsMain_DelList.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_DelList.ResourceName = App.StringTable.GetString(13485)
        Me.tlsMain_DelList.Size = New System.Drawing.Size(53, 36)
        Me.tlsMain_DelList.Tag = App.StringTable.GetString(13464)
        Me.tlsMain_DelList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_DelList_All
        '
        Me.tlsMain_DelList_All.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlsMain_DelList_All.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsMain_DelList_All.Name = App.StringTable.GetString(17946)
        Me.tlsMain_DelList_All.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_DelList_All.Tag = App.StringTable.GetString(13500)
        Me.tlsMain_DelList_All.Text = App.StringTable.GetString(275)
        '
        'tlsMain_DelList_Selected
        '
        Me.tlsMain_DelList_Selected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlsMain_DelList_Selected.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsMain_DelList_Selected.Name = App.StringTable.GetString(17985)
        Me.tlsMain_DelList_Selected.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_DelList_Selected.Tag = App.StringTable.GetString(13540)
        Me.tlsMain_DelList_Selected.Text = App.StringTable.GetString(275)
        '
        'tlsMain_DelList_Unselected
        '
        Me.tlsMain_DelList_Unselected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlsMain_DelList_Unselected.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsMain_DelList_Unselected.Name = App.StringTable.GetString(18034)
        Me.tlsMain_DelList_Unselected.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_DelList_Unselected.Tag = App.StringTable.GetString(13580)
        Me.tlsMain_DelList_Unselected.Text = App.StringTable.GetString(275)
        '
        'tlsMain_DelList_Changed
        '
        Me.tlsMain_DelList_Changed.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlsMain_DelList_Changed.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsMain_DelList_Changed.Name = App.StringTable.GetString(18087)
        Me.tlsMain_DelList_Changed.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_DelList_Changed.Tag = App.StringTable.GetString(13620)
        Me.tlsMain_DelList_Changed.Text = App.StringTable.GetString(275)
        '
        'tlsMain_DelList_Unchanged
        '
        Me.tlsMain_DelList_Unchanged.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tlsMain_DelList_Unchanged.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsMain_DelList_Unchanged.Name = App.StringTable.GetString(18134)
        Me.tlsMain_DelList_Unchanged.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_DelList_Unchanged.Tag = App.StringTable.GetString(13660)
        Me.tlsMain_DelList_Unchanged.Text = App.StringTable.GetString(275)
        '
        'tlsMain_Separator2
        '
        Me.tlsMain_Separator2.Name = App.StringTable.GetString(18185)
        Me.tlsMain_Separator2.Size = New System.Drawing.Size(6, 39)
        '
        'tlsMain_TakeChanges
        '
        Me.tlsMain_TakeChanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_TakeChanges.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsMain_TakeChanges1, Me.tlsMain_TakeChanges2})
        Me.tlsMain_TakeChanges.Enabled = False
        Me.tlsMain_TakeChanges.Image = Global.App.Icons.OK_32
        Me.tlsMain_TakeChanges.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_TakeChanges.Name = App.StringTable.GetString(18222)
        Me.tlsMain_TakeChanges.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_TakeChanges.ResourceName = App.StringTable.GetString(683)
        Me.tlsMain_TakeChanges.Size = New System.Drawing.Size(53, 36)
        Me.tlsMain_TakeChanges.Tag = ""
        Me.tlsMain_TakeChanges.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_TakeChanges1
        '
        Me.tlsMain_TakeChanges1.Name = App.StringTable.GetString(18261)
        Me.tlsMain_TakeChanges1.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_TakeChanges1.Tag = App.StringTable.GetString(14088)
        Me.tlsMain_TakeChanges1.Text = App.StringTable.GetString(275)
        '
        'tlsMain_TakeChanges2
        '
        Me.tlsMain_TakeChanges2.Name = App.StringTable.GetString(18302)
        Me.tlsMain_TakeChanges2.Size = New System.Drawing.Size(81, 22)
        Me.tlsMain_TakeChanges2.Tag = App.StringTable.GetString(14144)
        Me.tlsMain_TakeChanges2.Text = App.StringTable.GetString(275)
        '
        'tlsMain_RejectChanges
        '
        Me.tlsMain_RejectChanges.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_RejectChanges.Enabled = False
        Me.tlsMain_RejectChanges.Image = Global.App.Icons.Cancel_32
        Me.tlsMain_RejectChanges.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_RejectChanges.Name = App.StringTable.GetString(18343)
        Me.tlsMain_RejectChanges.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_RejectChanges.ResourceName = App.StringTable.GetString(18386)
        Me.tlsMain_RejectChanges.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_RejectChanges.Tag = App.StringTable.GetString(14200)
        Me.tlsMain_RejectChanges.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Undo
        '
        Me.tlsMain_Undo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Undo.Enabled = False
        Me.tlsMain_Undo.Image = Global.App.Icons.Undo_32
        Me.tlsMain_Undo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Undo.Name = App.StringTable.GetString(18399)
        Me.tlsMain_Undo.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Undo.ResourceName = App.StringTable.GetString(7808)
        Me.tlsMain_Undo.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Undo.Tag = App.StringTable.GetString(14021)
        Me.tlsMain_Undo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Separator3
        '
        Me.tlsMain_Separator3.Name = App.StringTable.GetString(18424)
        Me.tlsMain_Separator3.Size = New System.Drawing.Size(6, 39)
        '
        'tlsMain_Rename01
        '
        Me.tlsMain_Rename01.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename01.Enabled = False
        Me.tlsMain_Rename01.Image = Global.App.Icons.Rename_Numbering_32
        Me.tlsMain_Rename01.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename01.Name = App.StringTable.GetString(18461)
        Me.tlsMain_Rename01.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename01.ResourceName = App.StringTable.GetString(18494)
        Me.tlsMain_Rename01.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename01.Tag = App.StringTable.GetString(15913)
        Me.tlsMain_Rename01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename02
        '
        Me.tlsMain_Rename02.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename02.Enabled = False
        Me.tlsMain_Rename02.Image = Global.App.Icons.Rename_Renumbering_32
        Me.tlsMain_Rename02.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename02.Name = App.StringTable.GetString(18527)
        Me.tlsMain_Rename02.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename02.ResourceName = App.StringTable.GetString(18560)
        Me.tlsMain_Rename02.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename02.Tag = App.StringTable.GetString(15953)
        Me.tlsMain_Rename02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename09
        '
        Me.tlsMain_Rename09.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename09.Enabled = False
        Me.tlsMain_Rename09.Image = Global.App.Icons.Rename_DateTime_32
        Me.tlsMain_Rename09.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename09.Name = App.StringTable.GetString(18597)
        Me.tlsMain_Rename09.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename09.ResourceName = App.StringTable.GetString(18630)
        Me.tlsMain_Rename09.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename09.Tag = App.StringTable.GetString(15993)
        Me.tlsMain_Rename09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename03
        '
        Me.tlsMain_Rename03.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename03.Enabled = False
        Me.tlsMain_Rename03.Image = Global.App.Icons.Rename_Fileextension_32
        Me.tlsMain_Rename03.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename03.Name = App.StringTable.GetString(18661)
        Me.tlsMain_Rename03.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename03.ResourceName = App.StringTable.GetString(18694)
        Me.tlsMain_Rename03.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename03.Tag = App.StringTable.GetString(16033)
        Me.tlsMain_Rename03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename04
        '
        Me.tlsMain_Rename04.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename04.Enabled = False
        Me.tlsMain_Rename04.Image = Global.App.Icons.Rename_Capitalization_32
        Me.tlsMain_Rename04.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename04.Name = App.StringTable.GetString(18735)
        Me.tlsMain_Rename04.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename04.ResourceName = App.StringTable.GetString(18768)
        Me.tlsMain_Rename04.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename04.Tag = App.StringTable.GetString(16073)
        Me.tlsMain_Rename04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename05
        '
        Me.tlsMain_Rename05.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename05.Enabled = False
        Me.tlsMain_Rename05.Image = Global.App.Icons.Rename_PrefixSuffix_32
        Me.tlsMain_Rename05.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename05.Name = App.StringTable.GetString(18811)
        Me.tlsMain_Rename05.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename05.ResourceName = App.StringTable.GetString(18844)
        Me.tlsMain_Rename05.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename05.Tag = App.StringTable.GetString(16113)
        Me.tlsMain_Rename05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename06
        '
        Me.tlsMain_Rename06.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename06.Enabled = False
        Me.tlsMain_Rename06.Image = Global.App.Icons.Rename_Remove_32
        Me.tlsMain_Rename06.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename06.Name = App.StringTable.GetString(18883)
        Me.tlsMain_Rename06.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename06.ResourceName = App.StringTable.GetString(18916)
        Me.tlsMain_Rename06.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename06.Tag = App.StringTable.GetString(16153)
        Me.tlsMain_Rename06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename07
        '
        Me.tlsMain_Rename07.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename07.Enabled = False
        Me.tlsMain_Rename07.Image = Global.App.Icons.Rename_Insert_32
        Me.tlsMain_Rename07.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename07.Name = App.StringTable.GetString(18943)
        Me.tlsMain_Rename07.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename07.ResourceName = App.StringTable.GetString(18976)
        Me.tlsMain_Rename07.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename07.Tag = App.StringTable.GetString(16193)
        Me.tlsMain_Rename07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename08
        '
        Me.tlsMain_Rename08.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename08.Enabled = False
        Me.tlsMain_Rename08.Image = Global.App.Icons.Rename_Move_32
        Me.tlsMain_Rename08.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename08.Name = App.StringTable.GetString(19003)
        Me.tlsMain_Rename08.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename08.ResourceName = App.StringTable.GetString(19036)
        Me.tlsMain_Rename08.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename08.Tag = App.StringTable.GetString(16233)
        Me.tlsMain_Rename08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Rename10
        '
        Me.tlsMain_Rename10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename10.Enabled = False
        Me.tlsMain_Rename10.Image = Global.App.Icons.Rename_Trim_32
        Me.tlsMain_Rename10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename10.Name = App.StringTable.GetString(19059)
        Me.tlsMain_Rename10.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename10.ResourceName = App.StringTable.GetString(19092)
        Me.tlsMain_Rename10.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename10.Tag = App.StringTable.GetString(16273)
        Me.tlsMain_Rename10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Separator4
        '
        Me.tlsMain_Separator4.Name = App.StringTable.GetString(19115)
        Me.tlsMain_Separator4.Size = New System.Drawing.Size(6, 39)
        '
        'tlsMain_Rename99
        '
        Me.tlsMain_Rename99.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Rename99.Enabled = False
        Me.tlsMain_Rename99.Image = Global.App.Icons.Rename_NameStructure_32
        Me.tlsMain_Rename99.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Rename99.Name = App.StringTable.GetString(19152)
        Me.tlsMain_Rename99.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tlsMain_Rename99.ResourceName = App.StringTable.GetString(19185)
        Me.tlsMain_Rename99.Size = New System.Drawing.Size(41, 36)
        Me.tlsMain_Rename99.Tag = App.StringTable.GetString(16340)
        Me.tlsMain_Rename99.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Separator5
        '
        Me.tlsMain_Separator5.Name = App.StringTable.GetString(19226)
        Me.tlsMain_Separator5.Size = New System.Drawing.Size(6, 39)
        '
        'tlsMain_lstApplyTo
        '
        Me.tlsMain_lstApplyTo.AutoSize = False
        Me.tlsMain_lstApplyTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tlsMain_lstApplyTo.DropDownWidth = 200
        Me.tlsMain_lstApplyTo.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.tlsMain_lstApplyTo.Name = App.StringTable.GetString(19263)
        Me.tlsMain_lstApplyTo.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlsMain_lstApplyTo.Size = New System.Drawing.Size(0, 23)
        '
        'tlsMain_Separator6
        '
        Me.tlsMain_Separator6.Name = App.StringTable.GetString(19300)
        Me.tlsMain_Separator6.Size = New System.Drawing.Size(6, 39)
        '
        'tlsMain_ImgPreview
        '
        Me.tlsMain_ImgPreview.CheckOnClick = True
        Me.tlsMain_ImgPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_ImgPreview.Image = Global.App.Icons.imgPreview_32
        Me.tlsMain_ImgPreview.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_ImgPreview.Name = App.StringTable.GetString(19337)
        Me.tlsMain_ImgPreview.ResourceName = App.StringTable.GetString(19374)
        Me.tlsMain_ImgPreview.Size = New System.Drawing.Size(36, 36)
        Me.tlsMain_ImgPreview.Tag = App.StringTable.GetString(15393)
        Me.tlsMain_ImgPreview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsMain_Options
        '
        Me.tlsMain_Options.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsMain_Options.Image = Global.App.Icons.Settings_32
        Me.tlsMain_Options.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsMain_Options.Name = App.StringTable.GetString(19395)
        Me.tlsMain_Options.ResourceName = App.StringTable.GetString(12017)
        Me.tlsMain_Options.Size = New System.Drawing.Size(36, 36)
        Me.tlsMain_Options.Tag = App.StringTable.GetString(13729)
        Me.tlsMain_Options.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsScript
        '
        Me.tlsScript.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.tlsScript.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsScript_StartRecord, Me.tlsScript_StopRecord, Me.tlsScript_Separator1, Me.tlsScript_StartRun, Me.tlsScript_Separator2, Me.tlsScript_Blank1, Me.tlsScript_cmbSelected, Me.tlsScript_RunSelected})
        Me.tlsScript.Location = New System.Drawing.Point(0, 63)
        Me.tlsScript.Name = App.StringTable.GetString(19426)
        Me.tlsScript.Size = New System.Drawing.Size(954, 39)
        Me.tlsScript.TabIndex = 23
        '
        'tlsScript_StartRecord
        '
        Me.tlsScript_StartRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsScript_StartRecord.Enabled = False
        Me.tlsScript_StartRecord.Image = Global.App.Icons.Script_Record_32
        Me.tlsScript_StartRecord.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsScript_StartRecord.Name = App.StringTable.GetString(19445)
        Me.tlsScript_StartRecord.ResourceName = App.StringTable.GetString(19488)
        Me.tlsScript_StartRecord.Size = New System.Drawing.Size(36, 36)
        Me.tlsScript_StartRecord.Tag = App.StringTable.GetString(15546)
        Me.tlsScript_StartRecord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsScript_StopRecord
        '
        Me.tlsScript_StopRecord.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsScript_StopRecord.Enabled = False
        Me.tlsScript_StopRecord.Image = Global.App.Icons.Script_StopRecording_32
        Me.tlsScript_StopRecord.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsScript_StopRecord.Name = App.StringTable.GetString(19515)
        Me.tlsScript_StopRecord.ResourceName = App.StringTable.GetString(19556)
        Me.tlsScript_StopRecord.Size = New System.Drawing.Size(36, 36)
        Me.tlsScript_StopRecord.Tag = App.StringTable.GetString(15622)
        Me.tlsScript_StopRecord.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsScript_Separator1
        '
        Me.tlsScript_Separator1.Name = App.StringTable.GetString(19597)
        Me.tlsScript_Separator1.Size = New System.Drawing.Size(6, 39)
        '
        'tlsScript_StartRun
        '
        Me.tlsScript_StartRun.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsScript_StartRun.Enabled = False
        Me.tlsScript_StartRun.Image = Global.App.Icons.Script_StartRun_32
        Me.tlsScript_StartRun.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsScript_StartRun.Name = App.StringTable.GetString(19638)
        Me.tlsScript_StartRun.ResourceName = App.StringTable.GetString(19675)
        Me.tlsScript_StartRun.Size = New System.Drawing.Size(36, 36)
        Me.tlsScript_StartRun.Tag = App.StringTable.GetString(15741)
        Me.tlsScript_StartRun.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsScript_Separator2
        '
        Me.tlsScript_Separator2.Name = App.StringTable.GetString(19706)
        Me.tlsScript_Separator2.Size = New System.Drawing.Size(6, 39)
        '
        'tlsScript_Blank1
        '
        Me.tlsScript_Blank1.AutoSize = False
        Me.tlsScript_Blank1.Name = App.StringTable.GetString(19747)
        Me.tlsScript_Blank1.Size = New System.Drawing.Size(20, 36)
        '
        'tlsScript_cmbSelected
        '
        Me.tlsScript_cmbSelected.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tlsScript_cmbSelected.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlsScript_cmbSelected.Name = App.StringTable.GetString(19780)
        Me.tlsScript_cmbSelected.Size = New System.Drawing.Size(300, 39)
        '
        'tlsScript_RunSelected
        '
        Me.tlsScript_RunSelected.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsScript_RunSelected.Image = Global.App.Icons.Script_Execute_32
        Me.tlsScript_RunSelected.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsScript_RunSelected.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tlsScript_RunSelected.Name = App.StringTable.GetString(19823)
        Me.tlsScript_RunSelected.ResourceName = App.StringTable.GetString(19866)
        Me.tlsScript_RunSelected.Size = New System.Drawing.Size(36, 36)
        Me.tlsScript_RunSelected.Tag = App.StringTable.GetString(15805)
        '
        'pctStatus
        '
        Me.pctStatus.BackColor = System.Drawing.SystemColors.Control
        Me.pctStatus.Controls.Add(Me.Picture1)
        Me.pctStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.pctStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pctStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pctStatus.Location = New System.Drawing.Point(0, 486)
        Me.pctStatus.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.pctStatus.Name = App.StringTable.GetString(19895)
        Me.pctStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pctStatus.Size = New System.Drawing.Size(954, 96)
        Me.pctStatus.TabIndex = 26
        Me.pctStatus.TabStop = True
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.lblTemp)
        Me.Picture1.Controls.Add(Me.lbl1_1)
        Me.Picture1.Controls.Add(Me.lbl1_2)
        Me.Picture1.Controls.Add(Me.lbl1_3)
        Me.Picture1.Controls.Add(Me.lbl2_1)
        Me.Picture1.Controls.Add(Me.lbl2_2)
        Me.Picture1.Controls.Add(Me.lbl2_3)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(29, 11)
        Me.Picture1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Picture1.Name = App.StringTable.GetString(19914)
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(793, 74)
        Me.Picture1.TabIndex = 2
        Me.Picture1.TabStop = True
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.BackColor = System.Drawing.Color.Blue
        Me.lblTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTemp.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.Color.White
        Me.lblTemp.Location = New System.Drawing.Point(491, 21)
        Me.lblTemp.Name = App.StringTable.GetString(19931)
        Me.lblTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTemp.Size = New System.Drawing.Size(51, 15)
        Me.lblTemp.TabIndex = 22
        Me.lblTemp.Text = App.StringTable.GetString(19931)
        Me.lblTemp.Visible = False
        '
        'lbl1_1
        '
        Me.lbl1_1.AutoSize = True
        Me.lbl1_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1_1.Location = New System.Drawing.Point(5, 4)
        Me.lbl1_1.Name = App.StringTable.GetString(19946)
        Me.lbl1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1_1.Size = New System.Drawing.Size(14, 15)
        Me.lbl1_1.TabIndex = 8
        Me.lbl1_1.Text = App.StringTable.GetString(275)
        '
        'lbl1_2
        '
        Me.lbl1_2.AutoSize = True
        Me.lbl1_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1_2.Location = New System.Drawing.Point(5, 27)
        Me.lbl1_2.Name = App.StringTable.GetString(19959)
        Me.lbl1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1_2.Size = New System.Drawing.Size(14, 15)
        Me.lbl1_2.TabIndex = 7
        Me.lbl1_2.Text = App.StringTable.GetString(275)
        '
        'lbl1_3
        '
        Me.lbl1_3.AutoSize = True
        Me.lbl1_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1_3.Location = New System.Drawing.Point(5, 47)
        Me.lbl1_3.Name = App.StringTable.GetString(19972)
        Me.lbl1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1_3.Size = New System.Drawing.Size(14, 15)
        Me.lbl1_3.TabIndex = 6
        Me.lbl1_3.Text = App.StringTable.GetString(275)
        '
        'lbl2_1
        '
        Me.lbl2_1.AutoSize = True
        Me.lbl2_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2_1.Location = New System.Drawing.Point(261, 4)
        Me.lbl2_1.Name = App.StringTable.GetString(19985)
        Me.lbl2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2_1.Size = New System.Drawing.Size(0, 15)
        Me.lbl2_1.TabIndex = 5
        '
        'lbl2_2
        '
        Me.lbl2_2.AutoSize = True
        Me.lbl2_2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2_2.Location = New System.Drawing.Point(261, 27)
        Me.lbl2_2.Name = App.StringTable.GetString(19998)
        Me.lbl2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2_2.Size = New System.Drawing.Size(0, 15)
        Me.lbl2_2.TabIndex = 4
        '
        'lbl2_3
        '
        Me.lbl2_3.AutoSize = True
        Me.lbl2_3.BackColor = System.Drawing.Color.Transparent
        Me.lbl2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2_3.Location = New System.Drawing.Point(261, 47)
        Me.lbl2_3.Name = App.StringTable.GetString(20011)
        Me.lbl2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2_3.Size = New System.Drawing.Size(0, 15)
        Me.lbl2_3.TabIndex = 3
        '
        'imgListPreviewDummy
        '
        Me.imgListPreviewDummy.ImageStream = CType(resources.GetObject(App.StringTable.GetString(20024)), System.Windows.Forms.ImageListStreamer)
        Me.imgListPreviewDummy.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.imgListPreviewDummy.Images.SetKeyName(0, App.StringTable.GetString(20087))
        '
        'imgListPreview
        '
        Me.imgListPreview.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgListPreview.ImageSize = New System.Drawing.Size(2, 2)
        Me.imgListPreview.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'tttMain
        '
        Me.tttMain.UseAnimation = False
        Me.tttMain.UseFading = False
        '
        'dlgOpen
        '
        Me.dlgOpen.Multiselect = True
        Me.dlgOpen.ShowReadOnly = True
        '
        'tlsLeft
        '
        Me.tlsLeft.Dock = System.Windows.Forms.DockStyle.None
        Me.tlsLeft.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlsLeft_EditMan, Me.tlsLeft_Del1File, Me.tlsLeft_Properties, Me.tlsLeft_CancelAction})
        Me.tlsLeft.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.tlsLeft.Location = New System.Drawing.Point(0, 495)
        Me.tlsLeft.Name = App.StringTable.GetString(20098)
        Me.tlsLeft.Size = New System.Drawing.Size(24, 100)
        Me.tlsLeft.TabIndex = 18
        '
        'tlsLeft_EditMan
        '
        Me.tlsLeft_EditMan.AutoSize = False
        Me.tlsLeft_EditMan.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsLeft_EditMan.Enabled = False
        Me.tlsLeft_EditMan.Image = Global.App.Icons.EditMan
        Me.tlsLeft_EditMan.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsLeft_EditMan.Name = App.StringTable.GetString(20113)
        Me.tlsLeft_EditMan.Size = New System.Drawing.Size(23, 22)
        Me.tlsLeft_EditMan.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsLeft_Del1File
        '
        Me.tlsLeft_Del1File.AutoSize = False
        Me.tlsLeft_Del1File.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsLeft_Del1File.Enabled = False
        Me.tlsLeft_Del1File.Image = Global.App.Icons.DelList_16
        Me.tlsLeft_Del1File.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsLeft_Del1File.Name = App.StringTable.GetString(20144)
        Me.tlsLeft_Del1File.Size = New System.Drawing.Size(23, 22)
        Me.tlsLeft_Del1File.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsLeft_Properties
        '
        Me.tlsLeft_Properties.AutoSize = False
        Me.tlsLeft_Properties.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsLeft_Properties.Enabled = False
        Me.tlsLeft_Properties.Image = Global.App.Icons.Properties
        Me.tlsLeft_Properties.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsLeft_Properties.Name = App.StringTable.GetString(20177)
        Me.tlsLeft_Properties.Size = New System.Drawing.Size(22, 22)
        Me.tlsLeft_Properties.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlsLeft_CancelAction
        '
        Me.tlsLeft_CancelAction.AutoSize = False
        Me.tlsLeft_CancelAction.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsLeft_CancelAction.Enabled = False
        Me.tlsLeft_CancelAction.Image = Global.App.Icons.Cancel_16
        Me.tlsLeft_CancelAction.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsLeft_CancelAction.Name = App.StringTable.GetString(20214)
        Me.tlsLeft_CancelAction.Size = New System.Drawing.Size(23, 22)
        Me.tlsLeft_CancelAction.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Status
        '
        Me.Status.AutoSize = False
        Me.Status.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.Status.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.Status.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.Status.Margin = New System.Windows.Forms.Padding(0)
        Me.Status.Name = App.StringTable.GetString(6457)
        Me.Status.Size = New System.Drawing.Size(25, 28)
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stbMain
        '
        Me.stbMain.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!)
        Me.stbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.Status})
        Me.stbMain.Location = New System.Drawing.Point(0, 582)
        Me.stbMain.Margin = New System.Windows.Forms.Padding(25, 0, 0, 0)
        Me.stbMain.Name = App.StringTable.GetString(20255)
        Me.stbMain.Padding = New System.Windows.Forms.Padding(1, 0, 13, 0)
        Me.stbMain.Size = New System.Drawing.Size(954, 28)
        Me.stbMain.TabIndex = 25
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = App.StringTable.GetString(20270)
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(19, 23)
        Me.ToolStripStatusLabel1.Text = App.StringTable.GetString(20313)
        '
        'mnuContext
        '
        Me.mnuContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContext_EditMan, Me.mnuContext_Del1File, Me.mnuContext_Line1, Me.mnuContext_CopyName1, Me.mnuContext_CopyName2, Me.mnuContext_CopyLink, Me.mnuContext_Line2, Me.mnuContext_ID3Data, Me.mnuContext_Properties})
        Me.mnuContext.Name = App.StringTable.GetString(20322)
        Me.mnuContext.Size = New System.Drawing.Size(82, 170)
        '
        'mnuContext_EditMan
        '
        Me.mnuContext_EditMan.Name = App.StringTable.GetString(20343)
        Me.mnuContext_EditMan.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_EditMan.Tag = App.StringTable.GetString(20113)
        Me.mnuContext_EditMan.Text = App.StringTable.GetString(275)
        '
        'mnuContext_Del1File
        '
        Me.mnuContext_Del1File.Name = App.StringTable.GetString(20380)
        Me.mnuContext_Del1File.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_Del1File.Tag = App.StringTable.GetString(20144)
        Me.mnuContext_Del1File.Text = App.StringTable.GetString(275)
        '
        'mnuContext_Line1
        '
        Me.mnuContext_Line1.Name = App.StringTable.GetString(20419)
        Me.mnuContext_Line1.Size = New System.Drawing.Size(78, 6)
        '
        'mnuContext_CopyName1
        '
        Me.mnuContext_CopyName1.Name = App.StringTable.GetString(20452)
        Me.mnuContext_CopyName1.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_CopyName1.Text = App.StringTable.GetString(275)
        '
        'mnuContext_CopyName2
        '
        Me.mnuContext_CopyName2.Name = App.StringTable.GetString(20493)
        Me.mnuContext_CopyName2.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_CopyName2.Text = App.StringTable.GetString(275)
        '
        'mnuContext_CopyLink
        '
        Me.mnuContext_CopyLink.Name = App.StringTable.GetString(20534)
        Me.mnuContext_CopyLink.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_CopyLink.Text = App.StringTable.GetString(275)
        '
        'mnuContext_Line2
        '
        Me.mnuContext_Line2.Name = App.StringTable.GetString(20573)
        Me.mnuContext_Line2.Size = New System.Drawing.Size(78, 6)
        '
        'mnuContext_ID3Data
        '
        Me.mnuContext_ID3Data.Name = App.StringTable.GetString(20606)
        Me.mnuContext_ID3Data.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_ID3Data.Tag = App.StringTable.GetString(8610)
        Me.mnuContext_ID3Data.Text = App.StringTable.GetString(275)
        '
        'mnuContext_Properties
        '
        Me.mnuContext_Properties.Name = App.StringTable.GetString(20643)
        Me.mnuContext_Properties.Size = New System.Drawing.Size(81, 22)
        Me.mnuContext_Properties.Tag = App.StringTable.GetString(20177)
        Me.mnuContext_Properties.Text = App.StringTable.GetString(275)
        '
        'bgwPreview
        '
        Me.bgwPreview.WorkerSupportsCancellation = True
        '
        'bgwEXIFDates
        '
        Me.bgwEXIFDates.WorkerSupportsCancellation = True
        '
        'lstFiles
        '
        Me.lstFiles.AllowDrop = True
        Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstFiles_ColumnHeader_1, Me.lstFiles_ColumnHeader_2, Me.lstFiles_ColumnHeader_3, Me.lstFiles_ColumnHeader_4, Me.lstFiles_ColumnHeader_5, Me.lstFiles_ColumnHeader_6, Me.lstFiles_ColumnHeader_7, Me.lstFiles_ColumnHeader_8, Me.lstFiles_ColumnHeader_9, Me.lstFiles_ColumnHeader_10, Me.lstFiles_ColumnHeader_11, Me.lstFiles_ColumnHeader_12, Me.lstFiles_ColumnHeader_13, Me.lstFiles_ColumnHeader_14, Me.lstFiles_ColumnHeader_15, Me.lstFiles_ColumnHeader_16, Me.lstFiles_ColumnHeader_17, Me.lstFiles_ColumnHeader_18, Me.lstFiles_ColumnHeader_19, Me.lstFiles_ColumnHeader_20, Me.lstFiles_ColumnHeader_21})
        Me.lstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFiles.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.LineAfter = -1
        Me.lstFiles.LineBefore = -1
        Me.lstFiles.Location = New System.Drawing.Point(0, 102)
        Me.lstFiles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lstFiles.Name = App.StringTable.GetString(6938)
        Me.lstFiles.ShowItemToolTips = True
        Me.lstFiles.Size = New System.Drawing.Size(954, 384)
        Me.lstFiles.TabIndex = 27
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'lstFiles_ColumnHeader_1
        '
        Me.lstFiles_ColumnHeader_1.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_1.Width = 0
        '
        'lstFiles_ColumnHeader_2
        '
        Me.lstFiles_ColumnHeader_2.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_2.Width = 212
        '
        'lstFiles_ColumnHeader_3
        '
        Me.lstFiles_ColumnHeader_3.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_3.Width = 212
        '
        'lstFiles_ColumnHeader_4
        '
        Me.lstFiles_ColumnHeader_4.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_4.Width = 212
        '
        'lstFiles_ColumnHeader_5
        '
        Me.lstFiles_ColumnHeader_5.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_5.Width = 265
        '
        'lstFiles_ColumnHeader_6
        '
        Me.lstFiles_ColumnHeader_6.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_6.Width = 265
        '
        'lstFiles_ColumnHeader_7
        '
        Me.lstFiles_ColumnHeader_7.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_7.Width = 265
        '
        'lstFiles_ColumnHeader_8
        '
        Me.lstFiles_ColumnHeader_8.Text = App.StringTable.GetString(275)
        Me.lstFiles_ColumnHeader_8.Width = 206
        '
        'lstFiles_ColumnHeader_9
        '
        Me.lstFiles_ColumnHeader_9.Text = ""
        Me.lstFiles_ColumnHeader_9.Width = 0
        '
        'lstFiles_ColumnHeader_10
        '
        Me.lstFiles_ColumnHeader_10.Text = ""
        Me.lstFiles_ColumnHeader_10.Width = 0
        '
        'lstFiles_ColumnHeader_11
        '
        Me.lstFiles_ColumnHeader_11.Text = ""
        Me.lstFiles_ColumnHeader_11.Width = 0
        '
        'lstFiles_ColumnHeader_12
        '
        Me.lstFiles_ColumnHeader_12.Text = ""
        Me.lstFiles_ColumnHeader_12.Width = 0
        '
        'lstFiles_ColumnHeader_13
        '
        Me.lstFiles_ColumnHeader_13.Text = ""
        Me.lstFiles_ColumnHeader_13.Width = 0
        '
        'lstFiles_ColumnHeader_14
        '
        Me.lstFiles_ColumnHeader_14.Text = ""
        Me.lstFiles_ColumnHeader_14.Width = 0
        '
        'lstFiles_ColumnHeader_15
        '
        Me.lstFiles_ColumnHeader_15.Text = ""
        Me.lstFiles_ColumnHeader_15.Width = 0
        '
        'lstFiles_ColumnHeader_16
        '
        Me.lstFiles_ColumnHeader_16.Text = ""
        Me.lstFiles_ColumnHeader_16.Width = 0
        '
        'lstFiles_ColumnHeader_17
        '
        Me.lstFiles_ColumnHeader_17.Text = ""
        Me.lstFiles_ColumnHeader_17.Width = 0
        '
        'lstFiles_ColumnHeader_18
        '
        Me.lstFiles_ColumnHeader_18.Text = ""
        Me.lstFiles_ColumnHeader_18.Width = 0
        '
        'lstFiles_ColumnHeader_19
        '
        Me.lstFiles_ColumnHeader_19.Text = ""
        Me.lstFiles_ColumnHeader_19.Width = 0
        '
        'lstFiles_ColumnHeader_20
        '
        Me.lstFiles_ColumnHeader_20.Text = ""
        Me.lstFiles_ColumnHeader_20.Width = 0
        '
        'lstFiles_ColumnHeader_21
        '
        Me.lstFiles_ColumnHeader_21.Text = ""
        Me.lstFiles_ColumnHeader_21.Width = 0
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 610)
        Me.Controls.Add(Me.tlsLeft)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.pctStatus)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.tlsScript)
        Me.Controls.Add(Me.tlsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpButton = True
        Me.hlpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Find)
        Me.Icon = CType(resources.GetObject(App.StringTable.GetString(20686)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MinimumSize = New System.Drawing.Size(803, 637)
        Me.Name = App.StringTable.GetString(10590)
        Me.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.hlpProvider1.SetShowHelp(Me, True)
        Me.Tag = ""
        Me.Text = App.StringTable.GetString(20707)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tlsMain.ResumeLayout(False)
        Me.tlsMain.PerformLayout()
        Me.tlsScript.ResumeLayout(False)
        Me.tlsScript.PerformLayout()
        Me.pctStatus.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.tlsLeft.ResumeLayout(False)
        Me.tlsLeft.PerformLayout()
        Me.stbMain.ResumeLayout(False)
        Me.stbMain.PerformLayout()
        Me.mnuContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
