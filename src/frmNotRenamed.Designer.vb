<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNotRenamed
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
        Me.panOptions = New System.Windows.Forms.Panel()
        Me.optRemoveRenamed = New System.Windows.Forms.RadioButton()
        Me.optNoAction = New System.Windows.Forms.RadioButton()
        Me.lstNotRenamed = New System.Windows.Forms.ListView()
        Me.lstNotRenamed_CH1 = New System.Windows.Forms.ColumnHeader()
        Me.lstNotRenamed_CH2 = New System.Windows.Forms.ColumnHeader()
        Me.lblSelAction = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.lblDetails = New System.Windows.Forms.Label()
        Me.txtDetails = New System.Windows.Forms.TextBox()
        Me.panOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'panOptions
        '
        Me.panOptions.AutoSize = True
        Me.panOptions.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.panOptions.BackColor = System.Drawing.Color.Transparent
        Me.panOptions.Controls.Add(Me.optRemoveRenamed)
        Me.panOptions.Controls.Add(Me.optNoAction)
        Me.panOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOptions.Location = New System.Drawing.Point(142, 339)
        Me.panOptions.Name = "panOptions"
        Me.panOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOptions.Size = New System.Drawing.Size(35, 46)
        Me.panOptions.TabIndex = 10
        '
        'optRemoveRenamed
        '
        Me.optRemoveRenamed.AutoSize = True
        Me.optRemoveRenamed.BackColor = System.Drawing.Color.Transparent
        Me.optRemoveRenamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRemoveRenamed.ForeColor = System.Drawing.Color.Black
        Me.optRemoveRenamed.Location = New System.Drawing.Point(0, 30)
        Me.optRemoveRenamed.Name = "optRemoveRenamed"
        Me.optRemoveRenamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRemoveRenamed.Size = New System.Drawing.Size(14, 13)
        Me.optRemoveRenamed.TabIndex = 4
        Me.optRemoveRenamed.TabStop = True
        Me.optRemoveRenamed.UseVisualStyleBackColor = False
        '
        'optNoAction
        '
        Me.optNoAction.AutoSize = True
        Me.optNoAction.BackColor = System.Drawing.Color.Transparent
        Me.optNoAction.Checked = True
        Me.optNoAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.optNoAction.ForeColor = System.Drawing.Color.Black
        Me.optNoAction.Location = New System.Drawing.Point(0, 0)
        Me.optNoAction.Name = "optNoAction"
        Me.optNoAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optNoAction.Size = New System.Drawing.Size(32, 19)
        Me.optNoAction.TabIndex = 3
        Me.optNoAction.TabStop = True
        Me.optNoAction.Text = "?"
        Me.optNoAction.UseVisualStyleBackColor = False
        '
        'lstNotRenamed
        '
        Me.lstNotRenamed.BackColor = System.Drawing.Color.White
        Me.lstNotRenamed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.lstNotRenamed_CH1, Me.lstNotRenamed_CH2})
        Me.lstNotRenamed.ForeColor = System.Drawing.Color.Black
        Me.lstNotRenamed.FullRowSelect = True
        Me.lstNotRenamed.GridLines = True
        Me.lstNotRenamed.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstNotRenamed.HideSelection = False
        Me.lstNotRenamed.LabelWrap = False
        Me.lstNotRenamed.Location = New System.Drawing.Point(12, 12)
        Me.lstNotRenamed.Name = "lstNotRenamed"
        Me.lstNotRenamed.ShowItemToolTips = True
        Me.lstNotRenamed.Size = New System.Drawing.Size(865, 250)
        Me.lstNotRenamed.TabIndex = 8
        Me.lstNotRenamed.UseCompatibleStateImageBehavior = False
        Me.lstNotRenamed.View = System.Windows.Forms.View.Details
        '
        'lstNotRenamed_CH1
        '
        Me.lstNotRenamed_CH1.Width = 40
        '
        'lstNotRenamed_CH2
        '
        Me.lstNotRenamed_CH2.Width = 800
        '
        'lblSelAction
        '
        Me.lblSelAction.AutoSize = True
        Me.lblSelAction.BackColor = System.Drawing.Color.Transparent
        Me.lblSelAction.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelAction.ForeColor = System.Drawing.Color.Black
        Me.lblSelAction.Location = New System.Drawing.Point(9, 341)
        Me.lblSelAction.Name = "lblSelAction"
        Me.lblSelAction.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelAction.Size = New System.Drawing.Size(14, 15)
        Me.lblSelAction.TabIndex = 9
        Me.lblSelAction.Text = "?"
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(142, 407)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 30
        Me.cmdCancel.Text = "?"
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
        Me.cmdOK.Location = New System.Drawing.Point(12, 407)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 29
        Me.cmdOK.Text = "?"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'lblDetails
        '
        Me.lblDetails.AutoSize = True
        Me.lblDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblDetails.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDetails.ForeColor = System.Drawing.Color.Black
        Me.lblDetails.Location = New System.Drawing.Point(9, 268)
        Me.lblDetails.Name = "lblDetails"
        Me.lblDetails.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDetails.Size = New System.Drawing.Size(14, 15)
        Me.lblDetails.TabIndex = 31
        Me.lblDetails.Text = "?"
        '
        'txtDetails
        '
        Me.txtDetails.BackColor = System.Drawing.Color.White
        Me.txtDetails.ForeColor = System.Drawing.Color.Black
        Me.txtDetails.Location = New System.Drawing.Point(142, 268)
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.Size = New System.Drawing.Size(735, 65)
        Me.txtDetails.TabIndex = 32
        '
        'frmNotRenamed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(903, 485)
        Me.Controls.Add(Me.txtDetails)
        Me.Controls.Add(Me.lblDetails)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.panOptions)
        Me.Controls.Add(Me.lstNotRenamed)
        Me.Controls.Add(Me.lblSelAction)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNotRenamed"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "?"
        Me.panOptions.ResumeLayout(False)
        Me.panOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents panOptions As System.Windows.Forms.Panel
    Public WithEvents optRemoveRenamed As System.Windows.Forms.RadioButton
    Public WithEvents optNoAction As System.Windows.Forms.RadioButton
    Public WithEvents lstNotRenamed As System.Windows.Forms.ListView
    Public WithEvents lstNotRenamed_CH1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstNotRenamed_CH2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lblSelAction As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblDetails As System.Windows.Forms.Label
    Public WithEvents txtDetails As System.Windows.Forms.TextBox
End Class
