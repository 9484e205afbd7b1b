<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenPower
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpenPower))
        Me.panRight = New System.Windows.Forms.Panel()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.imgListTB = New System.Windows.Forms.ImageList(Me.components)
        Me.panLeft = New System.Windows.Forms.Panel()
        Me.panTop = New System.Windows.Forms.Panel()
        Me.lblFolderUp = New System.Windows.Forms.Label()
        Me.lblLookIn = New System.Windows.Forms.Label()
        Me.cmbPathSel = New CydeDor.clsImageCombo()
        Me.panBottom = New System.Windows.Forms.Panel()
        Me.lstFilters = New System.Windows.Forms.CheckedListBox()
        Me.tlsFilter = New System.Windows.Forms.ToolStrip()
        Me.lblType = New System.Windows.Forms.ToolStripLabel()
        Me.tlsFilter_Add = New System.Windows.Forms.ToolStripButton()
        Me.tlsFilter_Edit = New System.Windows.Forms.ToolStripButton()
        Me.tlsFilter_Remove = New System.Windows.Forms.ToolStripButton()
        Me.panButtons = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.txtFiles = New System.Windows.Forms.TextBox()
        Me.chkSubFolders = New System.Windows.Forms.CheckBox()
        Me.chkAllFiles = New System.Windows.Forms.CheckBox()
        Me.lblSelected = New System.Windows.Forms.Label()
        Me.lvwFiles = New System.Windows.Forms.ListView()
        Me.lvwFiles_ColName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFiles_ColAttributes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFiles_ColSize = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFiles_ColType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lvwFiles_ColDateM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panRight.SuspendLayout()
        Me.panTop.SuspendLayout()
        Me.panBottom.SuspendLayout()
        Me.tlsFilter.SuspendLayout()
        Me.panButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'panRight
        '
        Me.panRight.Controls.Add(Me.cmdHelp)
        Me.panRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.panRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panRight.Location = New System.Drawing.Point(734, 0)
        Me.panRight.Margin = New System.Windows.Forms.Padding(2)
        Me.panRight.Name = "panRight"
        Me.panRight.Size = New System.Drawing.Size(58, 573)
        Me.panRight.TabIndex = 9
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(6, 2)
        Me.cmdHelp.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 12
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'imgListTB
        '
        Me.imgListTB.ImageStream = CType(resources.GetObject("imgListTB.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListTB.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListTB.Images.SetKeyName(0, "desktop.ico")
        Me.imgListTB.Images.SetKeyName(1, "txtfile.ico")
        Me.imgListTB.Images.SetKeyName(2, "folder1.ico")
        Me.imgListTB.Images.SetKeyName(3, "FolderOpen.ico")
        Me.imgListTB.Images.SetKeyName(4, "FolderUp.ico")
        Me.imgListTB.Images.SetKeyName(5, "harddisk.ico")
        Me.imgListTB.Images.SetKeyName(6, "Removable.ico")
        Me.imgListTB.Images.SetKeyName(7, "Network.ico")
        Me.imgListTB.Images.SetKeyName(8, "Cdrom.ico")
        Me.imgListTB.Images.SetKeyName(9, "RamDisk.ico")
        '
        'panLeft
        '
        Me.panLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.panLeft.Location = New System.Drawing.Point(0, 0)
        Me.panLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.panLeft.Name = "panLeft"
        Me.panLeft.Size = New System.Drawing.Size(4, 573)
        Me.panLeft.TabIndex = 15
        '
        'panTop
        '
        Me.panTop.Controls.Add(Me.lblFolderUp)
        Me.panTop.Controls.Add(Me.lblLookIn)
        Me.panTop.Controls.Add(Me.cmbPathSel)
        Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.panTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panTop.Location = New System.Drawing.Point(4, 0)
        Me.panTop.Margin = New System.Windows.Forms.Padding(2)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(730, 35)
        Me.panTop.TabIndex = 16
        '
        'lblFolderUp
        '
        Me.lblFolderUp.AutoSize = True
        Me.lblFolderUp.BackColor = System.Drawing.Color.Transparent
        Me.lblFolderUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFolderUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolderUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFolderUp.Location = New System.Drawing.Point(431, 10)
        Me.lblFolderUp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFolderUp.Name = "lblFolderUp"
        Me.lblFolderUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFolderUp.Size = New System.Drawing.Size(14, 15)
        Me.lblFolderUp.TabIndex = 13
        Me.lblFolderUp.Text = "x"
        Me.lblFolderUp.Visible = False
        '
        'lblLookIn
        '
        Me.lblLookIn.AutoSize = True
        Me.lblLookIn.BackColor = System.Drawing.Color.Transparent
        Me.lblLookIn.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLookIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLookIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLookIn.Location = New System.Drawing.Point(7, 10)
        Me.lblLookIn.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLookIn.Name = "lblLookIn"
        Me.lblLookIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLookIn.Size = New System.Drawing.Size(14, 15)
        Me.lblLookIn.TabIndex = 12
        Me.lblLookIn.Text = "x"
        '
        'cmbPathSel
        '
        Me.cmbPathSel.DisplayMember = "Text"
        Me.cmbPathSel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cmbPathSel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPathSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPathSel.FormattingEnabled = True
        Me.cmbPathSel.ImageList = Me.imgListTB
        Me.cmbPathSel.Location = New System.Drawing.Point(92, 6)
        Me.cmbPathSel.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbPathSel.Name = "cmbPathSel"
        Me.cmbPathSel.Size = New System.Drawing.Size(289, 22)
        Me.cmbPathSel.TabIndex = 11
        '
        'panBottom
        '
        Me.panBottom.Controls.Add(Me.lstFilters)
        Me.panBottom.Controls.Add(Me.tlsFilter)
        Me.panBottom.Controls.Add(Me.panButtons)
        Me.panBottom.Controls.Add(Me.txtFiles)
        Me.panBottom.Controls.Add(Me.chkSubFolders)
        Me.panBottom.Controls.Add(Me.chkAllFiles)
        Me.panBottom.Controls.Add(Me.lblSelected)
        Me.panBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panBottom.Location = New System.Drawing.Point(4, 429)
        Me.panBottom.Margin = New System.Windows.Forms.Padding(2)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(730, 144)
        Me.panBottom.TabIndex = 17
        '
        'lstFilters
        '
        Me.lstFilters.BackColor = System.Drawing.SystemColors.Window
        Me.lstFilters.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFilters.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFilters.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFilters.Location = New System.Drawing.Point(0, 20)
        Me.lstFilters.Margin = New System.Windows.Forms.Padding(2)
        Me.lstFilters.Name = "lstFilters"
        Me.lstFilters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFilters.Size = New System.Drawing.Size(194, 116)
        Me.lstFilters.TabIndex = 5
        '
        'tlsFilter
        '
        Me.tlsFilter.BackColor = System.Drawing.Color.Transparent
        Me.tlsFilter.Dock = System.Windows.Forms.DockStyle.None
        Me.tlsFilter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblType, Me.tlsFilter_Add, Me.tlsFilter_Edit, Me.tlsFilter_Remove})
        Me.tlsFilter.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.tlsFilter.Location = New System.Drawing.Point(0, 0)
        Me.tlsFilter.Name = "tlsFilter"
        Me.tlsFilter.Size = New System.Drawing.Size(84, 23)
        Me.tlsFilter.TabIndex = 4
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(14, 15)
        Me.lblType.Tag = "lblType"
        Me.lblType.Text = "x"
        '
        'tlsFilter_Add
        '
        Me.tlsFilter_Add.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFilter_Add.Image = Global.App.Icons.Add
        Me.tlsFilter_Add.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsFilter_Add.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFilter_Add.Name = "tlsFilter_Add"
        Me.tlsFilter_Add.Size = New System.Drawing.Size(23, 20)
        Me.tlsFilter_Add.Text = "Add"
        '
        'tlsFilter_Edit
        '
        Me.tlsFilter_Edit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFilter_Edit.Image = Global.App.Icons.EditMan
        Me.tlsFilter_Edit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsFilter_Edit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFilter_Edit.Name = "tlsFilter_Edit"
        Me.tlsFilter_Edit.Size = New System.Drawing.Size(23, 20)
        Me.tlsFilter_Edit.Text = "Add"
        '
        'tlsFilter_Remove
        '
        Me.tlsFilter_Remove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tlsFilter_Remove.Image = Global.App.Icons.Remove
        Me.tlsFilter_Remove.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tlsFilter_Remove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlsFilter_Remove.Name = "tlsFilter_Remove"
        Me.tlsFilter_Remove.Size = New System.Drawing.Size(23, 20)
        Me.tlsFilter_Remove.Text = "Add"
        '
        'panButtons
        '
        Me.panButtons.AutoSize = True
        Me.panButtons.Controls.Add(Me.cmdCancel)
        Me.panButtons.Controls.Add(Me.cmdOpen)
        Me.panButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.panButtons.Location = New System.Drawing.Point(616, 0)
        Me.panButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.panButtons.Name = "panButtons"
        Me.panButtons.Size = New System.Drawing.Size(114, 144)
        Me.panButtons.TabIndex = 25
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(0, 95)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(112, 41)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOpen
        '
        Me.cmdOpen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOpen.Image = Global.App.Icons.Open_32
        Me.cmdOpen.Location = New System.Drawing.Point(0, 20)
        Me.cmdOpen.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOpen.Size = New System.Drawing.Size(112, 41)
        Me.cmdOpen.TabIndex = 10
        Me.cmdOpen.Text = "&Open"
        Me.cmdOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdOpen.UseVisualStyleBackColor = False
        '
        'txtFiles
        '
        Me.txtFiles.AcceptsReturn = True
        Me.txtFiles.BackColor = System.Drawing.SystemColors.Window
        Me.txtFiles.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFiles.Location = New System.Drawing.Point(200, 20)
        Me.txtFiles.Margin = New System.Windows.Forms.Padding(2)
        Me.txtFiles.MaxLength = 0
        Me.txtFiles.Multiline = True
        Me.txtFiles.Name = "txtFiles"
        Me.txtFiles.ReadOnly = True
        Me.txtFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFiles.Size = New System.Drawing.Size(344, 71)
        Me.txtFiles.TabIndex = 7
        Me.txtFiles.TabStop = False
        '
        'chkSubFolders
        '
        Me.chkSubFolders.AutoSize = True
        Me.chkSubFolders.BackColor = System.Drawing.Color.Transparent
        Me.chkSubFolders.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSubFolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubFolders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSubFolders.Location = New System.Drawing.Point(219, 117)
        Me.chkSubFolders.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSubFolders.Name = "chkSubFolders"
        Me.chkSubFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSubFolders.Size = New System.Drawing.Size(33, 19)
        Me.chkSubFolders.TabIndex = 9
        Me.chkSubFolders.Text = "x"
        Me.chkSubFolders.UseVisualStyleBackColor = False
        '
        'chkAllFiles
        '
        Me.chkAllFiles.AutoSize = True
        Me.chkAllFiles.BackColor = System.Drawing.Color.Transparent
        Me.chkAllFiles.Checked = True
        Me.chkAllFiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAllFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllFiles.Location = New System.Drawing.Point(200, 95)
        Me.chkAllFiles.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAllFiles.Name = "chkAllFiles"
        Me.chkAllFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAllFiles.Size = New System.Drawing.Size(33, 19)
        Me.chkAllFiles.TabIndex = 8
        Me.chkAllFiles.Text = "x"
        Me.chkAllFiles.UseVisualStyleBackColor = False
        '
        'lblSelected
        '
        Me.lblSelected.AutoSize = True
        Me.lblSelected.BackColor = System.Drawing.Color.Transparent
        Me.lblSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelected.Location = New System.Drawing.Point(197, 2)
        Me.lblSelected.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelected.Size = New System.Drawing.Size(14, 15)
        Me.lblSelected.TabIndex = 6
        Me.lblSelected.Text = "x"
        '
        'lvwFiles
        '
        Me.lvwFiles.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvwFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lvwFiles_ColName, Me.lvwFiles_ColAttributes, Me.lvwFiles_ColSize, Me.lvwFiles_ColType, Me.lvwFiles_ColDateM})
        Me.lvwFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwFiles.FullRowSelect = True
        Me.lvwFiles.HideSelection = False
        Me.lvwFiles.Location = New System.Drawing.Point(4, 35)
        Me.lvwFiles.Margin = New System.Windows.Forms.Padding(2)
        Me.lvwFiles.Name = "lvwFiles"
        Me.lvwFiles.ShowItemToolTips = True
        Me.lvwFiles.Size = New System.Drawing.Size(730, 394)
        Me.lvwFiles.SmallImageList = Me.imgListTB
        Me.lvwFiles.TabIndex = 18
        Me.lvwFiles.UseCompatibleStateImageBehavior = False
        Me.lvwFiles.View = System.Windows.Forms.View.List
        '
        'lvwFiles_ColName
        '
        Me.lvwFiles_ColName.Tag = "OXC00"
        Me.lvwFiles_ColName.Text = "x"
        Me.lvwFiles_ColName.Width = 239
        '
        'lvwFiles_ColAttributes
        '
        Me.lvwFiles_ColAttributes.Tag = "OXC05"
        Me.lvwFiles_ColAttributes.Text = "x"
        Me.lvwFiles_ColAttributes.Width = 72
        '
        'lvwFiles_ColSize
        '
        Me.lvwFiles_ColSize.Tag = "OXC06"
        Me.lvwFiles_ColSize.Text = "x"
        Me.lvwFiles_ColSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvwFiles_ColSize.Width = 80
        '
        'lvwFiles_ColType
        '
        Me.lvwFiles_ColType.Tag = "OXC07"
        Me.lvwFiles_ColType.Text = "x"
        Me.lvwFiles_ColType.Width = 100
        '
        'lvwFiles_ColDateM
        '
        Me.lvwFiles_ColDateM.Tag = "OXC08"
        Me.lvwFiles_ColDateM.Text = "x"
        Me.lvwFiles_ColDateM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lvwFiles_ColDateM.Width = 80
        '
        'frmOpenPower
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.lvwFiles)
        Me.Controls.Add(Me.panBottom)
        Me.Controls.Add(Me.panTop)
        Me.Controls.Add(Me.panLeft)
        Me.Controls.Add(Me.panRight)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmOpenPower"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Files to rename..."
        Me.panRight.ResumeLayout(False)
        Me.panTop.ResumeLayout(False)
        Me.panTop.PerformLayout()
        Me.panBottom.ResumeLayout(False)
        Me.panBottom.PerformLayout()
        Me.tlsFilter.ResumeLayout(False)
        Me.tlsFilter.PerformLayout()
        Me.panButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents panRight As System.Windows.Forms.Panel
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents imgListTB As System.Windows.Forms.ImageList
    Public WithEvents panLeft As System.Windows.Forms.Panel
    Public WithEvents panTop As System.Windows.Forms.Panel
    Public WithEvents cmbPathSel As CydeDor.clsImageCombo
    Public WithEvents panBottom As System.Windows.Forms.Panel
    Public WithEvents lstFilters As System.Windows.Forms.CheckedListBox
    Public WithEvents tlsFilter As System.Windows.Forms.ToolStrip
    Public WithEvents tlsFilter_Add As System.Windows.Forms.ToolStripButton
    Public WithEvents tlsFilter_Edit As System.Windows.Forms.ToolStripButton
    Public WithEvents tlsFilter_Remove As System.Windows.Forms.ToolStripButton
    Public WithEvents panButtons As System.Windows.Forms.Panel
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOpen As System.Windows.Forms.Button
    Public WithEvents txtFiles As System.Windows.Forms.TextBox
    Public WithEvents chkSubFolders As System.Windows.Forms.CheckBox
    Public WithEvents chkAllFiles As System.Windows.Forms.CheckBox
    Public WithEvents lblSelected As System.Windows.Forms.Label
    Public WithEvents lvwFiles As System.Windows.Forms.ListView
    Public WithEvents lvwFiles_ColName As System.Windows.Forms.ColumnHeader
    Public WithEvents lvwFiles_ColAttributes As System.Windows.Forms.ColumnHeader
    Public WithEvents lvwFiles_ColSize As System.Windows.Forms.ColumnHeader
    Public WithEvents lvwFiles_ColType As System.Windows.Forms.ColumnHeader
    Public WithEvents lvwFiles_ColDateM As System.Windows.Forms.ColumnHeader
    Public WithEvents lblType As System.Windows.Forms.ToolStripLabel
    Public WithEvents lblLookIn As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As ToolTip
    Public WithEvents lblFolderUp As System.Windows.Forms.Label
End Class
