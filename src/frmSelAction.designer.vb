<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSelAction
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.panMain = New System.Windows.Forms.Panel()
        Me.chkOverwrite = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.chkUpdateList = New System.Windows.Forms.CheckBox()
        Me.cmdSelPath = New System.Windows.Forms.Button()
        Me.txtTargetPath = New System.Windows.Forms.TextBox()
        Me.lblTargetDir = New System.Windows.Forms.Label()
        Me.fraCopy = New System.Windows.Forms.GroupBox()
        Me.optRenBoth = New System.Windows.Forms.RadioButton()
        Me.optRenCopy = New System.Windows.Forms.RadioButton()
        Me.optRenOriginal = New System.Windows.Forms.RadioButton()
        Me.panProgress = New System.Windows.Forms.Panel()
        Me.lblDestination = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.lblDestinationText = New System.Windows.Forms.Label()
        Me.lblSourceText = New System.Windows.Forms.Label()
        Me.cmdCancelAction = New System.Windows.Forms.Button()
        Me.prgMain = New System.Windows.Forms.ProgressBar()
        Me.panMain.SuspendLayout()
        Me.fraCopy.SuspendLayout()
        Me.panProgress.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(464, 10)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 72
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'panMain
        '
        Me.panMain.Controls.Add(Me.chkOverwrite)
        Me.panMain.Controls.Add(Me.cmdCancel)
        Me.panMain.Controls.Add(Me.cmdOK)
        Me.panMain.Controls.Add(Me.chkUpdateList)
        Me.panMain.Controls.Add(Me.cmdSelPath)
        Me.panMain.Controls.Add(Me.txtTargetPath)
        Me.panMain.Controls.Add(Me.lblTargetDir)
        Me.panMain.Controls.Add(Me.fraCopy)
        Me.panMain.Location = New System.Drawing.Point(0, -4)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(458, 300)
        Me.panMain.TabIndex = 73
        '
        'chkOverwrite
        '
        Me.chkOverwrite.AutoSize = True
        Me.chkOverwrite.BackColor = System.Drawing.Color.Transparent
        Me.chkOverwrite.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOverwrite.Location = New System.Drawing.Point(18, 70)
        Me.chkOverwrite.Name = "chkOverwrite"
        Me.chkOverwrite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOverwrite.Size = New System.Drawing.Size(15, 14)
        Me.chkOverwrite.TabIndex = 41
        Me.chkOverwrite.Tag = "Overwrite"
        Me.chkOverwrite.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(141, 225)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 40
        Me.cmdCancel.Text = "Text"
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
        Me.cmdOK.Location = New System.Drawing.Point(18, 225)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 39
        Me.cmdOK.Text = "Text"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'chkUpdateList
        '
        Me.chkUpdateList.AutoSize = True
        Me.chkUpdateList.BackColor = System.Drawing.Color.Transparent
        Me.chkUpdateList.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUpdateList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUpdateList.Location = New System.Drawing.Point(18, 110)
        Me.chkUpdateList.Name = "chkUpdateList"
        Me.chkUpdateList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUpdateList.Size = New System.Drawing.Size(15, 14)
        Me.chkUpdateList.TabIndex = 38
        Me.chkUpdateList.Tag = "Update List"
        Me.chkUpdateList.UseVisualStyleBackColor = False
        Me.chkUpdateList.Visible = False
        '
        'cmdSelPath
        '
        Me.cmdSelPath.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelPath.Image = Global.App.Icons.Open2
        Me.cmdSelPath.Location = New System.Drawing.Point(408, 31)
        Me.cmdSelPath.Name = "cmdSelPath"
        Me.cmdSelPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelPath.Size = New System.Drawing.Size(32, 27)
        Me.cmdSelPath.TabIndex = 36
        Me.cmdSelPath.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSelPath.UseVisualStyleBackColor = False
        '
        'txtTargetPath
        '
        Me.txtTargetPath.AcceptsReturn = True
        Me.txtTargetPath.BackColor = System.Drawing.SystemColors.Window
        Me.txtTargetPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTargetPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTargetPath.Location = New System.Drawing.Point(18, 31)
        Me.txtTargetPath.MaxLength = 0
        Me.txtTargetPath.Name = "txtTargetPath"
        Me.txtTargetPath.ReadOnly = True
        Me.txtTargetPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTargetPath.Size = New System.Drawing.Size(384, 21)
        Me.txtTargetPath.TabIndex = 35
        Me.txtTargetPath.TabStop = False
        '
        'lblTargetDir
        '
        Me.lblTargetDir.AutoSize = True
        Me.lblTargetDir.BackColor = System.Drawing.Color.Transparent
        Me.lblTargetDir.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTargetDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTargetDir.Location = New System.Drawing.Point(18, 11)
        Me.lblTargetDir.Name = "lblTargetDir"
        Me.lblTargetDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTargetDir.Size = New System.Drawing.Size(14, 15)
        Me.lblTargetDir.TabIndex = 34
        Me.lblTargetDir.Tag = "Target Directory"
        Me.lblTargetDir.Text = "Label"
        '
        'fraCopy
        '
        Me.fraCopy.BackColor = System.Drawing.Color.Transparent
        Me.fraCopy.Controls.Add(Me.optRenBoth)
        Me.fraCopy.Controls.Add(Me.optRenCopy)
        Me.fraCopy.Controls.Add(Me.optRenOriginal)
        Me.fraCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCopy.Location = New System.Drawing.Point(18, 101)
        Me.fraCopy.Name = "fraCopy"
        Me.fraCopy.Padding = New System.Windows.Forms.Padding(0)
        Me.fraCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraCopy.Size = New System.Drawing.Size(422, 112)
        Me.fraCopy.TabIndex = 37
        Me.fraCopy.TabStop = False
        Me.fraCopy.Text = "Label"
        Me.fraCopy.Visible = False
        '
        'optRenBoth
        '
        Me.optRenBoth.AutoSize = True
        Me.optRenBoth.BackColor = System.Drawing.Color.Transparent
        Me.optRenBoth.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRenBoth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRenBoth.Location = New System.Drawing.Point(10, 80)
        Me.optRenBoth.Name = "optRenBoth"
        Me.optRenBoth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRenBoth.Size = New System.Drawing.Size(32, 19)
        Me.optRenBoth.TabIndex = 6
        Me.optRenBoth.TabStop = True
        Me.optRenBoth.Text = "Text"
        Me.optRenBoth.UseVisualStyleBackColor = False
        '
        'optRenCopy
        '
        Me.optRenCopy.AutoSize = True
        Me.optRenCopy.BackColor = System.Drawing.Color.Transparent
        Me.optRenCopy.Checked = True
        Me.optRenCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRenCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRenCopy.Location = New System.Drawing.Point(10, 50)
        Me.optRenCopy.Name = "optRenCopy"
        Me.optRenCopy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRenCopy.Size = New System.Drawing.Size(32, 19)
        Me.optRenCopy.TabIndex = 5
        Me.optRenCopy.TabStop = True
        Me.optRenCopy.Text = "Text"
        Me.optRenCopy.UseVisualStyleBackColor = False
        '
        'optRenOriginal
        '
        Me.optRenOriginal.AutoSize = True
        Me.optRenOriginal.BackColor = System.Drawing.Color.Transparent
        Me.optRenOriginal.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRenOriginal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRenOriginal.Location = New System.Drawing.Point(10, 20)
        Me.optRenOriginal.Name = "optRenOriginal"
        Me.optRenOriginal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRenOriginal.Size = New System.Drawing.Size(32, 19)
        Me.optRenOriginal.TabIndex = 4
        Me.optRenOriginal.TabStop = True
        Me.optRenOriginal.Text = "Text"
        Me.optRenOriginal.UseVisualStyleBackColor = False
        '
        'panProgress
        '
        Me.panProgress.BackColor = System.Drawing.Color.Transparent
        Me.panProgress.Controls.Add(Me.lblDestination)
        Me.panProgress.Controls.Add(Me.lblSource)
        Me.panProgress.Controls.Add(Me.lblDestinationText)
        Me.panProgress.Controls.Add(Me.lblSourceText)
        Me.panProgress.Controls.Add(Me.cmdCancelAction)
        Me.panProgress.Controls.Add(Me.prgMain)
        Me.panProgress.Location = New System.Drawing.Point(0, 0)
        Me.panProgress.Name = "panProgress"
        Me.panProgress.Size = New System.Drawing.Size(458, 268)
        Me.panProgress.TabIndex = 74
        Me.panProgress.Visible = False
        '
        'lblDestination
        '
        Me.lblDestination.AutoSize = True
        Me.lblDestination.Location = New System.Drawing.Point(12, 84)
        Me.lblDestination.Name = "lblDestination"
        Me.lblDestination.Size = New System.Drawing.Size(14, 15)
        Me.lblDestination.TabIndex = 5
        Me.lblDestination.Tag = "Target Directory"
        Me.lblDestination.Text = "Label"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Location = New System.Drawing.Point(12, 8)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(14, 15)
        Me.lblSource.TabIndex = 4
        Me.lblSource.Tag = "Target Directory"
        Me.lblSource.Text = "Label"
        '
        'lblDestinationText
        '
        Me.lblDestinationText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblDestinationText.Location = New System.Drawing.Point(18, 106)
        Me.lblDestinationText.Name = "lblDestinationText"
        Me.lblDestinationText.Size = New System.Drawing.Size(421, 54)
        Me.lblDestinationText.TabIndex = 3
        Me.lblDestinationText.Text = "Label"
        '
        'lblSourceText
        '
        Me.lblSourceText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblSourceText.Location = New System.Drawing.Point(18, 30)
        Me.lblSourceText.Name = "lblSourceText"
        Me.lblSourceText.Size = New System.Drawing.Size(421, 54)
        Me.lblSourceText.TabIndex = 2
        Me.lblSourceText.Text = "Label"
        '
        'cmdCancelAction
        '
        Me.cmdCancelAction.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelAction.Location = New System.Drawing.Point(317, 220)
        Me.cmdCancelAction.Name = "cmdCancelAction"
        Me.cmdCancelAction.Size = New System.Drawing.Size(122, 31)
        Me.cmdCancelAction.TabIndex = 1
        Me.cmdCancelAction.Tag = "Cancel"
        Me.cmdCancelAction.Text = "Label"
        Me.cmdCancelAction.UseVisualStyleBackColor = False
        '
        'prgMain
        '
        Me.prgMain.BackColor = System.Drawing.Color.White
        Me.prgMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.prgMain.Location = New System.Drawing.Point(11, 175)
        Me.prgMain.Name = "prgMain"
        Me.prgMain.Size = New System.Drawing.Size(428, 26)
        Me.prgMain.TabIndex = 0
        '
        'frmSelAction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 297)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.panProgress)
        Me.Controls.Add(Me.panMain)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSelAction"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.panMain.ResumeLayout(False)
        Me.panMain.PerformLayout()
        Me.fraCopy.ResumeLayout(False)
        Me.fraCopy.PerformLayout()
        Me.panProgress.ResumeLayout(False)
        Me.panProgress.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents panMain As System.Windows.Forms.Panel
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents chkUpdateList As System.Windows.Forms.CheckBox
    Public WithEvents cmdSelPath As System.Windows.Forms.Button
    Public WithEvents txtTargetPath As System.Windows.Forms.TextBox
    Public WithEvents lblTargetDir As System.Windows.Forms.Label
    Public WithEvents fraCopy As System.Windows.Forms.GroupBox
    Public WithEvents optRenBoth As System.Windows.Forms.RadioButton
    Public WithEvents optRenCopy As System.Windows.Forms.RadioButton
    Public WithEvents optRenOriginal As System.Windows.Forms.RadioButton
    Public WithEvents panProgress As System.Windows.Forms.Panel
    Public WithEvents prgMain As System.Windows.Forms.ProgressBar
    Public WithEvents cmdCancelAction As System.Windows.Forms.Button
    Public WithEvents lblDestinationText As System.Windows.Forms.Label
    Public WithEvents lblSourceText As System.Windows.Forms.Label
    Public WithEvents lblDestination As System.Windows.Forms.Label
    Public WithEvents lblSource As System.Windows.Forms.Label
    Public WithEvents chkOverwrite As System.Windows.Forms.CheckBox
End Class
