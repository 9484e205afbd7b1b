<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSynchronize
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents lstResult As System.Windows.Forms.ListView
	Public WithEvents lstResult_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
	Public WithEvents lstResult_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
	Public WithEvents lstResult_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
	Public WithEvents txtPath_0 As System.Windows.Forms.TextBox
	Public WithEvents cmdSelPath_0 As System.Windows.Forms.Button
	Public WithEvents txtPath_1 As System.Windows.Forms.TextBox
	Public WithEvents cmdSelPath_1 As System.Windows.Forms.Button
	Public WithEvents chkIncludeSubFolders As System.Windows.Forms.CheckBox
	Public WithEvents fraResults As System.Windows.Forms.GroupBox
	Public WithEvents lblDir_1 As System.Windows.Forms.Label
	Public WithEvents lblPleaseWait As System.Windows.Forms.Label
	Public WithEvents lblDir_2 As System.Windows.Forms.Label
	Public WithEvents mnuCopyR2L As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents stbMain As System.Windows.Forms.StatusStrip
	Public WithEvents Process1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents Process2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents mnuNoAction As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuCopyL2R As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents fraFolderSelect As System.Windows.Forms.GroupBox
	Public WithEvents mnuContextLst As System.Windows.Forms.ContextMenuStrip
	Public WithEvents panRight As System.Windows.Forms.Panel
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	Public WithEvents panBottom As System.Windows.Forms.Panel
	Public WithEvents actionCopy As System.Windows.Forms.Label
	Public WithEvents stateNA As System.Windows.Forms.Label
	Public WithEvents stateOlder As System.Windows.Forms.Label
	Public WithEvents stateSmaller As System.Windows.Forms.Label
	Public WithEvents stateBigger As System.Windows.Forms.Label
	Public WithEvents stateNewer As System.Windows.Forms.Label
	Public WithEvents cmdBack As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdNext As System.Windows.Forms.Button
	Public WithEvents actionNo As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.lstResult = New System.Windows.Forms.ListView
