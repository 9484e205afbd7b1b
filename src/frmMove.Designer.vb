<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMove
#Region "Windows Form Designer generated code "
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtPos = New System.Windows.Forms.TextBox
        Me.txtTo = New System.Windows.Forms.TextBox
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.txtPreview = New System.Windows.Forms.TextBox
        Me.HScrollMove = New System.Windows.Forms.HScrollBar
        Me.chkAdd2All = New System.Windows.Forms.CheckBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.VScrollFile = New System.Windows.Forms.VScrollBar
        Me.lblMoveTo = New System.Windows.Forms.Label
        Me.lblPre = New System.Windows.Forms.Label
        Me.lblChr = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblLine = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtPos
        '
        Me.txtPos.AcceptsReturn = True
        Me.txtPos.BackColor = System.Drawing.SystemColors.Window
        Me.txtPos.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPos.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPos.Location = New System.Drawing.Point(132, 68)
        Me.txtPos.MaxLength = 0
        Me.txtPos.Name = "txtPos"
        Me.txtPos.ReadOnly = True
        Me.txtPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPos.Size = New System.Drawing.Size(42, 21)
        Me.txtPos.TabIndex = 19
        Me.txtPos.TabStop = False
        Me.txtPos.Text = "1"
        '
        'txtTo
        '
        Me.txtTo.AcceptsReturn = True
        Me.txtTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtTo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTo.Location = New System.Drawing.Point(202, 38)
        Me.txtTo.MaxLength = 0
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.txtTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTo.Size = New System.Drawing.Size(42, 21)
        Me.txtTo.TabIndex = 17
        Me.txtTo.TabStop = False
        Me.txtTo.Text = "0"
        '
        'txtFrom
        '
        Me.txtFrom.AcceptsReturn = True
        Me.txtFrom.BackColor = System.Drawing.SystemColors.Window
        Me.txtFrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFrom.Location = New System.Drawing.Point(132, 38)
        Me.txtFrom.MaxLength = 0
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFrom.Size = New System.Drawing.Size(42, 21)
        Me.txtFrom.TabIndex = 16
        Me.txtFrom.TabStop = False
        Me.txtFrom.Text = "0"
        '
        'txtPreview
        '
        Me.txtPreview.AcceptsReturn = True
        Me.txtPreview.BackColor = System.Drawing.SystemColors.Window
        Me.txtPreview.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPreview.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPreview.HideSelection = False
        Me.txtPreview.Location = New System.Drawing.Point(132, 98)
        Me.txtPreview.MaxLength = 0
        Me.txtPreview.Name = "txtPreview"
        Me.txtPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPreview.Size = New System.Drawing.Size(292, 21)
        Me.txtPreview.TabIndex = 22
        Me.txtPreview.TabStop = False
        '
        'HScrollMove
        '
        Me.HScrollMove.Cursor = System.Windows.Forms.Cursors.Default
        Me.HScrollMove.LargeChange = 1
        Me.HScrollMove.Location = New System.Drawing.Point(172, 68)
        Me.HScrollMove.Maximum = 200
        Me.HScrollMove.Minimum = -200
        Me.HScrollMove.Name = "HScrollMove"
        Me.HScrollMove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HScrollMove.Size = New System.Drawing.Size(42, 24)
        Me.HScrollMove.TabIndex = 20
        Me.HScrollMove.TabStop = True
        '
        'chkAdd2All
        '
        Me.chkAdd2All.AutoSize = True
        Me.chkAdd2All.BackColor = System.Drawing.Color.Transparent
        Me.chkAdd2All.Checked = True
        Me.chkAdd2All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdd2All.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAdd2All.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAdd2All.Location = New System.Drawing.Point(32, 138)
        Me.chkAdd2All.Name = "chkAdd2All"
        Me.chkAdd2All.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAdd2All.Size = New System.Drawing.Size(33, 19)
        Me.chkAdd2All.TabIndex = 23
        Me.chkAdd2All.Text = " "
        Me.chkAdd2All.UseVisualStyleBackColor = False
        '
        'txtFileName
        '
        Me.txtFileName.AcceptsReturn = True
        Me.txtFileName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFileName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFileName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.HideSelection = False
        Me.txtFileName.Location = New System.Drawing.Point(132, 8)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFileName.Size = New System.Drawing.Size(292, 21)
        Me.txtFileName.TabIndex = 13
        Me.txtFileName.TabStop = False
        '
        'VScrollFile
        '
        Me.VScrollFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.VScrollFile.LargeChange = 1
        Me.VScrollFile.Location = New System.Drawing.Point(422, 8)
        Me.VScrollFile.Maximum = 1
        Me.VScrollFile.Minimum = 1
        Me.VScrollFile.Name = "VScrollFile"
        Me.VScrollFile.Size = New System.Drawing.Size(22, 27)
        Me.VScrollFile.TabIndex = 14
        Me.VScrollFile.TabStop = True
        Me.VScrollFile.Value = 1
        '
        'lblMoveTo
        '
        Me.lblMoveTo.AutoSize = True
        Me.lblMoveTo.BackColor = System.Drawing.Color.Transparent
        Me.lblMoveTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMoveTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMoveTo.Location = New System.Drawing.Point(12, 72)
        Me.lblMoveTo.Name = "lblMoveTo"
        Me.lblMoveTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMoveTo.Size = New System.Drawing.Size(14, 15)
        Me.lblMoveTo.TabIndex = 18
        Me.lblMoveTo.Text = " "
        '
        'lblPre
        '
        Me.lblPre.AutoSize = True
        Me.lblPre.BackColor = System.Drawing.Color.Transparent
        Me.lblPre.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPre.Location = New System.Drawing.Point(12, 102)
        Me.lblPre.Name = "lblPre"
        Me.lblPre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPre.Size = New System.Drawing.Size(14, 15)
        Me.lblPre.TabIndex = 21
        Me.lblPre.Text = " "
        '
        'lblChr
        '
        Me.lblChr.AutoSize = True
        Me.lblChr.BackColor = System.Drawing.Color.Transparent
        Me.lblChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblChr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChr.Location = New System.Drawing.Point(12, 42)
        Me.lblChr.Name = "lblChr"
        Me.lblChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblChr.Size = New System.Drawing.Size(14, 15)
        Me.lblChr.TabIndex = 15
        Me.lblChr.Tag = "To give this adrress a numeric key accelerator,"
        Me.lblChr.Text = " "
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(12, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(14, 15)
        Me.lblName.TabIndex = 12
        Me.lblName.Tag = "Default button is assigned to"
        Me.lblName.Text = " "
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(469, 8)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 36
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(260, 176)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 35
        Me.cmdCancel.Text = " "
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
        Me.cmdOK.Location = New System.Drawing.Point(15, 176)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 33
        Me.cmdOK.Text = " "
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
        Me.cmdApply.Location = New System.Drawing.Point(139, 176)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 34
        Me.cmdApply.Text = " "
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'lblLine
        '
        Me.lblLine.AutoSize = True
        Me.lblLine.BackColor = System.Drawing.Color.Transparent
        Me.lblLine.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLine.Location = New System.Drawing.Point(180, 42)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLine.Size = New System.Drawing.Size(11, 15)
        Me.lblLine.TabIndex = 37
        Me.lblLine.Tag = "Default button is assigned to"
        Me.lblLine.Text = "="
        '
        'frmMove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(527, 250)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.txtPos)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.txtFrom)
        Me.Controls.Add(Me.txtPreview)
        Me.Controls.Add(Me.HScrollMove)
        Me.Controls.Add(Me.chkAdd2All)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.VScrollFile)
        Me.Controls.Add(Me.lblMoveTo)
        Me.Controls.Add(Me.lblPre)
        Me.Controls.Add(Me.lblChr)
        Me.Controls.Add(Me.lblName)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMove"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtPos As System.Windows.Forms.TextBox
    Public WithEvents txtTo As System.Windows.Forms.TextBox
    Public WithEvents txtFrom As System.Windows.Forms.TextBox
    Public WithEvents txtPreview As System.Windows.Forms.TextBox
    Public WithEvents HScrollMove As System.Windows.Forms.HScrollBar
    Public WithEvents chkAdd2All As System.Windows.Forms.CheckBox
    Public WithEvents txtFileName As System.Windows.Forms.TextBox
    Public WithEvents VScrollFile As System.Windows.Forms.VScrollBar
    Public WithEvents lblMoveTo As System.Windows.Forms.Label
    Public WithEvents lblPre As System.Windows.Forms.Label
    Public WithEvents lblChr As System.Windows.Forms.Label
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents lblLine As System.Windows.Forms.Label
#End Region
End Class
