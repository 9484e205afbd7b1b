<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateTime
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
        Me.txtFormat = New System.Windows.Forms.TextBox
        Me.frame1 = New System.Windows.Forms.GroupBox
        Me.cmbSource = New System.Windows.Forms.ComboBox
        Me.cmdSelFormat = New System.Windows.Forms.Button
        Me.txtFormatPreview = New System.Windows.Forms.TextBox
        Me.lblFormat = New System.Windows.Forms.Label
        Me.lblSource = New System.Windows.Forms.Label
        Me.frame2 = New System.Windows.Forms.GroupBox
        Me.optPrefix = New System.Windows.Forms.RadioButton
        Me.optSuffix = New System.Windows.Forms.RadioButton
        Me.frame3 = New System.Windows.Forms.GroupBox
        Me.chkReplace = New System.Windows.Forms.CheckBox
        Me.txtRepName = New System.Windows.Forms.TextBox
        Me.chkIntChr = New System.Windows.Forms.CheckBox
        Me.cmbIntChr = New System.Windows.Forms.ComboBox
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdApply = New System.Windows.Forms.Button
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.frame1.SuspendLayout()
        Me.frame2.SuspendLayout()
        Me.frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtFormat
        '
        Me.txtFormat.AcceptsReturn = True
        Me.txtFormat.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormat.Location = New System.Drawing.Point(379, 103)
        Me.txtFormat.MaxLength = 0
        Me.txtFormat.Name = "txtFormat"
        Me.txtFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormat.Size = New System.Drawing.Size(71, 21)
        Me.txtFormat.TabIndex = 25
        Me.txtFormat.Visible = False
        '
        'frame1
        '
        Me.frame1.BackColor = System.Drawing.Color.Transparent
        Me.frame1.Controls.Add(Me.cmbSource)
        Me.frame1.Controls.Add(Me.cmdSelFormat)
        Me.frame1.Controls.Add(Me.txtFormatPreview)
        Me.frame1.Controls.Add(Me.lblFormat)
        Me.frame1.Controls.Add(Me.lblSource)
        Me.frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frame1.Location = New System.Drawing.Point(12, 3)
        Me.frame1.Name = "frame1"
        Me.frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frame1.Size = New System.Drawing.Size(352, 91)
        Me.frame1.TabIndex = 20
        Me.frame1.TabStop = False
        '
        'cmbSource
        '
        Me.cmbSource.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSource.Location = New System.Drawing.Point(101, 17)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSource.Size = New System.Drawing.Size(236, 23)
        Me.cmbSource.TabIndex = 2
        '
        'cmdSelFormat
        '
        Me.cmdSelFormat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelFormat.Location = New System.Drawing.Point(312, 49)
        Me.cmdSelFormat.Name = "cmdSelFormat"
        Me.cmdSelFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelFormat.Size = New System.Drawing.Size(25, 25)
        Me.cmdSelFormat.TabIndex = 5
        Me.cmdSelFormat.Text = "..."
        Me.cmdSelFormat.UseVisualStyleBackColor = False
        '
        'txtFormatPreview
        '
        Me.txtFormatPreview.AcceptsReturn = True
        Me.txtFormatPreview.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormatPreview.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFormatPreview.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormatPreview.Location = New System.Drawing.Point(100, 49)
        Me.txtFormatPreview.MaxLength = 0
        Me.txtFormatPreview.Name = "txtFormatPreview"
        Me.txtFormatPreview.ReadOnly = True
        Me.txtFormatPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormatPreview.Size = New System.Drawing.Size(210, 21)
        Me.txtFormatPreview.TabIndex = 4
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.BackColor = System.Drawing.Color.Transparent
        Me.lblFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormat.Location = New System.Drawing.Point(10, 54)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormat.Size = New System.Drawing.Size(14, 15)
        Me.lblFormat.TabIndex = 3
        Me.lblFormat.Text = "-"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSource.Location = New System.Drawing.Point(10, 20)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSource.Size = New System.Drawing.Size(14, 15)
        Me.lblSource.TabIndex = 1
        Me.lblSource.Text = "-"
        '
        'frame2
        '
        Me.frame2.BackColor = System.Drawing.Color.Transparent
        Me.frame2.Controls.Add(Me.optPrefix)
        Me.frame2.Controls.Add(Me.optSuffix)
        Me.frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frame2.Location = New System.Drawing.Point(12, 103)
        Me.frame2.Name = "frame2"
        Me.frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frame2.Size = New System.Drawing.Size(352, 82)
        Me.frame2.TabIndex = 21
        Me.frame2.TabStop = False
        '
        'optPrefix
        '
        Me.optPrefix.AutoSize = True
        Me.optPrefix.BackColor = System.Drawing.Color.Transparent
        Me.optPrefix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPrefix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPrefix.Location = New System.Drawing.Point(10, 20)
        Me.optPrefix.Name = "optPrefix"
        Me.optPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPrefix.Size = New System.Drawing.Size(32, 19)
        Me.optPrefix.TabIndex = 7
        Me.optPrefix.TabStop = True
        Me.optPrefix.Tag = ""
        Me.optPrefix.Text = "-"
        Me.optPrefix.UseVisualStyleBackColor = False
        '
        'optSuffix
        '
        Me.optSuffix.AutoSize = True
        Me.optSuffix.BackColor = System.Drawing.Color.Transparent
        Me.optSuffix.Checked = True
        Me.optSuffix.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSuffix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSuffix.Location = New System.Drawing.Point(10, 50)
        Me.optSuffix.Name = "optSuffix"
        Me.optSuffix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSuffix.Size = New System.Drawing.Size(32, 19)
        Me.optSuffix.TabIndex = 8
        Me.optSuffix.TabStop = True
        Me.optSuffix.Tag = "optSuffix"
        Me.optSuffix.Text = "-"
        Me.optSuffix.UseVisualStyleBackColor = False
        '
        'frame3
        '
        Me.frame3.BackColor = System.Drawing.Color.Transparent
        Me.frame3.Controls.Add(Me.chkReplace)
        Me.frame3.Controls.Add(Me.txtRepName)
        Me.frame3.Controls.Add(Me.chkIntChr)
        Me.frame3.Controls.Add(Me.cmbIntChr)
        Me.frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frame3.Location = New System.Drawing.Point(12, 193)
        Me.frame3.Name = "frame3"
        Me.frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frame3.Size = New System.Drawing.Size(352, 122)
        Me.frame3.TabIndex = 22
        Me.frame3.TabStop = False
        '
        'chkReplace
        '
        Me.chkReplace.AutoSize = True
        Me.chkReplace.BackColor = System.Drawing.Color.Transparent
        Me.chkReplace.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkReplace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReplace.Location = New System.Drawing.Point(10, 50)
        Me.chkReplace.Name = "chkReplace"
        Me.chkReplace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkReplace.Size = New System.Drawing.Size(33, 19)
        Me.chkReplace.TabIndex = 12
        Me.chkReplace.Tag = "Replace"
        Me.chkReplace.Text = "-"
        Me.chkReplace.UseVisualStyleBackColor = False
        '
        'txtRepName
        '
        Me.txtRepName.AcceptsReturn = True
        Me.txtRepName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtRepName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtRepName.BackColor = System.Drawing.SystemColors.Window
        Me.txtRepName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRepName.Enabled = False
        Me.txtRepName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRepName.Location = New System.Drawing.Point(30, 80)
        Me.txtRepName.MaxLength = 0
        Me.txtRepName.Name = "txtRepName"
        Me.txtRepName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRepName.Size = New System.Drawing.Size(307, 21)
        Me.txtRepName.TabIndex = 13
        '
        'chkIntChr
        '
        Me.chkIntChr.AutoSize = True
        Me.chkIntChr.BackColor = System.Drawing.Color.Transparent
        Me.chkIntChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIntChr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIntChr.Location = New System.Drawing.Point(10, 20)
        Me.chkIntChr.Name = "chkIntChr"
        Me.chkIntChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIntChr.Size = New System.Drawing.Size(33, 19)
        Me.chkIntChr.TabIndex = 10
        Me.chkIntChr.Tag = "Replace"
        Me.chkIntChr.Text = "-"
        Me.chkIntChr.UseVisualStyleBackColor = False
        '
        'cmbIntChr
        '
        Me.cmbIntChr.BackColor = System.Drawing.SystemColors.Window
        Me.cmbIntChr.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbIntChr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIntChr.Enabled = False
        Me.cmbIntChr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbIntChr.Location = New System.Drawing.Point(206, 20)
        Me.cmbIntChr.Name = "cmbIntChr"
        Me.cmbIntChr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbIntChr.Size = New System.Drawing.Size(131, 23)
        Me.cmbIntChr.TabIndex = 11
        '
        'cmbType
        '
        Me.cmbType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbType.Location = New System.Drawing.Point(379, 133)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbType.Size = New System.Drawing.Size(71, 23)
        Me.cmbType.TabIndex = 24
        Me.cmbType.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 333)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 31
        Me.cmdCancel.Text = "-"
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
        Me.cmdOK.Location = New System.Drawing.Point(12, 333)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 29
        Me.cmdOK.Text = "-"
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
        Me.cmdApply.Location = New System.Drawing.Point(136, 333)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 30
        Me.cmdApply.Text = "-"
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(379, 12)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 32
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frmDateTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(440, 410)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.txtFormat)
        Me.Controls.Add(Me.frame1)
        Me.Controls.Add(Me.frame2)
        Me.Controls.Add(Me.frame3)
        Me.Controls.Add(Me.cmbType)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDateTime"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "-"
        Me.frame1.ResumeLayout(False)
        Me.frame1.PerformLayout()
        Me.frame2.ResumeLayout(False)
        Me.frame2.PerformLayout()
        Me.frame3.ResumeLayout(False)
        Me.frame3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
    Public WithEvents txtFormat As System.Windows.Forms.TextBox
    Public WithEvents frame1 As GroupBox
    Public WithEvents cmbSource As ComboBox
    Public WithEvents cmdSelFormat As Button
    Public WithEvents txtFormatPreview As TextBox
    Public WithEvents lblFormat As Label
    Public WithEvents lblSource As Label
    Public WithEvents frame2 As GroupBox
    Public WithEvents optPrefix As RadioButton
    Public WithEvents optSuffix As RadioButton
    Public WithEvents frame3 As GroupBox
    Public WithEvents chkReplace As CheckBox
    Public WithEvents txtRepName As TextBox
    Public WithEvents chkIntChr As CheckBox
    Public WithEvents cmbIntChr As ComboBox
    Public WithEvents cmbType As ComboBox
    Public WithEvents cmdCancel As Button
    Public WithEvents cmdOK As Button
    Public WithEvents cmdApply As Button
    Public WithEvents cmdHelp As Button
End Class