Me.lstResult_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
Me.lstResult_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
Me.lstResult_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
Me.mnuContextLst = New System.Windows.Forms.ContextMenuStrip(Me.components)
Me.mnuCopyL2R = New System.Windows.Forms.ToolStripMenuItem
Me.mnuCopyR2L = New System.Windows.Forms.ToolStripMenuItem
Me.mnuNoAction = New System.Windows.Forms.ToolStripMenuItem
Me.txtPath_0 = New System.Windows.Forms.TextBox
Me.txtPath_1 = New System.Windows.Forms.TextBox
Me.chkIncludeSubFolders = New System.Windows.Forms.CheckBox
Me.fraResults = New System.Windows.Forms.GroupBox
Me.lblDir_1 = New System.Windows.Forms.Label
Me.lblPleaseWait = New System.Windows.Forms.Label
Me.lblDir_2 = New System.Windows.Forms.Label
Me.stbMain = New System.Windows.Forms.StatusStrip
Me.Process1 = New System.Windows.Forms.ToolStripStatusLabel
Me.Process2 = New System.Windows.Forms.ToolStripStatusLabel
Me.fraFolderSelect = New System.Windows.Forms.GroupBox
Me.cmdSelPath_0 = New System.Windows.Forms.Button
Me.cmdSelPath_1 = New System.Windows.Forms.Button
Me.panRight = New System.Windows.Forms.Panel
Me.cmdHelp = New System.Windows.Forms.Button
Me.panBottom = New System.Windows.Forms.Panel
Me.actionCopy = New System.Windows.Forms.Label
Me.stateNA = New System.Windows.Forms.Label
Me.stateOlder = New System.Windows.Forms.Label
Me.stateSmaller = New System.Windows.Forms.Label
Me.stateBigger = New System.Windows.Forms.Label
Me.stateNewer = New System.Windows.Forms.Label
Me.cmdBack = New System.Windows.Forms.Button
Me.cmdCancel = New System.Windows.Forms.Button
Me.cmdNext = New System.Windows.Forms.Button
Me.actionNo = New System.Windows.Forms.Label
Me.mnuContextLst.SuspendLayout()
Me.fraResults.SuspendLayout()
Me.stbMain.SuspendLayout()
Me.fraFolderSelect.SuspendLayout()
Me.panRight.SuspendLayout()
Me.panBottom.SuspendLayout()
Me.SuspendLayout()
'
'lstResult
'
Me.lstResult.BackColor = System.Drawing.SystemColors.Window
Me.lstResult.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstResult_ColumnHeader_1, Me.lstResult_ColumnHeader_2, Me.lstResult_ColumnHeader_3})
Me.lstResult.ContextMenuStrip = Me.mnuContextLst
Me.lstResult.ForeColor = System.Drawing.SystemColors.WindowText
Me.lstResult.FullRowSelect = True
Me.lstResult.GridLines = True
Me.lstResult.HideSelection = False
Me.lstResult.LabelWrap = False
Me.lstResult.Location = New System.Drawing.Point(8, 16)
Me.lstResult.Margin = New System.Windows.Forms.Padding(2)
Me.lstResult.Name = "lstResult"
Me.lstResult.ShowItemToolTips = True
Me.lstResult.Size = New System.Drawing.Size(751, 270)
Me.lstResult.TabIndex = 12
Me.lstResult.UseCompatibleStateImageBehavior = False
Me.lstResult.View = System.Windows.Forms.View.Details
'
'lstResult_ColumnHeader_1
'
Me.lstResult_ColumnHeader_1.Width = 548
'
'lstResult_ColumnHeader_2
'
Me.lstResult_ColumnHeader_2.Text = "Aktion"
Me.lstResult_ColumnHeader_2.Width = 160
'
'lstResult_ColumnHeader_3
'
Me.lstResult_ColumnHeader_3.Width = 809
'
'mnuContextLst
'
Me.mnuContextLst.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.mnuContextLst.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCopyL2R, Me.mnuCopyR2L, Me.mnuNoAction})
Me.mnuContextLst.Name = "mnuContextLst"
Me.mnuContextLst.Size = New System.Drawing.Size(151, 70)
'
'mnuCopyL2R
'
Me.mnuCopyL2R.Name = "mnuCopyL2R"
Me.mnuCopyL2R.Size = New System.Drawing.Size(150, 22)
Me.mnuCopyL2R.Text = "mnuCopyL2R"
'
'mnuCopyR2L
'
Me.mnuCopyR2L.Name = "mnuCopyR2L"
Me.mnuCopyR2L.Size = New System.Drawing.Size(150, 22)
Me.mnuCopyR2L.Text = "mnuCopyR2L"
'
'mnuNoAction
'
Me.mnuNoAction.Name = "mnuNoAction"
Me.mnuNoAction.Size = New System.Drawing.Size(150, 22)
Me.mnuNoAction.Text = "mnuNoAction"
'
'txtPath_0
'
Me.txtPath_0.AcceptsReturn = True
Me.txtPath_0.BackColor = System.Drawing.SystemColors.Window
Me.txtPath_0.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtPath_0.Font = New System.Drawing.Font("Segoe UI", 9.0!)
Me.txtPath_0.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtPath_0.Location = New System.Drawing.Point(98, 20)
Me.txtPath_0.Margin = New System.Windows.Forms.Padding(2)
Me.txtPath_0.MaxLength = 0
Me.txtPath_0.Name = "txtPath_0"
Me.txtPath_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtPath_0.Size = New System.Drawing.Size(264, 21)
Me.txtPath_0.TabIndex = 2
'
'txtPath_1
'
Me.txtPath_1.AcceptsReturn = True
Me.txtPath_1.BackColor = System.Drawing.SystemColors.Window
Me.txtPath_1.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtPath_1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
Me.txtPath_1.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtPath_1.Location = New System.Drawing.Point(98, 49)
Me.txtPath_1.Margin = New System.Windows.Forms.Padding(2)
Me.txtPath_1.MaxLength = 0
Me.txtPath_1.Name = "txtPath_1"
Me.txtPath_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtPath_1.Size = New System.Drawing.Size(264, 21)
Me.txtPath_1.TabIndex = 5
'
'chkIncludeSubFolders
'
Me.chkIncludeSubFolders.BackColor = System.Drawing.Color.Transparent
Me.chkIncludeSubFolders.Cursor = System.Windows.Forms.Cursors.Default
Me.chkIncludeSubFolders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.chkIncludeSubFolders.ForeColor = System.Drawing.SystemColors.ControlText
Me.chkIncludeSubFolders.Location = New System.Drawing.Point(98, 81)
Me.chkIncludeSubFolders.Margin = New System.Windows.Forms.Padding(2)
Me.chkIncludeSubFolders.Name = "chkIncludeSubFolders"
Me.chkIncludeSubFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.chkIncludeSubFolders.Size = New System.Drawing.Size(286, 18)
Me.chkIncludeSubFolders.TabIndex = 7
Me.chkIncludeSubFolders.Text = "Unterverzeichnisse einbeziehen"
Me.chkIncludeSubFolders.UseVisualStyleBackColor = False
'
'fraResults
'
Me.fraResults.BackColor = System.Drawing.Color.Transparent
Me.fraResults.Controls.Add(Me.lstResult)
Me.fraResults.Font = New System.Drawing.Font("Segoe UI", 9.0!)
Me.fraResults.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraResults.Location = New System.Drawing.Point(9, 10)
Me.fraResults.Margin = New System.Windows.Forms.Padding(2)
Me.fraResults.Name = "fraResults"
Me.fraResults.Padding = New System.Windows.Forms.Padding(0)
Me.fraResults.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraResults.Size = New System.Drawing.Size(766, 293)
Me.fraResults.TabIndex = 26
Me.fraResults.TabStop = False
Me.fraResults.Text = "Unterverzeichnisse einbeziehen"
Me.fraResults.Visible = False
'
'lblDir_1
'
Me.lblDir_1.BackColor = System.Drawing.Color.Transparent
Me.lblDir_1.Cursor = System.Windows.Forms.Cursors.Default
Me.lblDir_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDir_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDir_1.Location = New System.Drawing.Point(0, 24)
Me.lblDir_1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblDir_1.Name = "lblDir_1"
Me.lblDir_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblDir_1.Size = New System.Drawing.Size(90, 13)
Me.lblDir_1.TabIndex = 1
Me.lblDir_1.Tag = "5"
Me.lblDir_1.Text = "Unterverzeichnisse einbeziehen"
Me.lblDir_1.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'lblPleaseWait
'
Me.lblPleaseWait.BackColor = System.Drawing.Color.Transparent
Me.lblPleaseWait.Cursor = System.Windows.Forms.Cursors.Default
Me.lblPleaseWait.Font = New System.Drawing.Font("Segoe UI", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblPleaseWait.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblPleaseWait.Location = New System.Drawing.Point(9, 10)
Me.lblPleaseWait.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblPleaseWait.Name = "lblPleaseWait"
Me.lblPleaseWait.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblPleaseWait.Size = New System.Drawing.Size(391, 106)
Me.lblPleaseWait.TabIndex = 27
Me.lblPleaseWait.Text = "Unterverzeichnisse einbeziehen"
Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
Me.lblPleaseWait.Visible = False
'
'lblDir_2
'
Me.lblDir_2.BackColor = System.Drawing.Color.Transparent
Me.lblDir_2.Cursor = System.Windows.Forms.Cursors.Default
Me.lblDir_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblDir_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblDir_2.Location = New System.Drawing.Point(0, 52)
Me.lblDir_2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.lblDir_2.Name = "lblDir_2"
Me.lblDir_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblDir_2.Size = New System.Drawing.Size(90, 13)
Me.lblDir_2.TabIndex = 4
Me.lblDir_2.Tag = "6"
Me.lblDir_2.Text = "Unterverzeichnisse einbeziehen"
Me.lblDir_2.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'stbMain
'
Me.stbMain.BackColor = System.Drawing.Color.Transparent
Me.stbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Process1, Me.Process2})
Me.stbMain.Location = New System.Drawing.Point(0, 331)
Me.stbMain.Name = "stbMain"
Me.stbMain.Padding = New System.Windows.Forms.Padding(1, 0, 10, 0)
Me.stbMain.Size = New System.Drawing.Size(704, 22)
Me.stbMain.SizingGrip = False
Me.stbMain.TabIndex = 29
'
'Process1
'
Me.Process1.AutoSize = False
Me.Process1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
Me.Process1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
Me.Process1.Margin = New System.Windows.Forms.Padding(0)
Me.Process1.Name = "Process1"
Me.Process1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
Me.Process1.Size = New System.Drawing.Size(138, 22)
Me.Process1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'Process2
'
Me.Process2.AutoSize = False
Me.Process2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
Me.Process2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
Me.Process2.Margin = New System.Windows.Forms.Padding(0)
Me.Process2.Name = "Process2"
Me.Process2.Size = New System.Drawing.Size(335, 22)
Me.Process2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
'
'fraFolderSelect
'
Me.fraFolderSelect.AutoSize = True
Me.fraFolderSelect.BackColor = System.Drawing.Color.Transparent
Me.fraFolderSelect.Controls.Add(Me.txtPath_0)
Me.fraFolderSelect.Controls.Add(Me.cmdSelPath_0)
Me.fraFolderSelect.Controls.Add(Me.txtPath_1)
Me.fraFolderSelect.Controls.Add(Me.cmdSelPath_1)
Me.fraFolderSelect.Controls.Add(Me.chkIncludeSubFolders)
Me.fraFolderSelect.Controls.Add(Me.lblDir_1)
Me.fraFolderSelect.Controls.Add(Me.lblDir_2)
Me.fraFolderSelect.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraFolderSelect.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraFolderSelect.Location = New System.Drawing.Point(9, 10)
Me.fraFolderSelect.Margin = New System.Windows.Forms.Padding(2)
Me.fraFolderSelect.Name = "fraFolderSelect"
Me.fraFolderSelect.Padding = New System.Windows.Forms.Padding(0)
Me.fraFolderSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraFolderSelect.Size = New System.Drawing.Size(394, 117)
Me.fraFolderSelect.TabIndex = 25
Me.fraFolderSelect.TabStop = False
Me.fraFolderSelect.Text = "Unterverzeichnisse einbeziehen"
'
'cmdSelPath_0
'
Me.cmdSelPath_0.BackColor = System.Drawing.SystemColors.Control
Me.cmdSelPath_0.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdSelPath_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdSelPath_0.Image = Global.App.Icons.Open2
Me.cmdSelPath_0.Location = New System.Drawing.Point(364, 19)
Me.cmdSelPath_0.Margin = New System.Windows.Forms.Padding(0)
Me.cmdSelPath_0.Name = "cmdSelPath_0"
Me.cmdSelPath_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdSelPath_0.Size = New System.Drawing.Size(24, 22)
Me.cmdSelPath_0.TabIndex = 3
Me.cmdSelPath_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me.cmdSelPath_0.UseVisualStyleBackColor = False
'
'cmdSelPath_1
'
Me.cmdSelPath_1.BackColor = System.Drawing.SystemColors.Control
Me.cmdSelPath_1.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdSelPath_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdSelPath_1.Image = Global.App.Icons.Open2
Me.cmdSelPath_1.Location = New System.Drawing.Point(364, 48)
Me.cmdSelPath_1.Margin = New System.Windows.Forms.Padding(0)
Me.cmdSelPath_1.Name = "cmdSelPath_1"
Me.cmdSelPath_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdSelPath_1.Size = New System.Drawing.Size(24, 22)
Me.cmdSelPath_1.TabIndex = 6
Me.cmdSelPath_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me.cmdSelPath_1.UseVisualStyleBackColor = False
'
'panRight
'
Me.panRight.Controls.Add(Me.cmdHelp)
Me.panRight.Dock = System.Windows.Forms.DockStyle.Right
Me.panRight.Location = New System.Drawing.Point(646, 0)
Me.panRight.Margin = New System.Windows.Forms.Padding(2)
Me.panRight.Name = "panRight"
Me.panRight.Size = New System.Drawing.Size(58, 331)
Me.panRight.TabIndex = 34
'
'cmdHelp
'
Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdHelp.Image = Global.App.Icons.Help_Large
Me.cmdHelp.Location = New System.Drawing.Point(7, 11)
Me.cmdHelp.Margin = New System.Windows.Forms.Padding(2)
Me.cmdHelp.Name = "cmdHelp"
Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
Me.cmdHelp.TabIndex = 34
Me.cmdHelp.UseVisualStyleBackColor = False
'
'panBottom
'
Me.panBottom.Controls.Add(Me.actionCopy)
Me.panBottom.Controls.Add(Me.stateNA)
Me.panBottom.Controls.Add(Me.stateOlder)
Me.panBottom.Controls.Add(Me.stateSmaller)
Me.panBottom.Controls.Add(Me.stateBigger)
Me.panBottom.Controls.Add(Me.stateNewer)
Me.panBottom.Controls.Add(Me.cmdBack)
Me.panBottom.Controls.Add(Me.cmdCancel)
Me.panBottom.Controls.Add(Me.cmdNext)
Me.panBottom.Controls.Add(Me.actionNo)
Me.panBottom.Dock = System.Windows.Forms.DockStyle.Bottom
Me.panBottom.Location = New System.Drawing.Point(0, 262)
Me.panBottom.Name = "panBottom"
Me.panBottom.Size = New System.Drawing.Size(646, 69)
Me.panBottom.TabIndex = 35
'
'actionCopy
'
Me.actionCopy.BackColor = System.Drawing.SystemColors.Control
Me.actionCopy.Cursor = System.Windows.Forms.Cursors.Default
Me.actionCopy.ForeColor = System.Drawing.SystemColors.ControlText
Me.actionCopy.Location = New System.Drawing.Point(325, 10)
Me.actionCopy.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.actionCopy.Name = "actionCopy"
Me.actionCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.actionCopy.Size = New System.Drawing.Size(53, 17)
Me.actionCopy.TabIndex = 32
Me.actionCopy.Text = "actionCopy"
Me.actionCopy.Visible = False
'
'stateNA
'
Me.stateNA.BackColor = System.Drawing.SystemColors.Control
Me.stateNA.Cursor = System.Windows.Forms.Cursors.Default
Me.stateNA.ForeColor = System.Drawing.SystemColors.ControlText
Me.stateNA.Location = New System.Drawing.Point(325, 10)
Me.stateNA.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.stateNA.Name = "stateNA"
Me.stateNA.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.stateNA.Size = New System.Drawing.Size(53, 17)
Me.stateNA.TabIndex = 31
Me.stateNA.Text = "stateNA"
Me.stateNA.Visible = False
'
'stateOlder
'
Me.stateOlder.BackColor = System.Drawing.SystemColors.Control
Me.stateOlder.Cursor = System.Windows.Forms.Cursors.Default
Me.stateOlder.ForeColor = System.Drawing.SystemColors.ControlText
Me.stateOlder.Location = New System.Drawing.Point(325, 10)
Me.stateOlder.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.stateOlder.Name = "stateOlder"
Me.stateOlder.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.stateOlder.Size = New System.Drawing.Size(53, 17)
Me.stateOlder.TabIndex = 30
Me.stateOlder.Text = "stateOlder"
Me.stateOlder.Visible = False
'
'stateSmaller
'
Me.stateSmaller.BackColor = System.Drawing.SystemColors.Control
Me.stateSmaller.Cursor = System.Windows.Forms.Cursors.Default
Me.stateSmaller.ForeColor = System.Drawing.SystemColors.ControlText
Me.stateSmaller.Location = New System.Drawing.Point(325, 10)
Me.stateSmaller.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.stateSmaller.Name = "stateSmaller"
Me.stateSmaller.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.stateSmaller.Size = New System.Drawing.Size(53, 17)
Me.stateSmaller.TabIndex = 29
Me.stateSmaller.Text = "stateSmaller"
Me.stateSmaller.Visible = False
'
'stateBigger
'
Me.stateBigger.BackColor = System.Drawing.SystemColors.Control
Me.stateBigger.Cursor = System.Windows.Forms.Cursors.Default
Me.stateBigger.ForeColor = System.Drawing.SystemColors.ControlText
Me.stateBigger.Location = New System.Drawing.Point(325, 10)
Me.stateBigger.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.stateBigger.Name = "stateBigger"
Me.stateBigger.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.stateBigger.Size = New System.Drawing.Size(53, 17)
Me.stateBigger.TabIndex = 28
Me.stateBigger.Text = "stateBigger"
Me.stateBigger.Visible = False
'
'stateNewer
'
Me.stateNewer.BackColor = System.Drawing.SystemColors.Control
Me.stateNewer.Cursor = System.Windows.Forms.Cursors.Default
Me.stateNewer.ForeColor = System.Drawing.SystemColors.ControlText
Me.stateNewer.Location = New System.Drawing.Point(325, 10)
Me.stateNewer.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.stateNewer.Name = "stateNewer"
Me.stateNewer.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.stateNewer.Size = New System.Drawing.Size(53, 17)
Me.stateNewer.TabIndex = 27
Me.stateNewer.Text = "stateNewer"
Me.stateNewer.Visible = False
'
'cmdBack
'
Me.cmdBack.BackColor = System.Drawing.SystemColors.Control
Me.cmdBack.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdBack.Enabled = False
Me.cmdBack.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdBack.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdBack.Image = Global.App.Icons.Back_Large
Me.cmdBack.Location = New System.Drawing.Point(11, 2)
Me.cmdBack.Margin = New System.Windows.Forms.Padding(2)
Me.cmdBack.Name = "cmdBack"
Me.cmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdBack.Size = New System.Drawing.Size(80, 53)
Me.cmdBack.TabIndex = 23
Me.cmdBack.Text = "Unterverzeichnisse einbeziehen"
Me.cmdBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me.cmdBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
Me.cmdBack.UseVisualStyleBackColor = False
'
'cmdCancel
'
Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.cmdCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdCancel.Image = Global.App.Icons.Cancel_32
Me.cmdCancel.Location = New System.Drawing.Point(205, 2)
Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2)
Me.cmdCancel.Name = "cmdCancel"
Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdCancel.Size = New System.Drawing.Size(80, 53)
Me.cmdCancel.TabIndex = 25
Me.cmdCancel.Text = "Unterverzeichnisse einbeziehen"
Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
Me.cmdCancel.UseVisualStyleBackColor = False
'
'cmdNext
'
Me.cmdNext.BackColor = System.Drawing.SystemColors.Control
Me.cmdNext.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdNext.Enabled = False
Me.cmdNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.cmdNext.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdNext.Image = Global.App.Icons.Next_Large
Me.cmdNext.Location = New System.Drawing.Point(108, 2)
Me.cmdNext.Margin = New System.Windows.Forms.Padding(2)
Me.cmdNext.Name = "cmdNext"
Me.cmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdNext.Size = New System.Drawing.Size(80, 53)
Me.cmdNext.TabIndex = 24
Me.cmdNext.Text = "Unterverzeichnisse einbeziehen"
Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
Me.cmdNext.UseVisualStyleBackColor = False
'
'actionNo
'
Me.actionNo.BackColor = System.Drawing.SystemColors.Control
Me.actionNo.Cursor = System.Windows.Forms.Cursors.Default
Me.actionNo.ForeColor = System.Drawing.SystemColors.ControlText
Me.actionNo.Location = New System.Drawing.Point(325, 8)
Me.actionNo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
Me.actionNo.Name = "actionNo"
Me.actionNo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.actionNo.Size = New System.Drawing.Size(53, 17)
Me.actionNo.TabIndex = 26
Me.actionNo.Text = "actionNo"
Me.actionNo.Visible = False
'
'frmSynchronize
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.CancelButton = Me.cmdCancel
Me.ClientSize = New System.Drawing.Size(704, 353)
Me.Controls.Add(Me.panBottom)
Me.Controls.Add(Me.panRight)
Me.Controls.Add(Me.fraFolderSelect)
Me.Controls.Add(Me.lblPleaseWait)
Me.Controls.Add(Me.stbMain)
Me.Controls.Add(Me.fraResults)
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.KeyPreview = True
Me.Margin = New System.Windows.Forms.Padding(2)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "frmSynchronize"
Me.ShowIcon = False
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "frmSynchronize"
Me.mnuContextLst.ResumeLayout(False)
Me.fraResults.ResumeLayout(False)
Me.stbMain.ResumeLayout(False)
Me.stbMain.PerformLayout()
Me.fraFolderSelect.ResumeLayout(False)
Me.fraFolderSelect.PerformLayout()
Me.panRight.ResumeLayout(False)
Me.panBottom.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
#End Region 
End Class
