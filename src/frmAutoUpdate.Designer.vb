<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class frmAutoUpdate
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdUpdate As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOptUpdate As System.Windows.Forms.Button
	Public WithEvents lblProgress2 As System.Windows.Forms.Label
	Public WithEvents lblUpdateInfo As System.Windows.Forms.Label
	Public WithEvents lblOptUpdateInfo As System.Windows.Forms.Label
	Public WithEvents lblProgress1 As System.Windows.Forms.Label
	Public WithEvents pgbMain As System.Windows.Forms.ProgressBar
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdUpdate = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOptUpdate = New System.Windows.Forms.Button
		Me.lblProgress2 = New System.Windows.Forms.Label
		Me.lblUpdateInfo = New System.Windows.Forms.Label
		Me.lblOptUpdateInfo = New System.Windows.Forms.Label
		Me.lblProgress1 = New System.Windows.Forms.Label
		Me.pgbMain = New System.Windows.Forms.ProgressBar
		Me.SuspendLayout()
		Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUpdate.Location = New System.Drawing.Point(12, 19)
		Me.cmdUpdate.Name = "cmdUpdate"
		Me.cmdUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdUpdate.Size = New System.Drawing.Size(350, 32)
		Me.cmdUpdate.TabIndex = 21
		Me.cmdUpdate.Text = "cmdUpdate"
		Me.cmdUpdate.UseVisualStyleBackColor = False
		Me.cmdUpdate.Visible = False
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(12, 98)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(102, 32)
		Me.cmdCancel.TabIndex = 23
		Me.cmdCancel.Text = "cmdCancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdOptUpdate.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOptUpdate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOptUpdate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOptUpdate.Location = New System.Drawing.Point(12, 109)
		Me.cmdOptUpdate.Name = "cmdOptUpdate"
		Me.cmdOptUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOptUpdate.Size = New System.Drawing.Size(350, 32)
		Me.cmdOptUpdate.TabIndex = 22
		Me.cmdOptUpdate.Text = "cmdOptUpdate"
		Me.cmdOptUpdate.UseVisualStyleBackColor = False
		Me.cmdOptUpdate.Visible = False
		Me.lblProgress2.AutoSize = True
		Me.lblProgress2.BackColor = System.Drawing.Color.Transparent
		Me.lblProgress2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProgress2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProgress2.Location = New System.Drawing.Point(12, 39)
		Me.lblProgress2.MaximumSize = New System.Drawing.Size(350, 0)
		Me.lblProgress2.Name = "lblProgress2"
		Me.lblProgress2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProgress2.Size = New System.Drawing.Size(90, 17)
		Me.lblProgress2.TabIndex = 25
		Me.lblProgress2.Text = "lblProgress2"
		Me.lblProgress2.Visible = False
		Me.lblUpdateInfo.AutoSize = True
		Me.lblUpdateInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblUpdateInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblUpdateInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblUpdateInfo.Location = New System.Drawing.Point(12, 79)
		Me.lblUpdateInfo.MaximumSize = New System.Drawing.Size(350, 100)
		Me.lblUpdateInfo.Name = "lblUpdateInfo"
		Me.lblUpdateInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblUpdateInfo.Size = New System.Drawing.Size(91, 17)
		Me.lblUpdateInfo.TabIndex = 26
		Me.lblUpdateInfo.Text = "lblUpdateInfo"
		Me.lblUpdateInfo.Visible = False
		Me.lblOptUpdateInfo.AutoSize = True
		Me.lblOptUpdateInfo.BackColor = System.Drawing.Color.Transparent
		Me.lblOptUpdateInfo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOptUpdateInfo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOptUpdateInfo.Location = New System.Drawing.Point(12, 139)
		Me.lblOptUpdateInfo.MaximumSize = New System.Drawing.Size(350, 100)
		Me.lblOptUpdateInfo.Name = "lblOptUpdateInfo"
		Me.lblOptUpdateInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOptUpdateInfo.Size = New System.Drawing.Size(115, 17)
		Me.lblOptUpdateInfo.TabIndex = 27
		Me.lblOptUpdateInfo.Text = "lblOptUpdateInfo"
		Me.lblOptUpdateInfo.Visible = False
		Me.lblProgress1.AutoSize = True
		Me.lblProgress1.BackColor = System.Drawing.Color.Transparent
		Me.lblProgress1.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblProgress1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblProgress1.Location = New System.Drawing.Point(12, 9)
		Me.lblProgress1.MaximumSize = New System.Drawing.Size(350, 100)
		Me.lblProgress1.Name = "lblProgress1"
		Me.lblProgress1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblProgress1.Size = New System.Drawing.Size(90, 17)
		Me.lblProgress1.TabIndex = 24
		Me.lblProgress1.Text = "lblProgress1"
		Me.lblProgress1.Visible = False
		Me.pgbMain.Location = New System.Drawing.Point(12, 29)
		Me.pgbMain.Name = "pgbMain"
		Me.pgbMain.Size = New System.Drawing.Size(349, 17)
		Me.pgbMain.TabIndex = 28
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.ClientSize = New System.Drawing.Size(373, 190)
		Me.Controls.Add(pgbMain)
		Me.Controls.Add(cmdUpdate)
		Me.Controls.Add(cmdCancel)
		Me.Controls.Add(cmdOptUpdate)
		Me.Controls.Add(lblProgress2)
		Me.Controls.Add(lblUpdateInfo)
		Me.Controls.Add(lblOptUpdateInfo)
		Me.Controls.Add(lblProgress1)
		Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAutoUpdate"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "frmAutoUpdate"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
