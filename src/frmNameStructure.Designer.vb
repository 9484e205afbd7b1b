<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNameStructure
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.panMain = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.cmdStructureRemove = New System.Windows.Forms.Button()
        Me.cmdStructureEdit = New System.Windows.Forms.Button()
        Me.cmdStructureAdd = New System.Windows.Forms.Button()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.VScrollFile = New System.Windows.Forms.VScrollBar()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lstStructures = New System.Windows.Forms.ListView()
        Me.lstStructures_CH_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstStructures_CH_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblPreview = New System.Windows.Forms.Label()
        Me.lblExample = New System.Windows.Forms.Label()
        Me.panEdit = New System.Windows.Forms.Panel()
        Me.cmdStructureCancel = New System.Windows.Forms.Button()
        Me.cmdStructureOK = New System.Windows.Forms.Button()
        Me.lstElements = New System.Windows.Forms.ListView()
        Me.lstElements_CH_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstElements_CH_2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtStructure = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lstFunctions = New System.Windows.Forms.ListView()
        Me.lstFunctions_CH_1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstFunctions_CH2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblAvailableFunctions = New System.Windows.Forms.Label()
        Me.lblAvailableElements = New System.Windows.Forms.Label()
        Me.lblStructure = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panMain.SuspendLayout()
        Me.panEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'panMain
        '
        Me.panMain.BackColor = System.Drawing.Color.Transparent
        Me.panMain.Controls.Add(Me.cmdCancel)
        Me.panMain.Controls.Add(Me.cmdOK)
        Me.panMain.Controls.Add(Me.cmdApply)
        Me.panMain.Controls.Add(Me.cmdStructureRemove)
        Me.panMain.Controls.Add(Me.cmdStructureEdit)
        Me.panMain.Controls.Add(Me.cmdStructureAdd)
        Me.panMain.Controls.Add(Me.txtResult)
        Me.panMain.Controls.Add(Me.VScrollFile)
        Me.panMain.Controls.Add(Me.txtFileName)
        Me.panMain.Controls.Add(Me.lstStructures)
        Me.panMain.Controls.Add(Me.lblPreview)
        Me.panMain.Controls.Add(Me.lblExample)
        Me.panMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.panMain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panMain.Location = New System.Drawing.Point(12, 12)
        Me.panMain.Name = "panMain"
        Me.panMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panMain.Size = New System.Drawing.Size(800, 440)
        Me.panMain.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font(MyConsts.MAIN_FONT, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(245, 341)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 31
        Me.cmdCancel.Text = " "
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
        Me.cmdOK.Location = New System.Drawing.Point(0, 341)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 29
        Me.cmdOK.Text = " "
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
        Me.cmdApply.Location = New System.Drawing.Point(124, 341)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 30
        Me.cmdApply.Text = " "
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdStructureRemove
        '
        Me.cmdStructureRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStructureRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStructureRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStructureRemove.Image = Global.App.Icons.Remove
        Me.cmdStructureRemove.Location = New System.Drawing.Point(765, 60)
        Me.cmdStructureRemove.Name = "cmdStructureRemove"
        Me.cmdStructureRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStructureRemove.Size = New System.Drawing.Size(25, 25)
        Me.cmdStructureRemove.TabIndex = 4
        Me.cmdStructureRemove.Tag = "BTN_REMOVE"
        Me.cmdStructureRemove.UseVisualStyleBackColor = False
        '
        'cmdStructureEdit
        '
        Me.cmdStructureEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStructureEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStructureEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStructureEdit.Image = Global.App.Icons.EditMan
        Me.cmdStructureEdit.Location = New System.Drawing.Point(765, 30)
        Me.cmdStructureEdit.Name = "cmdStructureEdit"
        Me.cmdStructureEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStructureEdit.Size = New System.Drawing.Size(25, 25)
        Me.cmdStructureEdit.TabIndex = 3
        Me.cmdStructureEdit.Tag = "BTN_EDIT"
        Me.cmdStructureEdit.UseVisualStyleBackColor = False
        '
        'cmdStructureAdd
        '
        Me.cmdStructureAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStructureAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStructureAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStructureAdd.Image = Global.App.Icons.Add
        Me.cmdStructureAdd.Location = New System.Drawing.Point(765, 0)
        Me.cmdStructureAdd.Name = "cmdStructureAdd"
        Me.cmdStructureAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStructureAdd.Size = New System.Drawing.Size(25, 25)
        Me.cmdStructureAdd.TabIndex = 2
        Me.cmdStructureAdd.Tag = "BTN_ADD"
        Me.cmdStructureAdd.UseVisualStyleBackColor = False
        '
        'txtResult
        '
        Me.txtResult.AcceptsReturn = True
        Me.txtResult.BackColor = System.Drawing.SystemColors.Window
        Me.txtResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtResult.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtResult.HideSelection = False
        Me.txtResult.Location = New System.Drawing.Point(120, 297)
        Me.txtResult.MaxLength = 0
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtResult.Size = New System.Drawing.Size(612, 21)
        Me.txtResult.TabIndex = 9
        Me.txtResult.TabStop = False
        '
        'VScrollFile
        '
        Me.VScrollFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScrollFile.LargeChange = 1
        Me.VScrollFile.Location = New System.Drawing.Point(735, 260)
        Me.VScrollFile.Maximum = 1
        Me.VScrollFile.Minimum = 1
        Me.VScrollFile.Name = "VScrollFile"
        Me.VScrollFile.Size = New System.Drawing.Size(22, 27)
        Me.VScrollFile.TabIndex = 7
        Me.VScrollFile.TabStop = True
        Me.VScrollFile.Value = 1
        '
        'txtFileName
        '
        Me.txtFileName.AcceptsReturn = True
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.HideSelection = False
        Me.txtFileName.Location = New System.Drawing.Point(120, 262)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileName.Size = New System.Drawing.Size(612, 21)
        Me.txtFileName.TabIndex = 6
        Me.txtFileName.TabStop = False
        '
        'lstStructures
        '
        Me.lstStructures.BackColor = System.Drawing.SystemColors.Window
        Me.lstStructures.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstStructures_CH_1, Me.lstStructures_CH_2})
        Me.lstStructures.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStructures.FullRowSelect = True
        Me.lstStructures.GridLines = True
        Me.lstStructures.HideSelection = False
        Me.lstStructures.LabelEdit = True
        Me.lstStructures.Location = New System.Drawing.Point(0, 0)
        Me.lstStructures.MultiSelect = False
        Me.lstStructures.Name = "lstStructures"
        Me.lstStructures.ShowItemToolTips = True
        Me.lstStructures.Size = New System.Drawing.Size(757, 232)
        Me.lstStructures.TabIndex = 1
        Me.lstStructures.UseCompatibleStateImageBehavior = False
        Me.lstStructures.View = System.Windows.Forms.View.Details
        '
        'lstStructures_CH_1
        '
        Me.lstStructures_CH_1.Tag = "lblName"
        Me.lstStructures_CH_1.Text = " "
        Me.lstStructures_CH_1.Width = 250
        '
        'lstStructures_CH_2
        '
        Me.lstStructures_CH_2.Tag = "lblStructure"
        Me.lstStructures_CH_2.Text = " "
        Me.lstStructures_CH_2.Width = 500
        '
        'lblPreview
        '
        Me.lblPreview.AutoSize = True
        Me.lblPreview.BackColor = System.Drawing.Color.Transparent
        Me.lblPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPreview.Location = New System.Drawing.Point(0, 300)
        Me.lblPreview.Name = "lblPreview"
        Me.lblPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreview.Size = New System.Drawing.Size(63, 15)
        Me.lblPreview.TabIndex = 8
        Me.lblPreview.Text = "lblPreview"
        '
        'lblExample
        '
        Me.lblExample.AutoSize = True
        Me.lblExample.BackColor = System.Drawing.Color.Transparent
        Me.lblExample.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExample.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExample.Location = New System.Drawing.Point(0, 264)
        Me.lblExample.Name = "lblExample"
        Me.lblExample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExample.Size = New System.Drawing.Size(68, 15)
        Me.lblExample.TabIndex = 5
        Me.lblExample.Text = "lblExample"
        '
        'panEdit
        '
        Me.panEdit.BackColor = System.Drawing.Color.Transparent
        Me.panEdit.Controls.Add(Me.cmdStructureCancel)
        Me.panEdit.Controls.Add(Me.cmdStructureOK)
        Me.panEdit.Controls.Add(Me.lstElements)
        Me.panEdit.Controls.Add(Me.txtStructure)
        Me.panEdit.Controls.Add(Me.txtName)
        Me.panEdit.Controls.Add(Me.lstFunctions)
        Me.panEdit.Controls.Add(Me.lblAvailableFunctions)
        Me.panEdit.Controls.Add(Me.lblAvailableElements)
        Me.panEdit.Controls.Add(Me.lblStructure)
        Me.panEdit.Controls.Add(Me.lblName)
        Me.panEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.panEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panEdit.Location = New System.Drawing.Point(12, 12)
        Me.panEdit.Name = "panEdit"
        Me.panEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panEdit.Size = New System.Drawing.Size(800, 440)
        Me.panEdit.TabIndex = 14
        Me.panEdit.Visible = False
        '
        'cmdStructureCancel
        '
        Me.cmdStructureCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStructureCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStructureCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStructureCancel.Image = Global.App.Icons.Cancel_16
        Me.cmdStructureCancel.Location = New System.Drawing.Point(120, 400)
        Me.cmdStructureCancel.Name = "cmdStructureCancel"
        Me.cmdStructureCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStructureCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdStructureCancel.TabIndex = 23
        Me.cmdStructureCancel.Tag = "BTN_CANCEL"
        Me.cmdStructureCancel.UseVisualStyleBackColor = False
        '
        'cmdStructureOK
        '
        Me.cmdStructureOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStructureOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStructureOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStructureOK.Image = Global.App.Icons.OK_16
        Me.cmdStructureOK.Location = New System.Drawing.Point(80, 400)
        Me.cmdStructureOK.Name = "cmdStructureOK"
        Me.cmdStructureOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStructureOK.Size = New System.Drawing.Size(32, 32)
        Me.cmdStructureOK.TabIndex = 22
        Me.cmdStructureOK.Tag = "BTN_OK"
        Me.cmdStructureOK.UseVisualStyleBackColor = False
        '
        'lstElements
        '
        Me.lstElements.BackColor = System.Drawing.SystemColors.Window
        Me.lstElements.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstElements_CH_1, Me.lstElements_CH_2})
        Me.lstElements.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstElements.FullRowSelect = True
        Me.lstElements.GridLines = True
        Me.lstElements.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstElements.HideSelection = False
        Me.lstElements.Location = New System.Drawing.Point(80, 130)
        Me.lstElements.MultiSelect = False
        Me.lstElements.Name = "lstElements"
        Me.lstElements.Size = New System.Drawing.Size(708, 112)
        Me.lstElements.TabIndex = 19
        Me.lstElements.UseCompatibleStateImageBehavior = False
        Me.lstElements.View = System.Windows.Forms.View.Details
        '
        'lstElements_CH_1
        '
        Me.lstElements_CH_1.Width = 250
        '
        'lstElements_CH_2
        '
        Me.lstElements_CH_2.Width = 430
        '
        'txtStructure
        '
        Me.txtStructure.AcceptsReturn = True
        Me.txtStructure.AllowDrop = True
        Me.txtStructure.BackColor = System.Drawing.SystemColors.Window
        Me.txtStructure.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStructure.Font = New System.Drawing.Font(MyConsts.FIXED_FONT, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStructure.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStructure.Location = New System.Drawing.Point(80, 40)
        Me.txtStructure.MaxLength = 0
        Me.txtStructure.Multiline = True
        Me.txtStructure.Name = "txtStructure"
        Me.txtStructure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStructure.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStructure.Size = New System.Drawing.Size(708, 57)
        Me.txtStructure.TabIndex = 17
        '
        'txtName
        '
        Me.txtName.AcceptsReturn = True
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.Location = New System.Drawing.Point(80, 0)
        Me.txtName.MaxLength = 0
        Me.txtName.Name = "txtName"
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.Size = New System.Drawing.Size(272, 21)
        Me.txtName.TabIndex = 15
        '
        'lstFunctions
        '
        Me.lstFunctions.BackColor = System.Drawing.SystemColors.Window
        Me.lstFunctions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstFunctions_CH_1, Me.lstFunctions_CH2})
        Me.lstFunctions.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFunctions.FullRowSelect = True
        Me.lstFunctions.GridLines = True
        Me.lstFunctions.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstFunctions.HideSelection = False
        Me.lstFunctions.Location = New System.Drawing.Point(80, 280)
        Me.lstFunctions.MultiSelect = False
        Me.lstFunctions.Name = "lstFunctions"
        Me.lstFunctions.Size = New System.Drawing.Size(708, 112)
        Me.lstFunctions.TabIndex = 21
        Me.lstFunctions.UseCompatibleStateImageBehavior = False
        Me.lstFunctions.View = System.Windows.Forms.View.Details
        '
        'lstFunctions_CH_1
        '
        Me.lstFunctions_CH_1.Width = 250
        '
        'lstFunctions_CH2
        '
        Me.lstFunctions_CH2.Width = 430
        '
        'lblAvailableFunctions
        '
        Me.lblAvailableFunctions.AutoSize = True
        Me.lblAvailableFunctions.BackColor = System.Drawing.Color.Transparent
        Me.lblAvailableFunctions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvailableFunctions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvailableFunctions.Location = New System.Drawing.Point(0, 260)
        Me.lblAvailableFunctions.Name = "lblAvailableFunctions"
        Me.lblAvailableFunctions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvailableFunctions.Size = New System.Drawing.Size(123, 15)
        Me.lblAvailableFunctions.TabIndex = 20
        Me.lblAvailableFunctions.Text = "lblAvailableFunctions"
        '
        'lblAvailableElements
        '
        Me.lblAvailableElements.AutoSize = True
        Me.lblAvailableElements.BackColor = System.Drawing.Color.Transparent
        Me.lblAvailableElements.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvailableElements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvailableElements.Location = New System.Drawing.Point(0, 110)
        Me.lblAvailableElements.Name = "lblAvailableElements"
        Me.lblAvailableElements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvailableElements.Size = New System.Drawing.Size(122, 15)
        Me.lblAvailableElements.TabIndex = 18
        Me.lblAvailableElements.Text = "lblAvailableElements"
        '
        'lblStructure
        '
        Me.lblStructure.AutoSize = True
        Me.lblStructure.BackColor = System.Drawing.Color.Transparent
        Me.lblStructure.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStructure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStructure.Location = New System.Drawing.Point(0, 40)
        Me.lblStructure.Name = "lblStructure"
        Me.lblStructure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStructure.Size = New System.Drawing.Size(69, 15)
        Me.lblStructure.TabIndex = 16
        Me.lblStructure.Text = "lblStructure"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(0, 2)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(54, 15)
        Me.lblName.TabIndex = 14
        Me.lblName.Text = "lblName"
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(820, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 30
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frmNameStructure
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(878, 461)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.panMain)
        Me.Controls.Add(Me.panEdit)
        Me.Font = New System.Drawing.Font(MyConsts.MAIN_FONT, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNameStructure"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.panMain.ResumeLayout(False)
        Me.panMain.PerformLayout()
        Me.panEdit.ResumeLayout(False)
        Me.panEdit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents panMain As System.Windows.Forms.Panel
    Public WithEvents cmdStructureRemove As System.Windows.Forms.Button
    Public WithEvents cmdStructureEdit As System.Windows.Forms.Button
    Public WithEvents cmdStructureAdd As System.Windows.Forms.Button
    Public WithEvents txtResult As System.Windows.Forms.TextBox
    Public WithEvents VScrollFile As System.Windows.Forms.VScrollBar
    Public WithEvents txtFileName As System.Windows.Forms.TextBox
    Public WithEvents lstStructures As System.Windows.Forms.ListView
    Public WithEvents lstStructures_CH_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstStructures_CH_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lblPreview As System.Windows.Forms.Label
    Public WithEvents lblExample As System.Windows.Forms.Label
    Public WithEvents panEdit As System.Windows.Forms.Panel
    Public WithEvents cmdStructureCancel As System.Windows.Forms.Button
    Public WithEvents cmdStructureOK As System.Windows.Forms.Button
    Public WithEvents lstElements As System.Windows.Forms.ListView
    Public WithEvents lstElements_CH_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstElements_CH_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents txtStructure As System.Windows.Forms.TextBox
    Public WithEvents txtName As System.Windows.Forms.TextBox
    Public WithEvents lstFunctions As System.Windows.Forms.ListView
    Public WithEvents lstFunctions_CH_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstFunctions_CH2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lblAvailableFunctions As System.Windows.Forms.Label
    Public WithEvents lblAvailableElements As System.Windows.Forms.Label
    Public WithEvents lblStructure As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
