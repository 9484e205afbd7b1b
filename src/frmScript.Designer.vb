<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScript
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
            If Not components Is Nothing Then
                    components.Dispose()
                End If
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lstScript = New System.Windows.Forms.ListBox
        Me.lblScript = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.panOptRun = New System.Windows.Forms.Panel
        Me.panLine_1 = New System.Windows.Forms.Panel
        Me.optDelete = New System.Windows.Forms.RadioButton
        Me.optRunSingleSteps = New System.Windows.Forms.RadioButton
        Me.optRunAll = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panOptRun.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstScript
        '
        Me.lstScript.BackColor = System.Drawing.SystemColors.Window
        Me.lstScript.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstScript.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstScript.ItemHeight = 15
        Me.lstScript.Location = New System.Drawing.Point(12, 29)
        Me.lstScript.Name = "lstScript"
        Me.lstScript.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstScript.Size = New System.Drawing.Size(372, 139)
        Me.lstScript.Sorted = True
        Me.lstScript.TabIndex = 1
        '
        'lblScript
        '
        Me.lblScript.AutoSize = True
        Me.lblScript.BackColor = System.Drawing.Color.Transparent
        Me.lblScript.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblScript.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblScript.Location = New System.Drawing.Point(12, 9)
        Me.lblScript.Name = "lblScript"
        Me.lblScript.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblScript.Size = New System.Drawing.Size(14, 15)
        Me.lblScript.TabIndex = 0
        Me.lblScript.Text = ""
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(133, 294)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = ""
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Enabled = False
        Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStart.Image = Global.App.Icons.OK_32_Close
        Me.cmdStart.Location = New System.Drawing.Point(12, 294)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStart.Size = New System.Drawing.Size(107, 65)
        Me.cmdStart.TabIndex = 6
        Me.cmdStart.Text = ""
        Me.cmdStart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdStart.UseVisualStyleBackColor = False
        '
        'panOptRun
        '
        Me.panOptRun.BackColor = System.Drawing.Color.Transparent
        Me.panOptRun.Controls.Add(Me.panLine_1)
        Me.panOptRun.Controls.Add(Me.optDelete)
        Me.panOptRun.Controls.Add(Me.optRunSingleSteps)
        Me.panOptRun.Controls.Add(Me.optRunAll)
        Me.panOptRun.Cursor = System.Windows.Forms.Cursors.Default
        Me.panOptRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.panOptRun.Location = New System.Drawing.Point(11, 179)
        Me.panOptRun.Name = "panOptRun"
        Me.panOptRun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.panOptRun.Size = New System.Drawing.Size(372, 101)
        Me.panOptRun.TabIndex = 2
        '
        'panLine_1
        '
        Me.panLine_1.BackColor = System.Drawing.Color.Black
        Me.panLine_1.Location = New System.Drawing.Point(0, 60)
        Me.panLine_1.Name = "panLine_1"
        Me.panLine_1.Size = New System.Drawing.Size(365, 1)
        Me.panLine_1.TabIndex = 8
        '
        'optDelete
        '
        Me.optDelete.AutoSize = True
        Me.optDelete.BackColor = System.Drawing.Color.Transparent
        Me.optDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDelete.Enabled = False
        Me.optDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDelete.Location = New System.Drawing.Point(0, 72)
        Me.optDelete.Name = "optDelete"
        Me.optDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDelete.Size = New System.Drawing.Size(32, 19)
        Me.optDelete.TabIndex = 5
        Me.optDelete.TabStop = True
        Me.optDelete.Text = ""
        Me.optDelete.UseVisualStyleBackColor = False
        '
        'optRunSingleSteps
        '
        Me.optRunSingleSteps.AutoSize = True
        Me.optRunSingleSteps.BackColor = System.Drawing.Color.Transparent
        Me.optRunSingleSteps.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRunSingleSteps.Enabled = False
        Me.optRunSingleSteps.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRunSingleSteps.Location = New System.Drawing.Point(0, 30)
        Me.optRunSingleSteps.Name = "optRunSingleSteps"
        Me.optRunSingleSteps.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRunSingleSteps.Size = New System.Drawing.Size(32, 19)
        Me.optRunSingleSteps.TabIndex = 4
        Me.optRunSingleSteps.TabStop = True
        Me.optRunSingleSteps.Text = ""
        Me.optRunSingleSteps.UseVisualStyleBackColor = False
        '
        'optRunAll
        '
        Me.optRunAll.AutoSize = True
        Me.optRunAll.BackColor = System.Drawing.Color.Transparent
        Me.optRunAll.Checked = True
        Me.optRunAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.optRunAll.Enabled = False
        Me.optRunAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRunAll.Location = New System.Drawing.Point(0, 0)
        Me.optRunAll.Name = "optRunAll"
        Me.optRunAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optRunAll.Size = New System.Drawing.Size(32, 19)
        Me.optRunAll.TabIndex = 3
        Me.optRunAll.TabStop = True
        Me.optRunAll.Text = ""
        Me.optRunAll.UseVisualStyleBackColor = False
        '
        'frmScript
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(395, 369)
        Me.Controls.Add(Me.panOptRun)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.lstScript)
        Me.Controls.Add(Me.lblScript)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmScript"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""
        Me.panOptRun.ResumeLayout(False)
        Me.panOptRun.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lstScript As System.Windows.Forms.ListBox
    Public WithEvents lblScript As System.Windows.Forms.Label
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdStart As System.Windows.Forms.Button
    Public WithEvents panOptRun As System.Windows.Forms.Panel
    Public WithEvents optDelete As System.Windows.Forms.RadioButton
    Public WithEvents optRunSingleSteps As System.Windows.Forms.RadioButton
    Public WithEvents optRunAll As System.Windows.Forms.RadioButton
    Public WithEvents panLine_1 As System.Windows.Forms.Panel
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
#End Region
End Class
