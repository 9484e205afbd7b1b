Imports App
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileList
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
    End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        fraFileList = New System.Windows.Forms.Panel()
        fraFormat = New System.Windows.Forms.GroupBox()
        optFormatPlainText = New System.Windows.Forms.RadioButton()
        optFormatFormattedText = New System.Windows.Forms.RadioButton()
        fraOutput = New System.Windows.Forms.GroupBox()
        chkOutputMDate = New System.Windows.Forms.CheckBox()
        chkOutputCDate = New System.Windows.Forms.CheckBox()
        chkOutputSize = New System.Windows.Forms.CheckBox()
        optOutputFileName = New System.Windows.Forms.RadioButton()
        optOutputFullPath = New System.Windows.Forms.RadioButton()
        optOutputPathOnce = New System.Windows.Forms.RadioButton()
        fraFileInfos = New System.Windows.Forms.Panel()
        cmbSeparator = New System.Windows.Forms.ComboBox()
        fraElements = New System.Windows.Forms.GroupBox()
        cmdUp = New System.Windows.Forms.Button()
        cmdDown = New System.Windows.Forms.Button()
        lstElements = New System.Windows.Forms.ListView()
        lstElements_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader()
        lstElements_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader()
        lblSeparator = New System.Windows.Forms.Label()
        cmdOK = New System.Windows.Forms.Button()
        cmdCancel = New System.Windows.Forms.Button()
        cmdHelp = New System.Windows.Forms.Button()
        fraFileList.SuspendLayout()
        fraFormat.SuspendLayout()
        fraOutput.SuspendLayout()
        fraFileInfos.SuspendLayout()
        fraElements.SuspendLayout()
        SuspendLayout()
        '
        'fraFileList
        '
        fraFileList.BackColor = System.Drawing.Color.Transparent
        fraFileList.Controls.Add(fraFormat)
        fraFileList.Controls.Add(fraOutput)
        fraFileList.Cursor = System.Windows.Forms.Cursors.Default
        fraFileList.Font = New System.Drawing.Font(My.Resources.MS_Sans_Serif, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraFileList.ForeColor = System.Drawing.SystemColors.ControlText
        fraFileList.Location = New System.Drawing.Point(9, 10)
        fraFileList.Margin = New System.Windows.Forms.Padding(2)
        fraFileList.Name = My.Resources.fraFileList
        fraFileList.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraFileList.Size = New System.Drawing.Size(279, 245)
        fraFileList.TabIndex = 35
        fraFileList.Text = My.Resources.General_Options
        fraFileList.Visible = False
        '
        'fraFormat
        '
        fraFormat.BackColor = System.Drawing.Color.Transparent
        fraFormat.Controls.Add(optFormatPlainText)
        fraFormat.Controls.Add(optFormatFormattedText)
        fraFormat.ForeColor = System.Drawing.SystemColors.ControlText
        fraFormat.Location = New System.Drawing.Point(0, 179)
        fraFormat.Margin = New System.Windows.Forms.Padding(2)
        fraFormat.Name = My.Resources.fraFormat
        fraFormat.Padding = New System.Windows.Forms.Padding(0)
        fraFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraFormat.Size = New System.Drawing.Size(275, 67)
        fraFormat.TabIndex = 5
        fraFormat.TabStop = False
        fraFormat.Text = ""
        '
        'optFormatPlainText
        '
        optFormatPlainText.BackColor = System.Drawing.Color.Transparent
        optFormatPlainText.Cursor = System.Windows.Forms.Cursors.Default
        optFormatPlainText.ForeColor = System.Drawing.SystemColors.ControlText
        optFormatPlainText.Location = New System.Drawing.Point(8, 16)
        optFormatPlainText.Margin = New System.Windows.Forms.Padding(2)
        optFormatPlainText.Name = My.Resources.optFormatPlainText
        optFormatPlainText.RightToLeft = System.Windows.Forms.RightToLeft.No
        optFormatPlainText.Size = New System.Drawing.Size(258, 18)
        optFormatPlainText.TabIndex = 6
        optFormatPlainText.TabStop = True
        optFormatPlainText.Text = ""
        optFormatPlainText.UseVisualStyleBackColor = False
        '
        'optFormatFormattedText
        '
        optFormatFormattedText.BackColor = System.Drawing.Color.Transparent
        optFormatFormattedText.Checked = True
        optFormatFormattedText.Cursor = System.Windows.Forms.Cursors.Default
        optFormatFormattedText.ForeColor = System.Drawing.SystemColors.ControlText
        optFormatFormattedText.Location = New System.Drawing.Point(8, 41)
        optFormatFormattedText.Margin = New System.Windows.Forms.Padding(2)
        optFormatFormattedText.Name = My.Resources.optFormatFormattedText
        optFormatFormattedText.RightToLeft = System.Windows.Forms.RightToLeft.No
        optFormatFormattedText.Size = New System.Drawing.Size(258, 18)
        optFormatFormattedText.TabIndex = 7
        optFormatFormattedText.TabStop = True
        optFormatFormattedText.Text = ""
        optFormatFormattedText.UseVisualStyleBackColor = False
        '
        'fraOutput
        '
        fraOutput.BackColor = System.Drawing.Color.Transparent
        fraOutput.Controls.Add(chkOutputMDate)
        fraOutput.Controls.Add(chkOutputCDate)
        fraOutput.Controls.Add(chkOutputSize)
        fraOutput.Controls.Add(optOutputFileName)
        fraOutput.Controls.Add(optOutputFullPath)
        fraOutput.Controls.Add(optOutputPathOnce)
        fraOutput.ForeColor = System.Drawing.SystemColors.ControlText
        fraOutput.Location = New System.Drawing.Point(0, 0)
        fraOutput.Margin = New System.Windows.Forms.Padding(2)
        fraOutput.Name = My.Resources.fraOutput
        fraOutput.Padding = New System.Windows.Forms.Padding(0)
        fraOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraOutput.Size = New System.Drawing.Size(275, 171)
        fraOutput.TabIndex = 1
        fraOutput.TabStop = False
        fraOutput.Text = ""
        '
        'chkOutputMDate
        '
        chkOutputMDate.BackColor = System.Drawing.Color.Transparent
        chkOutputMDate.Cursor = System.Windows.Forms.Cursors.Default
        chkOutputMDate.ForeColor = System.Drawing.SystemColors.ControlText
        chkOutputMDate.Location = New System.Drawing.Point(8, 144)
        chkOutputMDate.Margin = New System.Windows.Forms.Padding(2)
        chkOutputMDate.Name = My.Resources.chkOutputMDate
        chkOutputMDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        chkOutputMDate.Size = New System.Drawing.Size(256, 17)
        chkOutputMDate.TabIndex = 21
        chkOutputMDate.Text = My.Resources.General_LastModified
        chkOutputMDate.UseVisualStyleBackColor = False
        '
        'chkOutputCDate
        '
        chkOutputCDate.BackColor = System.Drawing.Color.Transparent
        chkOutputCDate.Cursor = System.Windows.Forms.Cursors.Default
        chkOutputCDate.ForeColor = System.Drawing.SystemColors.ControlText
        chkOutputCDate.Location = New System.Drawing.Point(8, 119)
        chkOutputCDate.Margin = New System.Windows.Forms.Padding(2)
        chkOutputCDate.Name = My.Resources.chkOutputCDate
        chkOutputCDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        chkOutputCDate.Size = New System.Drawing.Size(256, 17)
        chkOutputCDate.TabIndex = 20
        chkOutputCDate.Text = My.Resources.General_Created
        chkOutputCDate.UseVisualStyleBackColor = False
        '
        'chkOutputSize
        '
        chkOutputSize.BackColor = System.Drawing.Color.Transparent
        chkOutputSize.Cursor = System.Windows.Forms.Cursors.Default
        chkOutputSize.ForeColor = System.Drawing.SystemColors.ControlText
        chkOutputSize.Location = New System.Drawing.Point(8, 95)
        chkOutputSize.Margin = New System.Windows.Forms.Padding(2)
        chkOutputSize.Name = My.Resources.chkOutputSize
        chkOutputSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        chkOutputSize.Size = New System.Drawing.Size(256, 17)
        chkOutputSize.TabIndex = 19
        chkOutputSize.Text = My.Resources.General_Size
        chkOutputSize.UseVisualStyleBackColor = False
        '
        'optOutputFileName
        '
        optOutputFileName.BackColor = System.Drawing.Color.Transparent
        optOutputFileName.Cursor = System.Windows.Forms.Cursors.Default
        optOutputFileName.ForeColor = System.Drawing.SystemColors.ControlText
        optOutputFileName.Location = New System.Drawing.Point(8, 16)
        optOutputFileName.Margin = New System.Windows.Forms.Padding(2)
        optOutputFileName.Name = My.Resources.optOutputFileName
        optOutputFileName.RightToLeft = System.Windows.Forms.RightToLeft.No
        optOutputFileName.Size = New System.Drawing.Size(256, 17)
        optOutputFileName.TabIndex = 2
        optOutputFileName.TabStop = True
        optOutputFileName.Text = ""
        optOutputFileName.UseVisualStyleBackColor = False
        '
        'optOutputFullPath
        '
        optOutputFullPath.BackColor = System.Drawing.Color.Transparent
        optOutputFullPath.Checked = True
        optOutputFullPath.Cursor = System.Windows.Forms.Cursors.Default
        optOutputFullPath.ForeColor = System.Drawing.SystemColors.ControlText
        optOutputFullPath.Location = New System.Drawing.Point(8, 41)
        optOutputFullPath.Margin = New System.Windows.Forms.Padding(2)
        optOutputFullPath.Name = My.Resources.optOutputFullPath
        optOutputFullPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        optOutputFullPath.Size = New System.Drawing.Size(256, 17)
        optOutputFullPath.TabIndex = 3
        optOutputFullPath.TabStop = True
        optOutputFullPath.Text = ""
        optOutputFullPath.UseVisualStyleBackColor = False
        '
        'optOutputPathOnce
        '
        optOutputPathOnce.BackColor = System.Drawing.Color.Transparent
        optOutputPathOnce.Cursor = System.Windows.Forms.Cursors.Default
        optOutputPathOnce.ForeColor = System.Drawing.SystemColors.ControlText
        optOutputPathOnce.Location = New System.Drawing.Point(8, 65)
        optOutputPathOnce.Margin = New System.Windows.Forms.Padding(2)
        optOutputPathOnce.Name = My.Resources.optOutputPathOnce
        optOutputPathOnce.RightToLeft = System.Windows.Forms.RightToLeft.No
        optOutputPathOnce.Size = New System.Drawing.Size(256, 17)
        optOutputPathOnce.TabIndex = 4
        optOutputPathOnce.TabStop = True
        optOutputPathOnce.Text = ""
        optOutputPathOnce.UseVisualStyleBackColor = False
        '
        'fraFileInfos
        '
        fraFileInfos.BackColor = System.Drawing.Color.Transparent
        fraFileInfos.Controls.Add(cmbSeparator)
        fraFileInfos.Controls.Add(fraElements)
        fraFileInfos.Controls.Add(lblSeparator)
        fraFileInfos.Cursor = System.Windows.Forms.Cursors.Default
        fraFileInfos.Font = New System.Drawing.Font(My.Resources.MS_Sans_Serif, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        fraFileInfos.ForeColor = System.Drawing.SystemColors.ControlText
        fraFileInfos.Location = New System.Drawing.Point(9, 10)
        fraFileInfos.Margin = New System.Windows.Forms.Padding(2)
        fraFileInfos.Name = My.Resources.fraFileInfos
        fraFileInfos.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraFileInfos.Size = New System.Drawing.Size(297, 245)
        fraFileInfos.TabIndex = 36
        fraFileInfos.Text = My.Resources.General_Options
        fraFileInfos.Visible = False
        '
        'cmbSeparator
        '
        cmbSeparator.BackColor = System.Drawing.SystemColors.Window
        cmbSeparator.Cursor = System.Windows.Forms.Cursors.Default
        cmbSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbSeparator.ForeColor = System.Drawing.SystemColors.WindowText
        cmbSeparator.Location = New System.Drawing.Point(98, 219)
        cmbSeparator.Margin = New System.Windows.Forms.Padding(2)
        cmbSeparator.Name = My.Resources.cmbSeparator
        cmbSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmbSeparator.Size = New System.Drawing.Size(98, 23)
        cmbSeparator.TabIndex = 17
        '
        'fraElements
        '
        fraElements.BackColor = System.Drawing.Color.Transparent
        fraElements.Controls.Add(cmdUp)
        fraElements.Controls.Add(cmdDown)
        fraElements.Controls.Add(lstElements)
        fraElements.ForeColor = System.Drawing.SystemColors.ControlText
        fraElements.Location = New System.Drawing.Point(0, 0)
        fraElements.Margin = New System.Windows.Forms.Padding(2)
        fraElements.Name = My.Resources.fraElements
        fraElements.Padding = New System.Windows.Forms.Padding(0)
        fraElements.RightToLeft = System.Windows.Forms.RightToLeft.No
        fraElements.Size = New System.Drawing.Size(297, 212)
        fraElements.TabIndex = 12
        fraElements.TabStop = False
        fraElements.Tag = My.Resources.Elements
        fraElements.Text = ""
        '
        'cmdUp
        '
        cmdUp.BackColor = System.Drawing.SystemColors.Control
        cmdUp.Cursor = System.Windows.Forms.Cursors.Default
        cmdUp.Enabled = False
        cmdUp.ForeColor = System.Drawing.SystemColors.ControlText
        cmdUp.Image = Icons.MoveUp_Large
        cmdUp.Location = New System.Drawing.Point(259, 16)
        cmdUp.Margin = New System.Windows.Forms.Padding(2)
        cmdUp.Name = My.Resources.cmdUpC
        cmdUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdUp.Size = New System.Drawing.Size(30, 32)
        cmdUp.TabIndex = 14
        cmdUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        cmdUp.UseVisualStyleBackColor = False
        '
        'cmdDown
        '
        cmdDown.BackColor = System.Drawing.SystemColors.Control
        cmdDown.Cursor = System.Windows.Forms.Cursors.Default
        cmdDown.Enabled = False
        cmdDown.ForeColor = System.Drawing.SystemColors.ControlText
        cmdDown.Image = Icons.MoveDown_Large
        cmdDown.Location = New System.Drawing.Point(259, 54)
        cmdDown.Margin = New System.Windows.Forms.Padding(2)
        cmdDown.Name = My.Resources.cmdDownC
        cmdDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdDown.Size = New System.Drawing.Size(30, 32)
        cmdDown.TabIndex = 15
        cmdDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdDown.UseVisualStyleBackColor = False
        '
        'lstElements
        '
        lstElements.BackColor = System.Drawing.SystemColors.Window
        lstElements.CheckBoxes = True
        lstElements.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {lstElements_ColumnHeader_1, lstElements_ColumnHeader_2})
        lstElements.ForeColor = System.Drawing.SystemColors.WindowText
        lstElements.FullRowSelect = True
        lstElements.GridLines = True
        lstElements.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        lstElements.HideSelection = False
        lstElements.Location = New System.Drawing.Point(8, 16)
        lstElements.Margin = New System.Windows.Forms.Padding(2)
        lstElements.MultiSelect = False
        lstElements.Name = My.Resources.lstElements
        lstElements.Size = New System.Drawing.Size(248, 188)
        lstElements.TabIndex = 13
        lstElements.UseCompatibleStateImageBehavior = False
        lstElements.View = System.Windows.Forms.View.Details
        '
        'lstElements_ColumnHeader_1
        '
        lstElements_ColumnHeader_1.Width = 300
        '
        'lstElements_ColumnHeader_2
        '
        lstElements_ColumnHeader_2.Width = 0
        '
        'lblSeparator
        '
        lblSeparator.AutoSize = True
        lblSeparator.BackColor = System.Drawing.Color.Transparent
        lblSeparator.Cursor = System.Windows.Forms.Cursors.Default
        lblSeparator.ForeColor = System.Drawing.SystemColors.ControlText
        lblSeparator.Location = New System.Drawing.Point(8, 223)
        lblSeparator.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        lblSeparator.Name = My.Resources.lblSeparator
        lblSeparator.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblSeparator.Size = New System.Drawing.Size(74, 15)
        lblSeparator.TabIndex = 16
        lblSeparator.Tag = My.Resources.sepatator_
        lblSeparator.Text = My.Resources.lblSeparator
        '
        'cmdOK
        '
        cmdOK.BackColor = System.Drawing.SystemColors.Control
        cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        cmdOK.Font = New System.Drawing.Font(My.Resources.MS_Sans_Serif, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        cmdOK.Image = Icons.OK_32_Close
        cmdOK.Location = New System.Drawing.Point(9, 268)
        cmdOK.Margin = New System.Windows.Forms.Padding(2)
        cmdOK.Name = My.Resources.cmdOK
        cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdOK.Size = New System.Drawing.Size(80, 53)
        cmdOK.TabIndex = 33
        cmdOK.Text = ""
        cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        cmdCancel.BackColor = System.Drawing.SystemColors.Control
        cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        cmdCancel.Font = New System.Drawing.Font(My.Resources.MS_Sans_Serif, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCancel.Image = Icons.Cancel_32
        cmdCancel.Location = New System.Drawing.Point(100, 268)
        cmdCancel.Margin = New System.Windows.Forms.Padding(2)
        cmdCancel.Name = My.Resources.cmdCancel
        cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCancel.Size = New System.Drawing.Size(80, 53)
        cmdCancel.TabIndex = 34
        cmdCancel.Text = ""
        cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdHelp
        '
        cmdHelp.BackColor = System.Drawing.SystemColors.Control
        cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        cmdHelp.Image = Icons.Help_Large
        cmdHelp.Location = New System.Drawing.Point(318, 16)
        cmdHelp.Margin = New System.Windows.Forms.Padding(2)
        cmdHelp.Name = My.Resources.cmdHelp
        cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdHelp.Size = New System.Drawing.Size(46, 46)
        cmdHelp.TabIndex = 37
        cmdHelp.UseVisualStyleBackColor = False
        '
        'frmFileList
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        CancelButton = cmdCancel
        ClientSize = New System.Drawing.Size(369, 332)
        Controls.Add(cmdHelp)
        Controls.Add(cmdOK)
        Controls.Add(cmdCancel)
        Controls.Add(fraFileInfos)
        Controls.Add(fraFileList)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        KeyPreview = True
        Margin = New System.Windows.Forms.Padding(2)
        MaximizeBox = False
        MinimizeBox = False
        Name = My.Resources.frmFileList
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Text = My.Resources.frmFileList
        fraFileList.ResumeLayout(False)
        fraFormat.ResumeLayout(False)
        fraOutput.ResumeLayout(False)
        fraFileInfos.ResumeLayout(False)
        fraFileInfos.PerformLayout()
        fraElements.ResumeLayout(False)
        ResumeLayout(False)

    End Sub
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents fraFileList As System.Windows.Forms.Panel
    Public WithEvents fraFormat As System.Windows.Forms.GroupBox
    Public WithEvents optFormatPlainText As System.Windows.Forms.RadioButton
    Public WithEvents optFormatFormattedText As System.Windows.Forms.RadioButton
    Public WithEvents fraOutput As System.Windows.Forms.GroupBox
    Public WithEvents chkOutputMDate As System.Windows.Forms.CheckBox
    Public WithEvents chkOutputCDate As System.Windows.Forms.CheckBox
    Public WithEvents chkOutputSize As System.Windows.Forms.CheckBox
    Public WithEvents optOutputFileName As System.Windows.Forms.RadioButton
    Public WithEvents optOutputFullPath As System.Windows.Forms.RadioButton
    Public WithEvents optOutputPathOnce As System.Windows.Forms.RadioButton
    Public WithEvents fraFileInfos As System.Windows.Forms.Panel
    Public WithEvents cmbSeparator As System.Windows.Forms.ComboBox
    Public WithEvents fraElements As System.Windows.Forms.GroupBox
    Public WithEvents cmdUp As System.Windows.Forms.Button
    Public WithEvents cmdDown As System.Windows.Forms.Button
    Public WithEvents lstElements As System.Windows.Forms.ListView
    Public WithEvents lstElements_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Public WithEvents lstElements_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Public WithEvents lblSeparator As System.Windows.Forms.Label
    Public WithEvents cmdHelp As System.Windows.Forms.Button
#End Region
End Class
