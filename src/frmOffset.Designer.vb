Imports App

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOffset
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		frmOffset_Load(Nothing, Nothing)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmbPlusMinus = New System.Windows.Forms.ComboBox
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.lblSeconds = New System.Windows.Forms.Label
		Me.lblMinutes = New System.Windows.Forms.Label
		Me.lblHours = New System.Windows.Forms.Label
		Me.lblDays = New System.Windows.Forms.Label
		Me.lblMonths = New System.Windows.Forms.Label
		Me.lblYears = New System.Windows.Forms.Label
		Me.lblSelected = New System.Windows.Forms.Label
		Me.lblOffset = New System.Windows.Forms.Label
		Me.nudOffset_1 = New System.Windows.Forms.NumericUpDown
		Me.nudOffset_2 = New System.Windows.Forms.NumericUpDown
		Me.nudOffset_3 = New System.Windows.Forms.NumericUpDown
		Me.nudOffset_4 = New System.Windows.Forms.NumericUpDown
		Me.nudOffset_5 = New System.Windows.Forms.NumericUpDown
		Me.nudOffset_6 = New System.Windows.Forms.NumericUpDown
		CType(Me.nudOffset_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOffset_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOffset_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOffset_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOffset_5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOffset_6, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmbPlusMinus
		'
		Me.cmbPlusMinus.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPlusMinus.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbPlusMinus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPlusMinus.ForeColor = System.Drawing.Color.Blue
		Me.cmbPlusMinus.Location = New System.Drawing.Point(36, 12)
		Me.cmbPlusMinus.Name = "cmbPlusMinus"
		Me.cmbPlusMinus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPlusMinus.Size = New System.Drawing.Size(42, 23)
		Me.cmbPlusMinus.TabIndex = 27
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Image = CType(Icons.OK_16, System.Drawing.Image)
		Me.cmdOK.Location = New System.Drawing.Point(146, 242)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(32, 32)
		Me.cmdOK.TabIndex = 24
		Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Image = CType(Icons.Cancel_16, System.Drawing.Image)
		Me.cmdCancel.Location = New System.Drawing.Point(196, 242)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(32, 32)
		Me.cmdCancel.TabIndex = 23
		Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'lblSeconds
		'
		Me.lblSeconds.AutoSize = True
		Me.lblSeconds.BackColor = System.Drawing.Color.Transparent
		Me.lblSeconds.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSeconds.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSeconds.Location = New System.Drawing.Point(146, 166)
		Me.lblSeconds.Name = "lblSeconds"
		Me.lblSeconds.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSeconds.Size = New System.Drawing.Size(14, 15)
		Me.lblSeconds.TabIndex = 45
		Me.lblSeconds.Text = ""
		'
		'lblMinutes
		'
		Me.lblMinutes.AutoSize = True
		Me.lblMinutes.BackColor = System.Drawing.Color.Transparent
		Me.lblMinutes.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMinutes.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMinutes.Location = New System.Drawing.Point(146, 136)
		Me.lblMinutes.Name = "lblMinutes"
		Me.lblMinutes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMinutes.Size = New System.Drawing.Size(14, 15)
		Me.lblMinutes.TabIndex = 44
		Me.lblMinutes.Text = ""
		'
		'lblHours
		'
		Me.lblHours.AutoSize = True
		Me.lblHours.BackColor = System.Drawing.Color.Transparent
		Me.lblHours.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHours.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblHours.Location = New System.Drawing.Point(146, 106)
		Me.lblHours.Name = "lblHours"
		Me.lblHours.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHours.Size = New System.Drawing.Size(14, 15)
		Me.lblHours.TabIndex = 43
		Me.lblHours.Text = ""
		'
		'lblDays
		'
		Me.lblDays.AutoSize = True
		Me.lblDays.BackColor = System.Drawing.Color.Transparent
		Me.lblDays.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDays.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDays.Location = New System.Drawing.Point(146, 76)
		Me.lblDays.Name = "lblDays"
		Me.lblDays.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDays.Size = New System.Drawing.Size(14, 15)
		Me.lblDays.TabIndex = 42
		Me.lblDays.Text = ""
		'
		'lblMonths
		'
		Me.lblMonths.AutoSize = True
		Me.lblMonths.BackColor = System.Drawing.Color.Transparent
		Me.lblMonths.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMonths.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMonths.Location = New System.Drawing.Point(146, 46)
		Me.lblMonths.Name = "lblMonths"
		Me.lblMonths.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMonths.Size = New System.Drawing.Size(14, 15)
		Me.lblMonths.TabIndex = 41
		Me.lblMonths.Text = ""
		'
		'lblYears
		'
		Me.lblYears.AutoSize = True
		Me.lblYears.BackColor = System.Drawing.Color.Transparent
		Me.lblYears.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblYears.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblYears.Location = New System.Drawing.Point(146, 16)
		Me.lblYears.Name = "lblYears"
		Me.lblYears.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblYears.Size = New System.Drawing.Size(14, 15)
		Me.lblYears.TabIndex = 40
		Me.lblYears.Text = ""
		'
		'lblSelected
		'
		Me.lblSelected.BackColor = System.Drawing.Color.Transparent
		Me.lblSelected.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblSelected.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSelected.Location = New System.Drawing.Point(9, 204)
		Me.lblSelected.Name = "lblSelected"
		Me.lblSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblSelected.Size = New System.Drawing.Size(69, 17)
		Me.lblSelected.TabIndex = 26
		Me.lblSelected.Tag = StringTable.GetString(25355)
		Me.lblSelected.Text = ""
		Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lblOffset
		'
		Me.lblOffset.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
		Me.lblOffset.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblOffset.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblOffset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOffset.Location = New System.Drawing.Point(84, 201)
		Me.lblOffset.Name = "lblOffset"
		Me.lblOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblOffset.Size = New System.Drawing.Size(142, 24)
		Me.lblOffset.TabIndex = 25
		'
		'nudOffset_1
		'
		Me.nudOffset_1.Location = New System.Drawing.Point(84, 12)
		Me.nudOffset_1.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.nudOffset_1.Name = "nudOffset_1"
		Me.nudOffset_1.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_1.TabIndex = 46
		'
		'nudOffset_2
		'
		Me.nudOffset_2.Location = New System.Drawing.Point(84, 43)
		Me.nudOffset_2.Maximum = New Decimal(New Integer() {11, 0, 0, 0})
		Me.nudOffset_2.Name = "nudOffset_2"
		Me.nudOffset_2.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_2.TabIndex = 47
		'
		'nudOffset_3
		'
		Me.nudOffset_3.Location = New System.Drawing.Point(84, 74)
		Me.nudOffset_3.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
		Me.nudOffset_3.Name = "nudOffset_3"
		Me.nudOffset_3.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_3.TabIndex = 48
		'
		'nudOffset_4
		'
		Me.nudOffset_4.Location = New System.Drawing.Point(84, 104)
		Me.nudOffset_4.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
		Me.nudOffset_4.Name = "nudOffset_4"
		Me.nudOffset_4.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_4.TabIndex = 49
		'
		'nudOffset_5
		'
		Me.nudOffset_5.Location = New System.Drawing.Point(84, 134)
		Me.nudOffset_5.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
		Me.nudOffset_5.Name = "nudOffset_5"
		Me.nudOffset_5.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_5.TabIndex = 50
		'
		'nudOffset_6
		'
		Me.nudOffset_6.Location = New System.Drawing.Point(84, 164)
		Me.nudOffset_6.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
		Me.nudOffset_6.Name = "nudOffset_6"
		Me.nudOffset_6.Size = New System.Drawing.Size(49, 21)
		Me.nudOffset_6.TabIndex = 51
		'
		'frmOffset
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(244, 290)
		Me.Controls.Add(Me.nudOffset_6)
		Me.Controls.Add(Me.nudOffset_5)
		Me.Controls.Add(Me.nudOffset_4)
		Me.Controls.Add(Me.nudOffset_3)
		Me.Controls.Add(Me.nudOffset_2)
		Me.Controls.Add(Me.nudOffset_1)
		Me.Controls.Add(Me.cmbPlusMinus)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.lblSeconds)
		Me.Controls.Add(Me.lblMinutes)
		Me.Controls.Add(Me.lblHours)
		Me.Controls.Add(Me.lblDays)
		Me.Controls.Add(Me.lblMonths)
		Me.Controls.Add(Me.lblYears)
		Me.Controls.Add(Me.lblSelected)
		Me.Controls.Add(Me.lblOffset)
		Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmOffset"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = ""
		CType(Me.nudOffset_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOffset_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOffset_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOffset_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOffset_5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOffset_6, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents cmbPlusMinus As System.Windows.Forms.ComboBox
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents lblSeconds As System.Windows.Forms.Label
	Public WithEvents lblMinutes As System.Windows.Forms.Label
	Public WithEvents lblHours As System.Windows.Forms.Label
	Public WithEvents lblDays As System.Windows.Forms.Label
	Public WithEvents lblMonths As System.Windows.Forms.Label
	Public WithEvents lblYears As System.Windows.Forms.Label
	Public WithEvents lblSelected As System.Windows.Forms.Label
	Public WithEvents lblOffset As System.Windows.Forms.Label
	Public WithEvents nudOffset_1 As System.Windows.Forms.NumericUpDown
	Public WithEvents nudOffset_2 As System.Windows.Forms.NumericUpDown
	Public WithEvents nudOffset_3 As System.Windows.Forms.NumericUpDown
	Public WithEvents nudOffset_4 As System.Windows.Forms.NumericUpDown
	Public WithEvents nudOffset_5 As System.Windows.Forms.NumericUpDown
	Public WithEvents nudOffset_6 As System.Windows.Forms.NumericUpDown
#End Region 
End Class
