<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpenStandard
    Inherits ExtendedOpenDialog.OpenDialogMain

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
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
    Public WithEvents chkSubFolders As System.Windows.Forms.CheckBox
    Public WithEvents chkAllFiles As System.Windows.Forms.CheckBox

    Private components As System.ComponentModel.IContainer

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkSubFolders = New System.Windows.Forms.CheckBox
        Me.chkAllFiles = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chkSubFolders
        '
        Me.chkSubFolders.AutoSize = True
        Me.chkSubFolders.BackColor = System.Drawing.SystemColors.Control
        Me.chkSubFolders.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSubFolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubFolders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSubFolders.Location = New System.Drawing.Point(31, 31)
        Me.chkSubFolders.Name = "chkSubFolders"
        Me.chkSubFolders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSubFolders.Size = New System.Drawing.Size(33, 19)
        Me.chkSubFolders.TabIndex = 11
        Me.chkSubFolders.Text = "All"
        Me.chkSubFolders.UseVisualStyleBackColor = False
        '
        'chkAllFiles
        '
        Me.chkAllFiles.AutoSize = True
        Me.chkAllFiles.BackColor = System.Drawing.SystemColors.Control
        Me.chkAllFiles.Checked = True
        Me.chkAllFiles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAllFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllFiles.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllFiles.Location = New System.Drawing.Point(14, 10)
        Me.chkAllFiles.Name = "chkAllFiles"
        Me.chkAllFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAllFiles.Size = New System.Drawing.Size(33, 19)
        Me.chkAllFiles.TabIndex = 10
        Me.chkAllFiles.Text = "All"
        Me.chkAllFiles.UseVisualStyleBackColor = False
        '
        'frmOpenStandard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkSubFolders)
        Me.Controls.Add(Me.chkAllFiles)
        Me.DlgAddExtension = False
        Me.DlgCheckFileExists = False
        Me.DlgStartLocation = CType(2, ExtendedOpenDialog.AddonWindowLocation)
        Me.Name = "frmOpenStandard"
        Me.Size = New System.Drawing.Size(555, 59)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
