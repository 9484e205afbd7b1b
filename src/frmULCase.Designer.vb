Imports App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmULCase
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
        Me.fraOption = New System.Windows.Forms.GroupBox
        Me.optOption_1 = New System.Windows.Forms.RadioButton
        Me.optOption_2 = New System.Windows.Forms.RadioButton
        Me.optOption_3 = New System.Windows.Forms.RadioButton
        Me.optOption_4 = New System.Windows.Forms.RadioButton
        Me.optOption_5 = New System.Windows.Forms.RadioButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraApplyTo = New System.Windows.Forms.GroupBox
        Me.optApplyTo_1 = New System.Windows.Forms.RadioButton
        Me.optApplyTo_2 = New System.Windows.Forms.RadioButton
        Me.optApplyTo_3 = New System.Windows.Forms.RadioButton
        Me.fraOption.SuspendLayout()
        Me.fraApplyTo.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraOption
        '
        Me.fraOption.BackColor = System.Drawing.Color.Transparent
        Me.fraOption.Controls.Add(Me.optOption_1)
        Me.fraOption.Controls.Add(Me.optOption_2)
        Me.fraOption.Controls.Add(Me.optOption_3)
        Me.fraOption.Controls.Add(Me.optOption_4)
        Me.fraOption.Controls.Add(Me.optOption_5)
        Me.fraOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOption.Location = New System.Drawing.Point(12, 3)
        Me.fraOption.Name = "fraOption"
        Me.fraOption.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOption.Size = New System.Drawing.Size(231, 202)
        Me.fraOption.TabIndex = 0
        Me.fraOption.TabStop = False
        Me.fraOption.Text = ""
        '
        'optOption_1
        '
        Me.optOption_1.AutoSize = True
        Me.optOption_1.BackColor = System.Drawing.Color.Transparent
        Me.optOption_1.Checked = True
        Me.optOption_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOption_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOption_1.Location = New System.Drawing.Point(10, 30)
        Me.optOption_1.Name = "optOption_1"
        Me.optOption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOption_1.Size = New System.Drawing.Size(32, 19)
        Me.optOption_1.TabIndex = 1
        Me.optOption_1.TabStop = True
        Me.optOption_1.Tag = ""
        Me.optOption_1.Text = ""
        Me.optOption_1.UseVisualStyleBackColor = False
        '
        'optOption_2
        '
        Me.optOption_2.AutoSize = True
        Me.optOption_2.BackColor = System.Drawing.Color.Transparent
        Me.optOption_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOption_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOption_2.Location = New System.Drawing.Point(10, 65)
        Me.optOption_2.Name = "optOption_2"
        Me.optOption_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOption_2.Size = New System.Drawing.Size(32, 19)
        Me.optOption_2.TabIndex = 2
        Me.optOption_2.TabStop = True
        Me.optOption_2.Tag = ""
        Me.optOption_2.Text = ""
        Me.optOption_2.UseVisualStyleBackColor = False
        '
        'optOption_3
        '
        Me.optOption_3.AutoSize = True
        Me.optOption_3.BackColor = System.Drawing.Color.Transparent
        Me.optOption_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOption_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOption_3.Location = New System.Drawing.Point(10, 100)
        Me.optOption_3.Name = "optOption_3"
        Me.optOption_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOption_3.Size = New System.Drawing.Size(32, 19)
        Me.optOption_3.TabIndex = 3
        Me.optOption_3.TabStop = True
        Me.optOption_3.Tag = ""
        Me.optOption_3.Text = ""
        Me.optOption_3.UseVisualStyleBackColor = False
        '
        'optOption_4
        '
        Me.optOption_4.AutoSize = True
        Me.optOption_4.BackColor = System.Drawing.Color.Transparent
        Me.optOption_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOption_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOption_4.Location = New System.Drawing.Point(10, 135)
        Me.optOption_4.Name = "optOption_4"
        Me.optOption_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOption_4.Size = New System.Drawing.Size(32, 19)
        Me.optOption_4.TabIndex = 4
        Me.optOption_4.TabStop = True
        Me.optOption_4.Tag = ""
        Me.optOption_4.Text = ""
        Me.optOption_4.UseVisualStyleBackColor = False
        '
        'optOption_5
        '
        Me.optOption_5.AutoSize = True
        Me.optOption_5.BackColor = System.Drawing.Color.Transparent
        Me.optOption_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.optOption_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optOption_5.Location = New System.Drawing.Point(10, 170)
        Me.optOption_5.Name = "optOption_5"
        Me.optOption_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optOption_5.Size = New System.Drawing.Size(32, 19)
        Me.optOption_5.TabIndex = 5
        Me.optOption_5.TabStop = True
        Me.optOption_5.Tag = ""
        Me.optOption_5.Text = ""
        Me.optOption_5.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 219)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = ""
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(504, 11)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 13
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 219)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 10
        Me.cmdOK.Text = ""
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdApply
        '
        Me.cmdApply.BackColor = System.Drawing.SystemColors.Control
        Me.cmdApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdApply.Image = Icons.Apply_Large
        Me.cmdApply.Location = New System.Drawing.Point(136, 219)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 11
        Me.cmdApply.Text = ""
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'fraApplyTo
        '
        Me.fraApplyTo.BackColor = System.Drawing.Color.Transparent
        Me.fraApplyTo.Controls.Add(Me.optApplyTo_1)
        Me.fraApplyTo.Controls.Add(Me.optApplyTo_2)
        Me.fraApplyTo.Controls.Add(Me.optApplyTo_3)
        Me.fraApplyTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraApplyTo.Location = New System.Drawing.Point(257, 4)
        Me.fraApplyTo.Name = "fraApplyTo"
        Me.fraApplyTo.Padding = New System.Windows.Forms.Padding(0)
        Me.fraApplyTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraApplyTo.Size = New System.Drawing.Size(231, 201)
        Me.fraApplyTo.TabIndex = 6
        Me.fraApplyTo.TabStop = False
        Me.fraApplyTo.Text = ""
        '
        'optApplyTo_1
        '
        Me.optApplyTo_1.AutoSize = True
        Me.optApplyTo_1.BackColor = System.Drawing.Color.Transparent
        Me.optApplyTo_1.Checked = True
        Me.optApplyTo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optApplyTo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optApplyTo_1.Location = New System.Drawing.Point(10, 30)
        Me.optApplyTo_1.Name = "optApplyTo_1"
        Me.optApplyTo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optApplyTo_1.Size = New System.Drawing.Size(32, 19)
        Me.optApplyTo_1.TabIndex = 7
        Me.optApplyTo_1.TabStop = True
        Me.optApplyTo_1.Tag = ""
        Me.optApplyTo_1.Text = ""
        Me.optApplyTo_1.UseVisualStyleBackColor = False
        '
        'optApplyTo_2
        '
        Me.optApplyTo_2.AutoSize = True
        Me.optApplyTo_2.BackColor = System.Drawing.Color.Transparent
        Me.optApplyTo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.optApplyTo_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optApplyTo_2.Location = New System.Drawing.Point(10, 64)
        Me.optApplyTo_2.Name = "optApplyTo_2"
        Me.optApplyTo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optApplyTo_2.Size = New System.Drawing.Size(32, 19)
        Me.optApplyTo_2.TabIndex = 8
        Me.optApplyTo_2.TabStop = True
        Me.optApplyTo_2.Tag = ""
        Me.optApplyTo_2.Text = ""
        Me.optApplyTo_2.UseVisualStyleBackColor = False
        '
        'optApplyTo_3
        '
        Me.optApplyTo_3.AutoSize = True
        Me.optApplyTo_3.BackColor = System.Drawing.Color.Transparent
        Me.optApplyTo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.optApplyTo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optApplyTo_3.Location = New System.Drawing.Point(10, 99)
        Me.optApplyTo_3.Name = "optApplyTo_3"
        Me.optApplyTo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optApplyTo_3.Size = New System.Drawing.Size(32, 19)
        Me.optApplyTo_3.TabIndex = 9
        Me.optApplyTo_3.TabStop = True
        Me.optApplyTo_3.Tag = ""
        Me.optApplyTo_3.Text = ""
        Me.optApplyTo_3.UseVisualStyleBackColor = False
        '
        'frmULCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(563, 296)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraApplyTo)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.fraOption)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmULCase"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.fraOption.ResumeLayout(False)
        Me.fraOption.PerformLayout()
        Me.fraApplyTo.ResumeLayout(False)
        Me.fraApplyTo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraOption As System.Windows.Forms.GroupBox
    Public WithEvents optOption_1 As System.Windows.Forms.RadioButton
    Public WithEvents optOption_2 As System.Windows.Forms.RadioButton
    Public WithEvents optOption_3 As System.Windows.Forms.RadioButton
    Public WithEvents optOption_4 As System.Windows.Forms.RadioButton
    Public WithEvents optOption_5 As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents fraApplyTo As System.Windows.Forms.GroupBox
    Public WithEvents optApplyTo_1 As System.Windows.Forms.RadioButton
    Public WithEvents optApplyTo_2 As System.Windows.Forms.RadioButton
    Public WithEvents optApplyTo_3 As System.Windows.Forms.RadioButton
End Class
