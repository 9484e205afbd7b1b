<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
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
        Me.panButtons = New System.Windows.Forms.Panel()
        Me.cmdDeleteHistory = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdUndoRenaming = New System.Windows.Forms.Button()
        Me.panMain = New System.Windows.Forms.Panel()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me.lstFiles_CH1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstFiles_CH2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstFiles_CH3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lstFiles_CH4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.panButtons.SuspendLayout()
        Me.panMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'panButtons
        '
        Me.panButtons.Controls.Add(Me.cmdDeleteHistory)
        Me.panButtons.Controls.Add(Me.cmdClose)
        Me.panButtons.Controls.Add(Me.cmdUndoRenaming)
        Me.panButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panButtons.Location = New System.Drawing.Point(0, 416)
        Me.panButtons.Name = "panButtons"
        Me.panButtons.Size = New System.Drawing.Size(742, 99)
        Me.panButtons.TabIndex = 2
        '
        'cmdDeleteHistory
        '
        Me.cmdDeleteHistory.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteHistory.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteHistory.Enabled = False
        Me.cmdDeleteHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteHistory.Image = Global.App.Icons.Del_32
        Me.cmdDeleteHistory.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdDeleteHistory.Location = New System.Drawing.Point(292, 6)
        Me.cmdDeleteHistory.Name = "cmdDeleteHistory"
        Me.cmdDeleteHistory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteHistory.Size = New System.Drawing.Size(131, 67)
        Me.cmdDeleteHistory.TabIndex = 7
        Me.cmdDeleteHistory.Text = "Clear History"
        Me.cmdDeleteHistory.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDeleteHistory.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Image = Global.App.Icons.Cancel_32
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdClose.Location = New System.Drawing.Point(12, 6)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(131, 67)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdUndoRenaming
        '
        Me.cmdUndoRenaming.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUndoRenaming.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUndoRenaming.Enabled = False
        Me.cmdUndoRenaming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUndoRenaming.Image = Global.App.Icons.Undo_32
        Me.cmdUndoRenaming.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdUndoRenaming.Location = New System.Drawing.Point(152, 6)
        Me.cmdUndoRenaming.Name = "cmdUndoRenaming"
        Me.cmdUndoRenaming.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUndoRenaming.Size = New System.Drawing.Size(131, 67)
        Me.cmdUndoRenaming.TabIndex = 6
        Me.cmdUndoRenaming.Text = "Undo Renaming"
        Me.cmdUndoRenaming.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUndoRenaming.UseVisualStyleBackColor = False
        '
        'panMain
        '
        Me.panMain.Controls.Add(Me.lstFiles)
        Me.panMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panMain.Location = New System.Drawing.Point(0, 0)
        Me.panMain.Name = "panMain"
        Me.panMain.Size = New System.Drawing.Size(742, 416)
        Me.panMain.TabIndex = 3
        '
        'lstFiles
        '
        Me.lstFiles.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstFiles_CH1, Me.lstFiles_CH2, Me.lstFiles_CH3, Me.lstFiles_CH4})
        Me.lstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.GridLines = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(742, 416)
        Me.lstFiles.TabIndex = 3
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'lstFiles_CH1
        '
        Me.lstFiles_CH1.Tag = "NAME"
        Me.lstFiles_CH1.Text = "Name"
        Me.lstFiles_CH1.Width = 212
        '
        'lstFiles_CH2
        '
        Me.lstFiles_CH2.Tag = "PATH_BEFORE"
        Me.lstFiles_CH2.Text = "Name"
        Me.lstFiles_CH2.Width = 212
        '
        'lstFiles_CH3
        '
        Me.lstFiles_CH3.Tag = "PATH_AFTER"
        Me.lstFiles_CH3.Text = "Name"
        Me.lstFiles_CH3.Width = 212
        '
        'lstFiles_CH4
        '
        Me.lstFiles_CH4.Tag = "DATE_AND_TIME"
        Me.lstFiles_CH4.Text = "Name"
        Me.lstFiles_CH4.Width = 212
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(742, 515)
        Me.Controls.Add(Me.panMain)
        Me.Controls.Add(Me.panButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmHistory"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "frmHistory"
        Me.panButtons.ResumeLayout(False)
        Me.panMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents panButtons As System.Windows.Forms.Panel
    Public WithEvents cmdDeleteHistory As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdUndoRenaming As System.Windows.Forms.Button
    Public WithEvents panMain As System.Windows.Forms.Panel
    Public WithEvents lstFiles As System.Windows.Forms.ListView
    Public WithEvents lstFiles_CH1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstFiles_CH2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstFiles_CH3 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstFiles_CH4 As System.Windows.Forms.ColumnHeader
End Class
