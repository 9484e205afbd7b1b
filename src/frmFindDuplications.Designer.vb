Imports App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindDuplications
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
    Public WithEvents optDeleteMarked As System.Windows.Forms.RadioButton
    Public WithEvents optNoAction As System.Windows.Forms.RadioButton
    Public WithEvents optMoveMarked As System.Windows.Forms.RadioButton
    Public WithEvents optRemoveMarked As System.Windows.Forms.RadioButton
    Public WithEvents lstFiles As System.Windows.Forms.ListBox
    Public WithEvents lblPleaseWait As System.Windows.Forms.Label
    Public WithEvents fraAction As System.Windows.Forms.GroupBox
    Public WithEvents fraMain As System.Windows.Forms.Panel
    Public WithEvents tvwIdentical As System.Windows.Forms.TreeView
    Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdHelp As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.optDeleteMarked = New System.Windows.Forms.RadioButton
		Me.optNoAction = New System.Windows.Forms.RadioButton
		Me.optMoveMarked = New System.Windows.Forms.RadioButton
		Me.optRemoveMarked = New System.Windows.Forms.RadioButton
		Me.lstFiles = New System.Windows.Forms.ListBox
		Me.lblPleaseWait = New System.Windows.Forms.Label
		Me.fraAction = New System.Windows.Forms.GroupBox
		Me.fraMain = New System.Windows.Forms.Panel
		Me.cmdHelp = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.tvwIdentical = New System.Windows.Forms.TreeView
		Me.fraAction.SuspendLayout()
		Me.fraMain.SuspendLayout()
		Me.SuspendLayout()
		Me.optDeleteMarked.AutoSize = True
		Me.optDeleteMarked.BackColor = System.Drawing.Color.Transparent
		Me.optDeleteMarked.Cursor = System.Windows.Forms.Cursors.Default
		Me.optDeleteMarked.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optDeleteMarked.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDeleteMarked.Location = New System.Drawing.Point(10, 120)
		Me.optDeleteMarked.Name = "optDeleteMarked"
		Me.optDeleteMarked.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDeleteMarked.Size = New System.Drawing.Size(32, 19)
		Me.optDeleteMarked.TabIndex = 7
		Me.optDeleteMarked.TabStop = True
		Me.optDeleteMarked.Text = ""
		Me.optDeleteMarked.UseVisualStyleBackColor = False
		Me.optNoAction.AutoSize = True
		Me.optNoAction.BackColor = System.Drawing.Color.Transparent
		Me.optNoAction.Checked = True
		Me.optNoAction.Cursor = System.Windows.Forms.Cursors.Default
		Me.optNoAction.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optNoAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optNoAction.Location = New System.Drawing.Point(10, 30)
		Me.optNoAction.Name = "optNoAction"
		Me.optNoAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optNoAction.Size = New System.Drawing.Size(32, 19)
		Me.optNoAction.TabIndex = 4
		Me.optNoAction.TabStop = True
		Me.optNoAction.Text = ""
		Me.optNoAction.UseVisualStyleBackColor = False
		Me.optMoveMarked.AutoSize = True
		Me.optMoveMarked.BackColor = System.Drawing.Color.Transparent
		Me.optMoveMarked.Cursor = System.Windows.Forms.Cursors.Default
		Me.optMoveMarked.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optMoveMarked.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMoveMarked.Location = New System.Drawing.Point(10, 90)
		Me.optMoveMarked.Name = "optMoveMarked"
		Me.optMoveMarked.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optMoveMarked.Size = New System.Drawing.Size(32, 19)
		Me.optMoveMarked.TabIndex = 6
		Me.optMoveMarked.TabStop = True
		Me.optMoveMarked.Text = ""
		Me.optMoveMarked.UseVisualStyleBackColor = False
		Me.optRemoveMarked.AutoSize = True
		Me.optRemoveMarked.BackColor = System.Drawing.Color.Transparent
		Me.optRemoveMarked.Cursor = System.Windows.Forms.Cursors.Default
		Me.optRemoveMarked.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRemoveMarked.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRemoveMarked.Location = New System.Drawing.Point(10, 60)
		Me.optRemoveMarked.Name = "optRemoveMarked"
		Me.optRemoveMarked.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optRemoveMarked.Size = New System.Drawing.Size(32, 19)
		Me.optRemoveMarked.TabIndex = 5
		Me.optRemoveMarked.TabStop = True
		Me.optRemoveMarked.Text = ""
		Me.optRemoveMarked.UseVisualStyleBackColor = False
		Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
		Me.lstFiles.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstFiles.ItemHeight = 15
		Me.lstFiles.Location = New System.Drawing.Point(22, 92)
		Me.lstFiles.Name = "lstFiles"
		Me.lstFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstFiles.Size = New System.Drawing.Size(261, 79)
		Me.lstFiles.Sorted = True
		Me.lstFiles.TabIndex = 12
		Me.lstFiles.Visible = False
		Me.lblPleaseWait.BackColor = System.Drawing.Color.Transparent
		Me.lblPleaseWait.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPleaseWait.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPleaseWait.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPleaseWait.Location = New System.Drawing.Point(12, 12)
		Me.lblPleaseWait.Name = "lblPleaseWait"
		Me.lblPleaseWait.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPleaseWait.Size = New System.Drawing.Size(521, 86)
		Me.lblPleaseWait.TabIndex = 14
		Me.lblPleaseWait.Text = ""
		Me.lblPleaseWait.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.fraAction.BackColor = System.Drawing.Color.Transparent
		Me.fraAction.Controls.Add(optNoAction)
		Me.fraAction.Controls.Add(optDeleteMarked)
		Me.fraAction.Controls.Add(optMoveMarked)
		Me.fraAction.Controls.Add(optRemoveMarked)
		Me.fraAction.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraAction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraAction.Location = New System.Drawing.Point(0, 300)
		Me.fraAction.Name = "fraAction"
		Me.fraAction.Padding = New System.Windows.Forms.Padding(0)
		Me.fraAction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraAction.Size = New System.Drawing.Size(561, 151)
		Me.fraAction.TabIndex = 3
		Me.fraAction.TabStop = False
		Me.fraAction.Text = ""
		Me.fraMain.BackColor = System.Drawing.Color.Transparent
		Me.fraMain.Controls.Add(cmdHelp)
		Me.fraMain.Controls.Add(cmdCancel)
		Me.fraMain.Controls.Add(cmdOK)
		Me.fraMain.Controls.Add(fraAction)
		Me.fraMain.Controls.Add(tvwIdentical)
		Me.fraMain.Cursor = System.Windows.Forms.Cursors.Default
		Me.fraMain.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraMain.Location = New System.Drawing.Point(12, 12)
		Me.fraMain.Name = "fraMain"
		Me.fraMain.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.fraMain.Size = New System.Drawing.Size(621, 531)
		Me.fraMain.TabIndex = 13
		Me.fraMain.Visible = False
		Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Icons.Help_Large
		Me.cmdHelp.Location = New System.Drawing.Point(575, 0)
		Me.cmdHelp.Name = "cmdHelp"
		Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
		Me.cmdHelp.TabIndex = 73
		Me.cmdHelp.UseVisualStyleBackColor = False
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Icons.Cancel_32
		Me.cmdCancel.Location = New System.Drawing.Point(123, 466)
		Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
		Me.cmdCancel.TabIndex = 42
		Me.cmdCancel.Text = ""
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Icons.OK_32_Close
		Me.cmdOK.Location = New System.Drawing.Point(0, 466)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(107, 65)
		Me.cmdOK.TabIndex = 41
		Me.cmdOK.Text = ""
		Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.cmdOK.UseVisualStyleBackColor = False
		Me.tvwIdentical.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.tvwIdentical.CheckBoxes = True
		Me.tvwIdentical.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tvwIdentical.FullRowSelect = True
		Me.tvwIdentical.HideSelection = False
		Me.tvwIdentical.Indent = 0
		Me.tvwIdentical.Location = New System.Drawing.Point(0, 0)
		Me.tvwIdentical.Name = "tvwIdentical"
		Me.tvwIdentical.Size = New System.Drawing.Size(561, 291)
		Me.tvwIdentical.TabIndex = 2
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(639, 550)
		Me.Controls.Add(lstFiles)
		Me.Controls.Add(lblPleaseWait)
		Me.Controls.Add(fraMain)
		Me.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmFindDuplications"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = ""
		Me.fraAction.ResumeLayout(False)
		Me.fraAction.PerformLayout()
		Me.fraMain.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
