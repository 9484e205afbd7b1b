<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileExtension
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._optFE_2 = New System.Windows.Forms.RadioButton
        Me.optNewFE = New System.Windows.Forms.RadioButton
        Me.chkAddOldFE = New System.Windows.Forms.CheckBox
        Me.txtFE = New System.Windows.Forms.TextBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        '_optFE_2
        '
        Me._optFE_2.AutoSize = True
        Me._optFE_2.BackColor = System.Drawing.Color.Transparent
        Me._optFE_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optFE_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optFE_2.Location = New System.Drawing.Point(12, 82)
        Me._optFE_2.Name = "_optFE_2"
        Me._optFE_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optFE_2.Size = New System.Drawing.Size(103, 19)
        Me._optFE_2.TabIndex = 5
        Me._optFE_2.TabStop = True
        Me._optFE_2.Tag = "None"
        Me._optFE_2.Text = "None"
        Me._optFE_2.UseVisualStyleBackColor = False
        '
        'optNewFE
        '
        Me.optNewFE.AutoSize = True
        Me.optNewFE.BackColor = System.Drawing.Color.Transparent
        Me.optNewFE.Checked = True
        Me.optNewFE.Cursor = System.Windows.Forms.Cursors.Default
        Me.optNewFE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optNewFE.Location = New System.Drawing.Point(12, 12)
        Me.optNewFE.Name = "optNewFE"
        Me.optNewFE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optNewFE.Size = New System.Drawing.Size(82, 19)
        Me.optNewFE.TabIndex = 4
        Me.optNewFE.TabStop = True
        Me.optNewFE.Tag = ""
        Me.optNewFE.Text = "optNewFE"
        Me.optNewFE.UseVisualStyleBackColor = False
        '
        'chkAddOldFE
        '
        Me.chkAddOldFE.AutoSize = True
        Me.chkAddOldFE.BackColor = System.Drawing.Color.Transparent
        Me.chkAddOldFE.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAddOldFE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAddOldFE.Location = New System.Drawing.Point(32, 42)
        Me.chkAddOldFE.Name = "chkAddOldFE"
        Me.chkAddOldFE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAddOldFE.Size = New System.Drawing.Size(33, 19)
        Me.chkAddOldFE.TabIndex = 7
        Me.chkAddOldFE.Text = "Cancel"
        Me.chkAddOldFE.UseVisualStyleBackColor = False
        '
        'txtFE
        '
        Me.txtFE.AcceptsReturn = True
        Me.txtFE.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtFE.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtFE.BackColor = System.Drawing.SystemColors.Window
        Me.txtFE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFE.Location = New System.Drawing.Point(257, 12)
        Me.txtFE.MaxLength = 8
        Me.txtFE.Name = "txtFE"
        Me.txtFE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFE.Size = New System.Drawing.Size(107, 21)
        Me.txtFE.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("PT Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 132)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 32
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(409, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 33
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 132)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 30
        Me.cmdOK.Text = "Cancel"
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
        Me.cmdApply.Location = New System.Drawing.Point(136, 132)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 31
        Me.cmdApply.Text = "Cancel"
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'frmFileExtension
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(467, 215)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me._optFE_2)
        Me.Controls.Add(Me.optNewFE)
        Me.Controls.Add(Me.chkAddOldFE)
        Me.Controls.Add(Me.txtFE)
        Me.Font = New System.Drawing.Font("PT Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFileExtension"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmFileExtension"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents _optFE_2 As System.Windows.Forms.RadioButton
    Public WithEvents optNewFE As System.Windows.Forms.RadioButton
    Public WithEvents chkAddOldFE As System.Windows.Forms.CheckBox
    Public WithEvents txtFE As System.Windows.Forms.TextBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
