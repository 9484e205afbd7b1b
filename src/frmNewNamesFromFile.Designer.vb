<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewNamesFromFile
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components Is Nothing = False Then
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmbNewFNopt_3 = New System.Windows.Forms.ComboBox
        Me.cmbSeparator = New System.Windows.Forms.ComboBox
        Me.txtStructure = New System.Windows.Forms.TextBox
        Me.cmbNewFNopt_2 = New System.Windows.Forms.ComboBox
        Me.cmbNewFNopt_1 = New System.Windows.Forms.ComboBox
        Me.chkKeepFileExtension = New System.Windows.Forms.CheckBox
        Me.cmbNewFN = New System.Windows.Forms.ComboBox
        Me.cmbOldFN = New System.Windows.Forms.ComboBox
        Me.cmdSelFile = New System.Windows.Forms.Button
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblNewFNopt_3 = New System.Windows.Forms.Label
        Me.lblF4 = New System.Windows.Forms.Label
        Me.lblSeparator = New System.Windows.Forms.Label
        Me.lblStructure = New System.Windows.Forms.Label
        Me.lblF3 = New System.Windows.Forms.Label
        Me.lblF2 = New System.Windows.Forms.Label
        Me.lblF1 = New System.Windows.Forms.Label
        Me.lblNewFNopt_2 = New System.Windows.Forms.Label
        Me.lblNewFNopt_1 = New System.Windows.Forms.Label
        Me.lblNewFN = New System.Windows.Forms.Label
        Me.lblOldFN = New System.Windows.Forms.Label
        Me.lblFile = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.panLine_1 = New System.Windows.Forms.Panel
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmbNewFNopt_3
        '
        Me.cmbNewFNopt_3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNewFNopt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNewFNopt_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNewFNopt_3.Enabled = False
        Me.cmbNewFNopt_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNewFNopt_3.Location = New System.Drawing.Point(12, 339)
        Me.cmbNewFNopt_3.Name = "cmbNewFNopt_3"
        Me.cmbNewFNopt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNewFNopt_3.Size = New System.Drawing.Size(250, 23)
        Me.cmbNewFNopt_3.TabIndex = 39
        '
        'cmbSeparator
        '
        Me.cmbSeparator.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSeparator.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSeparator.Enabled = False
        Me.cmbSeparator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSeparator.Location = New System.Drawing.Point(132, 69)
        Me.cmbSeparator.Name = "cmbSeparator"
        Me.cmbSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSeparator.Size = New System.Drawing.Size(130, 23)
        Me.cmbSeparator.TabIndex = 26
        '
        'txtStructure
        '
        Me.txtStructure.AcceptsReturn = True
        Me.txtStructure.BackColor = System.Drawing.SystemColors.Window
        Me.txtStructure.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStructure.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStructure.Location = New System.Drawing.Point(12, 389)
        Me.txtStructure.MaxLength = 0
        Me.txtStructure.Name = "txtStructure"
        Me.txtStructure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStructure.Size = New System.Drawing.Size(252, 21)
        Me.txtStructure.TabIndex = 42
        Me.txtStructure.Text = ",1,4,"
        '
        'cmbNewFNopt_2
        '
        Me.cmbNewFNopt_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNewFNopt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNewFNopt_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNewFNopt_2.Enabled = False
        Me.cmbNewFNopt_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNewFNopt_2.Location = New System.Drawing.Point(12, 289)
        Me.cmbNewFNopt_2.Name = "cmbNewFNopt_2"
        Me.cmbNewFNopt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNewFNopt_2.Size = New System.Drawing.Size(250, 23)
        Me.cmbNewFNopt_2.TabIndex = 36
        '
        'cmbNewFNopt_1
        '
        Me.cmbNewFNopt_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNewFNopt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNewFNopt_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNewFNopt_1.Enabled = False
        Me.cmbNewFNopt_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNewFNopt_1.Location = New System.Drawing.Point(12, 239)
        Me.cmbNewFNopt_1.Name = "cmbNewFNopt_1"
        Me.cmbNewFNopt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNewFNopt_1.Size = New System.Drawing.Size(250, 23)
        Me.cmbNewFNopt_1.TabIndex = 33
        '
        'chkKeepFileExtension
        '
        Me.chkKeepFileExtension.AutoSize = True
        Me.chkKeepFileExtension.BackColor = System.Drawing.Color.Transparent
        Me.chkKeepFileExtension.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkKeepFileExtension.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkKeepFileExtension.Location = New System.Drawing.Point(12, 439)
        Me.chkKeepFileExtension.Name = "chkKeepFileExtension"
        Me.chkKeepFileExtension.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkKeepFileExtension.Size = New System.Drawing.Size(148, 19)
        Me.chkKeepFileExtension.TabIndex = 43
        Me.chkKeepFileExtension.Text = "chkKeepFileExtension"
        Me.chkKeepFileExtension.UseVisualStyleBackColor = False
        '
        'cmbNewFN
        '
        Me.cmbNewFN.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNewFN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNewFN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNewFN.Enabled = False
        Me.cmbNewFN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNewFN.Location = New System.Drawing.Point(12, 189)
        Me.cmbNewFN.Name = "cmbNewFN"
        Me.cmbNewFN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNewFN.Size = New System.Drawing.Size(250, 23)
        Me.cmbNewFN.TabIndex = 30
        '
        'cmbOldFN
        '
        Me.cmbOldFN.BackColor = System.Drawing.SystemColors.Window
        Me.cmbOldFN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbOldFN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOldFN.Enabled = False
        Me.cmbOldFN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbOldFN.Location = New System.Drawing.Point(12, 129)
        Me.cmbOldFN.Name = "cmbOldFN"
        Me.cmbOldFN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbOldFN.Size = New System.Drawing.Size(250, 23)
        Me.cmbOldFN.TabIndex = 28
        '
        'cmdSelFile
        '
        Me.cmdSelFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSelFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelFile.Image = Global.App.Icons.Open_16
        Me.cmdSelFile.Location = New System.Drawing.Point(392, 29)
        Me.cmdSelFile.Name = "cmdSelFile"
        Me.cmdSelFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSelFile.Size = New System.Drawing.Size(32, 25)
        Me.cmdSelFile.TabIndex = 24
        Me.cmdSelFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSelFile.UseVisualStyleBackColor = False
        '
        'txtFile
        '
        Me.txtFile.AcceptsReturn = True
        Me.txtFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFile.Location = New System.Drawing.Point(12, 29)
        Me.txtFile.MaxLength = 0
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFile.Size = New System.Drawing.Size(372, 21)
        Me.txtFile.TabIndex = 23
        '
        'lblNewFNopt_3
        '
        Me.lblNewFNopt_3.AutoSize = True
        Me.lblNewFNopt_3.BackColor = System.Drawing.Color.Transparent
        Me.lblNewFNopt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewFNopt_3.Enabled = False
        Me.lblNewFNopt_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewFNopt_3.Location = New System.Drawing.Point(12, 319)
        Me.lblNewFNopt_3.Name = "lblNewFNopt_3"
        Me.lblNewFNopt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewFNopt_3.Size = New System.Drawing.Size(93, 15)
        Me.lblNewFNopt_3.TabIndex = 38
        Me.lblNewFNopt_3.Text = "Preview &Option 3:"
        '
        'lblF4
        '
        Me.lblF4.AutoSize = True
        Me.lblF4.BackColor = System.Drawing.Color.Transparent
        Me.lblF4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblF4.Location = New System.Drawing.Point(282, 343)
        Me.lblF4.Name = "lblF4"
        Me.lblF4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblF4.Size = New System.Drawing.Size(45, 15)
        Me.lblF4.TabIndex = 40
        Me.lblF4.Text = "@##@@#"
        '
        'lblSeparator
        '
        Me.lblSeparator.AutoSize = True
        Me.lblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.lblSeparator.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSeparator.Enabled = False
        Me.lblSeparator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSeparator.Location = New System.Drawing.Point(12, 73)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSeparator.Size = New System.Drawing.Size(74, 15)
        Me.lblSeparator.TabIndex = 25
        Me.lblSeparator.Text = "lblSeparator"
        '
        'lblStructure
        '
        Me.lblStructure.AutoSize = True
        Me.lblStructure.BackColor = System.Drawing.Color.Transparent
        Me.lblStructure.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStructure.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStructure.Location = New System.Drawing.Point(12, 369)
        Me.lblStructure.Name = "lblStructure"
        Me.lblStructure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStructure.Size = New System.Drawing.Size(69, 15)
        Me.lblStructure.TabIndex = 41
        Me.lblStructure.Text = "lblStructure"
        '
        'lblF3
        '
        Me.lblF3.AutoSize = True
        Me.lblF3.BackColor = System.Drawing.Color.Transparent
        Me.lblF3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblF3.Location = New System.Drawing.Point(282, 293)
        Me.lblF3.Name = "lblF3"
        Me.lblF3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblF3.Size = New System.Drawing.Size(45, 15)
        Me.lblF3.TabIndex = 37
        Me.lblF3.Text = "@##@@#"
        '
        'lblF2
        '
        Me.lblF2.AutoSize = True
        Me.lblF2.BackColor = System.Drawing.Color.Transparent
        Me.lblF2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblF2.Location = New System.Drawing.Point(282, 243)
        Me.lblF2.Name = "lblF2"
        Me.lblF2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblF2.Size = New System.Drawing.Size(45, 15)
        Me.lblF2.TabIndex = 34
        Me.lblF2.Text = "@##@@#"
        '
        'lblF1
        '
        Me.lblF1.AutoSize = True
        Me.lblF1.BackColor = System.Drawing.Color.Transparent
        Me.lblF1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblF1.Location = New System.Drawing.Point(282, 193)
        Me.lblF1.Name = "lblF1"
        Me.lblF1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblF1.Size = New System.Drawing.Size(45, 15)
        Me.lblF1.TabIndex = 31
        Me.lblF1.Text = "@##@@#"
        '
        'lblNewFNopt_2
        '
        Me.lblNewFNopt_2.AutoSize = True
        Me.lblNewFNopt_2.BackColor = System.Drawing.Color.Transparent
        Me.lblNewFNopt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewFNopt_2.Enabled = False
        Me.lblNewFNopt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewFNopt_2.Location = New System.Drawing.Point(12, 269)
        Me.lblNewFNopt_2.Name = "lblNewFNopt_2"
        Me.lblNewFNopt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewFNopt_2.Size = New System.Drawing.Size(93, 15)
        Me.lblNewFNopt_2.TabIndex = 35
        Me.lblNewFNopt_2.Tag = "Preview&Option"
        Me.lblNewFNopt_2.Text = "Preview &Option 2:"
        '
        'lblNewFNopt_1
        '
        Me.lblNewFNopt_1.AutoSize = True
        Me.lblNewFNopt_1.BackColor = System.Drawing.Color.Transparent
        Me.lblNewFNopt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewFNopt_1.Enabled = False
        Me.lblNewFNopt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewFNopt_1.Location = New System.Drawing.Point(12, 219)
        Me.lblNewFNopt_1.Name = "lblNewFNopt_1"
        Me.lblNewFNopt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewFNopt_1.Size = New System.Drawing.Size(93, 15)
        Me.lblNewFNopt_1.TabIndex = 32
        Me.lblNewFNopt_1.Tag = "Preview&Option"
        Me.lblNewFNopt_1.Text = "Preview &Option 1:"
        '
        'lblNewFN
        '
        Me.lblNewFN.AutoSize = True
        Me.lblNewFN.BackColor = System.Drawing.Color.Transparent
        Me.lblNewFN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewFN.Enabled = False
        Me.lblNewFN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewFN.Location = New System.Drawing.Point(12, 169)
        Me.lblNewFN.Name = "lblNewFN"
        Me.lblNewFN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewFN.Size = New System.Drawing.Size(61, 15)
        Me.lblNewFN.TabIndex = 29
        Me.lblNewFN.Text = "lblNewFN"
        '
        'lblOldFN
        '
        Me.lblOldFN.AutoSize = True
        Me.lblOldFN.BackColor = System.Drawing.Color.Transparent
        Me.lblOldFN.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOldFN.Enabled = False
        Me.lblOldFN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOldFN.Location = New System.Drawing.Point(12, 109)
        Me.lblOldFN.Name = "lblOldFN"
        Me.lblOldFN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOldFN.Size = New System.Drawing.Size(55, 15)
        Me.lblOldFN.TabIndex = 27
        Me.lblOldFN.Text = "lblOldFN"
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.BackColor = System.Drawing.Color.Transparent
        Me.lblFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFile.Location = New System.Drawing.Point(12, 9)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFile.Size = New System.Drawing.Size(40, 15)
        Me.lblFile.TabIndex = 22
        Me.lblFile.Text = "lblFile"
        '
        'panLine_1
        '
        Me.panLine_1.BackColor = System.Drawing.Color.DarkRed
        Me.panLine_1.Location = New System.Drawing.Point(12, 427)
        Me.panLine_1.Name = "panLine_1"
        Me.panLine_1.Size = New System.Drawing.Size(412, 1)
        Me.panLine_1.TabIndex = 44
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = Global.App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(443, 29)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 47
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
        Me.cmdCancel.Location = New System.Drawing.Point(157, 478)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(107, 65)
        Me.cmdCancel.TabIndex = 46
        Me.cmdCancel.Text = "&Cancel"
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
        Me.cmdOK.Location = New System.Drawing.Point(12, 478)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(107, 65)
        Me.cmdOK.TabIndex = 45
        Me.cmdOK.Text = "&Cancel"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frmNewNamesFromFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(501, 554)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.panLine_1)
        Me.Controls.Add(Me.cmbNewFNopt_3)
        Me.Controls.Add(Me.cmbSeparator)
        Me.Controls.Add(Me.txtStructure)
        Me.Controls.Add(Me.cmbNewFNopt_2)
        Me.Controls.Add(Me.cmbNewFNopt_1)
        Me.Controls.Add(Me.chkKeepFileExtension)
        Me.Controls.Add(Me.cmbNewFN)
        Me.Controls.Add(Me.cmbOldFN)
        Me.Controls.Add(Me.cmdSelFile)
        Me.Controls.Add(Me.txtFile)
        Me.Controls.Add(Me.lblNewFNopt_3)
        Me.Controls.Add(Me.lblF4)
        Me.Controls.Add(Me.lblSeparator)
        Me.Controls.Add(Me.lblStructure)
        Me.Controls.Add(Me.lblF3)
        Me.Controls.Add(Me.lblF2)
        Me.Controls.Add(Me.lblF1)
        Me.Controls.Add(Me.lblNewFNopt_2)
        Me.Controls.Add(Me.lblNewFNopt_1)
        Me.Controls.Add(Me.lblNewFN)
        Me.Controls.Add(Me.lblOldFN)
        Me.Controls.Add(Me.lblFile)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNewNamesFromFile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "&Cancel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmbNewFNopt_3 As System.Windows.Forms.ComboBox
    Public WithEvents cmbSeparator As System.Windows.Forms.ComboBox
    Public WithEvents txtStructure As System.Windows.Forms.TextBox
    Public WithEvents cmbNewFNopt_2 As System.Windows.Forms.ComboBox
    Public WithEvents cmbNewFNopt_1 As System.Windows.Forms.ComboBox
    Public WithEvents chkKeepFileExtension As System.Windows.Forms.CheckBox
    Public WithEvents cmbNewFN As System.Windows.Forms.ComboBox
    Public WithEvents cmbOldFN As System.Windows.Forms.ComboBox
    Public WithEvents cmdSelFile As System.Windows.Forms.Button
    Public WithEvents txtFile As System.Windows.Forms.TextBox
    Public WithEvents lblNewFNopt_3 As System.Windows.Forms.Label
    Public WithEvents lblF4 As System.Windows.Forms.Label
    Public WithEvents lblSeparator As System.Windows.Forms.Label
    Public WithEvents lblStructure As System.Windows.Forms.Label
    Public WithEvents lblF3 As System.Windows.Forms.Label
    Public WithEvents lblF2 As System.Windows.Forms.Label
    Public WithEvents lblF1 As System.Windows.Forms.Label
    Public WithEvents lblNewFNopt_2 As System.Windows.Forms.Label
    Public WithEvents lblNewFNopt_1 As System.Windows.Forms.Label
    Public WithEvents lblNewFN As System.Windows.Forms.Label
    Public WithEvents lblOldFN As System.Windows.Forms.Label
    Public WithEvents lblFile As System.Windows.Forms.Label
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents panLine_1 As System.Windows.Forms.Panel
    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
End Class
