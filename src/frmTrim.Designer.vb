<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrim
    Inherits System.Windows.Forms.Form

    'Необходим для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Для методов форм может выполняться очистка
    'Может использоваться как переопределение Dispose.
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

    'Обязательно для конструктора форм Windows Forms
    'Может изменяться в конструкторе форм. 
    'Не изменяйте его в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Me.fraTrim = New System.Windows.Forms.GroupBox()
        Me.nudMaxPath = New System.Windows.Forms.NumericUpDown()
        Me.nudTo = New System.Windows.Forms.NumericUpDown()
        Me.nudFrom = New System.Windows.Forms.NumericUpDown()
        Me.nudPos_1 = New System.Windows.Forms.NumericUpDown()
        Me.nudPos_0 = New System.Windows.Forms.NumericUpDown()
        Me.optMaxPath = New System.Windows.Forms.RadioButton()
        Me.optDosName = New System.Windows.Forms.RadioButton()
        Me.cmdGetPos = New System.Windows.Forms.Button()
        Me.optChrFirst = New System.Windows.Forms.RadioButton()
        Me.optChrLast = New System.Windows.Forms.RadioButton()
        Me.optChrFromTo = New System.Windows.Forms.RadioButton()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraTrim.SuspendLayout()
        CType(Me.nudMaxPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPos_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPos_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraTrim
        '
        Me.fraTrim.BackColor = System.Drawing.Color.Transparent
        Me.fraTrim.Controls.Add(Me.nudMaxPath)
        Me.fraTrim.Controls.Add(Me.nudTo)
        Me.fraTrim.Controls.Add(Me.nudFrom)
        Me.fraTrim.Controls.Add(Me.nudPos_1)
        Me.fraTrim.Controls.Add(Me.nudPos_0)
        Me.fraTrim.Controls.Add(Me.optMaxPath)
        Me.fraTrim.Controls.Add(Me.optDosName)
        Me.fraTrim.Controls.Add(Me.cmdGetPos)
        Me.fraTrim.Controls.Add(Me.optChrFirst)
        Me.fraTrim.Controls.Add(Me.optChrLast)
        Me.fraTrim.Controls.Add(Me.optChrFromTo)
        Me.fraTrim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraTrim.Location = New System.Drawing.Point(12, 3)
        Me.fraTrim.Name = "fraTrim"
        Me.fraTrim.Padding = New System.Windows.Forms.Padding(0)
        Me.fraTrim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraTrim.Size = New System.Drawing.Size(352, 221)
        Me.fraTrim.TabIndex = 0
        Me.fraTrim.TabStop = False
        Me.fraTrim.Text = "*"
        '
        'nudMaxPath
        '
        Me.nudMaxPath.Location = New System.Drawing.Point(151, 170)
        Me.nudMaxPath.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.nudMaxPath.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxPath.Name = "nudMaxPath"
        Me.nudMaxPath.Size = New System.Drawing.Size(42, 21)
        Me.nudMaxPath.TabIndex = 43
        Me.nudMaxPath.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudTo
        '
        Me.nudTo.Location = New System.Drawing.Point(181, 84)
        Me.nudTo.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTo.Name = "nudTo"
        Me.nudTo.Size = New System.Drawing.Size(42, 21)
        Me.nudTo.TabIndex = 42
        Me.nudTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudFrom
        '
        Me.nudFrom.Location = New System.Drawing.Point(96, 84)
        Me.nudFrom.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFrom.Name = "nudFrom"
        Me.nudFrom.Size = New System.Drawing.Size(42, 21)
        Me.nudFrom.TabIndex = 41
        Me.nudFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPos_1
        '
        Me.nudPos_1.Location = New System.Drawing.Point(78, 54)
        Me.nudPos_1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPos_1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPos_1.Name = "nudPos_1"
        Me.nudPos_1.Size = New System.Drawing.Size(42, 21)
        Me.nudPos_1.TabIndex = 40
        Me.nudPos_1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPos_0
        '
        Me.nudPos_0.Location = New System.Drawing.Point(78, 24)
        Me.nudPos_0.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.nudPos_0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPos_0.Name = "nudPos_0"
        Me.nudPos_0.Size = New System.Drawing.Size(42, 21)
        Me.nudPos_0.TabIndex = 39
        Me.nudPos_0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'optMaxPath
        '
        Me.optMaxPath.AutoSize = True
        Me.optMaxPath.BackColor = System.Drawing.Color.Transparent
        Me.optMaxPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMaxPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMaxPath.Location = New System.Drawing.Point(10, 170)
        Me.optMaxPath.Name = "optMaxPath"
        Me.optMaxPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMaxPath.Size = New System.Drawing.Size(32, 19)
        Me.optMaxPath.TabIndex = 18
        Me.optMaxPath.TabStop = True
        Me.optMaxPath.Tag = ""
        Me.optMaxPath.Text = "*"
        Me.optMaxPath.UseVisualStyleBackColor = False
        '
        'optDosName
        '
        Me.optDosName.BackColor = System.Drawing.Color.Transparent
        Me.optDosName.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optDosName.Checked = True
        Me.optDosName.Cursor = System.Windows.Forms.Cursors.Default
        Me.optDosName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optDosName.Location = New System.Drawing.Point(10, 120)
        Me.optDosName.Name = "optDosName"
        Me.optDosName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optDosName.Size = New System.Drawing.Size(339, 41)
        Me.optDosName.TabIndex = 17
        Me.optDosName.TabStop = True
        Me.optDosName.Tag = ""
        Me.optDosName.Text = "*"
        Me.optDosName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.optDosName.UseVisualStyleBackColor = False
        '
        'cmdGetPos
        '
        Me.cmdGetPos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetPos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetPos.Enabled = False
        Me.cmdGetPos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetPos.Image = Global.App.Icons.GetPos
        Me.cmdGetPos.Location = New System.Drawing.Point(310, 20)
        Me.cmdGetPos.Name = "cmdGetPos"
        Me.cmdGetPos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetPos.Size = New System.Drawing.Size(23, 27)
        Me.cmdGetPos.TabIndex = 16
        Me.cmdGetPos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdGetPos.UseVisualStyleBackColor = False
        '
        'optChrFirst
        '
        Me.optChrFirst.AutoSize = True
        Me.optChrFirst.BackColor = System.Drawing.Color.Transparent
        Me.optChrFirst.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrFirst.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrFirst.Location = New System.Drawing.Point(10, 24)
        Me.optChrFirst.Name = "optChrFirst"
        Me.optChrFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrFirst.Size = New System.Drawing.Size(32, 19)
        Me.optChrFirst.TabIndex = 1
        Me.optChrFirst.TabStop = True
        Me.optChrFirst.Tag = "chrXXX"
        Me.optChrFirst.Text = "*"
        Me.optChrFirst.UseVisualStyleBackColor = False
        '
        'optChrLast
        '
        Me.optChrLast.AutoSize = True
        Me.optChrLast.BackColor = System.Drawing.Color.Transparent
        Me.optChrLast.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrLast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrLast.Location = New System.Drawing.Point(10, 54)
        Me.optChrLast.Name = "optChrLast"
        Me.optChrLast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrLast.Size = New System.Drawing.Size(32, 19)
        Me.optChrLast.TabIndex = 5
        Me.optChrLast.TabStop = True
        Me.optChrLast.Tag = "chrXXX"
        Me.optChrLast.Text = "*"
        Me.optChrLast.UseVisualStyleBackColor = False
        '
        'optChrFromTo
        '
        Me.optChrFromTo.AutoSize = True
        Me.optChrFromTo.BackColor = System.Drawing.Color.Transparent
        Me.optChrFromTo.Cursor = System.Windows.Forms.Cursors.Default
        Me.optChrFromTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optChrFromTo.Location = New System.Drawing.Point(10, 84)
        Me.optChrFromTo.Name = "optChrFromTo"
        Me.optChrFromTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optChrFromTo.Size = New System.Drawing.Size(32, 19)
        Me.optChrFromTo.TabIndex = 9
        Me.optChrFromTo.TabStop = True
        Me.optChrFromTo.Tag = "chrXXX"
        Me.optChrFromTo.Text = "*"
        Me.optChrFromTo.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = Global.App.Icons.Cancel_32
        Me.cmdCancel.Location = New System.Drawing.Point(257, 230)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 24
        Me.cmdCancel.Text = "*"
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
        Me.cmdHelp.Location = New System.Drawing.Point(379, 10)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 25
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = Global.App.Icons.OK_32_Close
        Me.cmdOK.Location = New System.Drawing.Point(12, 230)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 22
        Me.cmdOK.Text = "*"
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
        Me.cmdApply.Location = New System.Drawing.Point(136, 230)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdApply.Size = New System.Drawing.Size(107, 65)
        Me.cmdApply.TabIndex = 23
        Me.cmdApply.Text = "*"
        Me.cmdApply.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdApply.UseVisualStyleBackColor = False
        '
        'frmTrim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(437, 309)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdApply)
        Me.Controls.Add(Me.fraTrim)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrim"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "*"
        Me.fraTrim.ResumeLayout(False)
        Me.fraTrim.PerformLayout()
        CType(Me.nudMaxPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPos_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPos_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fraTrim As System.Windows.Forms.GroupBox
    Public WithEvents optMaxPath As System.Windows.Forms.RadioButton
    Public WithEvents optDosName As System.Windows.Forms.RadioButton
    Public WithEvents cmdGetPos As System.Windows.Forms.Button
    Public WithEvents optChrFirst As System.Windows.Forms.RadioButton
    Public WithEvents optChrLast As System.Windows.Forms.RadioButton
    Public WithEvents optChrFromTo As System.Windows.Forms.RadioButton
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdApply As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents nudTo As System.Windows.Forms.NumericUpDown
    Public WithEvents nudFrom As System.Windows.Forms.NumericUpDown
    Public WithEvents nudPos_1 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudPos_0 As System.Windows.Forms.NumericUpDown
    Public WithEvents nudMaxPath As System.Windows.Forms.NumericUpDown
End Class
