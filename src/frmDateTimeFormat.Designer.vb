<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDateTimeFormat
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdFormatOK = New System.Windows.Forms.Button
        Me.cmbType = New System.Windows.Forms.ComboBox
        Me.lstFormat = New System.Windows.Forms.ListBox
        Me._cmbFormat_0 = New System.Windows.Forms.ComboBox
        Me.txtFormat = New System.Windows.Forms.TextBox
        Me.cmdFormatCancel = New System.Windows.Forms.Button
        Me.lblFormat = New System.Windows.Forms.Label
        Me.lblPre = New System.Windows.Forms.Label
        Me.lblPreview = New System.Windows.Forms.Label
        Me.fraBtnBar = New System.Windows.Forms.Panel
        Me.cmdFormatDel = New System.Windows.Forms.Button
        Me.cmdFormatEdit = New System.Windows.Forms.Button
        Me.cmdFormatAdd = New System.Windows.Forms.Button
        Me.fraEdit = New System.Windows.Forms.GroupBox
        Me.fraOverview = New System.Windows.Forms.GroupBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me._cmbFormat_1 = New System.Windows.Forms.ComboBox
        Me._cmbFormat_2 = New System.Windows.Forms.ComboBox
        Me._cmbFormat_3 = New System.Windows.Forms.ComboBox
        Me._cmbFormat_4 = New System.Windows.Forms.ComboBox
        Me.lblType = New System.Windows.Forms.Label
        Me.lblFormats = New System.Windows.Forms.Label
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.fraBtnBar.SuspendLayout()
        Me.fraEdit.SuspendLayout()
        Me.fraOverview.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdFormatOK
        '
        Me.cmdFormatOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFormatOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFormatOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFormatOK.Image = App.Icons.OK_16
        Me.cmdFormatOK.Location = New System.Drawing.Point(90, 140)
        Me.cmdFormatOK.Name = App.StringTable.GetString(2332)
        Me.cmdFormatOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFormatOK.Size = New System.Drawing.Size(32, 32)
        Me.cmdFormatOK.TabIndex = 16
        Me.cmdFormatOK.Tag = App.StringTable.GetString(2355)
        Me.cmdFormatOK.UseVisualStyleBackColor = False
        '
        'cmbType
        '
        Me.cmbType.BackColor = System.Drawing.SystemColors.Window
        Me.cmbType.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbType.Location = New System.Drawing.Point(90, 17)
        Me.cmbType.Name = App.StringTable.GetString(1928)
        Me.cmbType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbType.Size = New System.Drawing.Size(182, 23)
        Me.cmbType.TabIndex = 2
        '
        'lstFormat
        '
        Me.lstFormat.BackColor = System.Drawing.SystemColors.Window
        Me.lstFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFormat.ItemHeight = 15
        Me.lstFormat.Location = New System.Drawing.Point(90, 44)
        Me.lstFormat.Name = App.StringTable.GetString(2382)
        Me.lstFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFormat.Size = New System.Drawing.Size(182, 79)
        Me.lstFormat.TabIndex = 4
        '
        '_cmbFormat_0
        '
        Me._cmbFormat_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmbFormat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbFormat_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbFormat_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbFormat_0.Location = New System.Drawing.Point(280, 17)
        Me._cmbFormat_0.Name = App.StringTable.GetString(2401)
        Me._cmbFormat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbFormat_0.Size = New System.Drawing.Size(92, 23)
        Me._cmbFormat_0.TabIndex = 22
        Me._cmbFormat_0.Visible = False
        '
        'txtFormat
        '
        Me.txtFormat.AcceptsReturn = True
        Me.txtFormat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtFormat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtFormat.BackColor = System.Drawing.SystemColors.Window
        Me.txtFormat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFormat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFormat.Location = New System.Drawing.Point(90, 20)
        Me.txtFormat.MaxLength = 0
        Me.txtFormat.Name = App.StringTable.GetString(1615)
        Me.txtFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFormat.Size = New System.Drawing.Size(182, 21)
        Me.txtFormat.TabIndex = 13
        '
        'cmdFormatCancel
        '
        Me.cmdFormatCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFormatCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFormatCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFormatCancel.Image = App.Icons.Cancel_16
        Me.cmdFormatCancel.Location = New System.Drawing.Point(130, 140)
        Me.cmdFormatCancel.Name = App.StringTable.GetString(2426)
        Me.cmdFormatCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFormatCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdFormatCancel.TabIndex = 17
        Me.cmdFormatCancel.Tag = App.StringTable.GetString(2457)
        Me.cmdFormatCancel.UseVisualStyleBackColor = False
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.BackColor = System.Drawing.Color.Transparent
        Me.lblFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormat.Location = New System.Drawing.Point(10, 20)
        Me.lblFormat.Name = App.StringTable.GetString(1727)
        Me.lblFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormat.Size = New System.Drawing.Size(14, 15)
        Me.lblFormat.TabIndex = 12
        Me.lblFormat.Text = App.StringTable.GetString(275)
        '
        'lblPre
        '
        Me.lblPre.AutoSize = True
        Me.lblPre.BackColor = System.Drawing.Color.Transparent
        Me.lblPre.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPre.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPre.Location = New System.Drawing.Point(10, 70)
        Me.lblPre.Name = App.StringTable.GetString(2492)
        Me.lblPre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPre.Size = New System.Drawing.Size(14, 15)
        Me.lblPre.TabIndex = 14
        Me.lblPre.Tag = App.StringTable.GetString(2505)
        Me.lblPre.Text = App.StringTable.GetString(275)
        '
        'lblPreview
        '
        Me.lblPreview.BackColor = System.Drawing.Color.Transparent
        Me.lblPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPreview.Location = New System.Drawing.Point(90, 70)
        Me.lblPreview.Name = App.StringTable.GetString(2520)
        Me.lblPreview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreview.Size = New System.Drawing.Size(181, 56)
        Me.lblPreview.TabIndex = 15
        '
        'fraBtnBar
        '
        Me.fraBtnBar.BackColor = System.Drawing.Color.Transparent
        Me.fraBtnBar.Controls.Add(Me.cmdFormatDel)
        Me.fraBtnBar.Controls.Add(Me.cmdFormatEdit)
        Me.fraBtnBar.Controls.Add(Me.cmdFormatAdd)
        Me.fraBtnBar.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraBtnBar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraBtnBar.Location = New System.Drawing.Point(280, 44)
        Me.fraBtnBar.Name = App.StringTable.GetString(2541)
        Me.fraBtnBar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraBtnBar.Size = New System.Drawing.Size(32, 102)
        Me.fraBtnBar.TabIndex = 7
        '
        'cmdFormatDel
        '
        Me.cmdFormatDel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFormatDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFormatDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFormatDel.Image = App.Icons.Remove
        Me.cmdFormatDel.Location = New System.Drawing.Point(0, 60)
        Me.cmdFormatDel.Name = App.StringTable.GetString(2560)
        Me.cmdFormatDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFormatDel.Size = New System.Drawing.Size(25, 25)
        Me.cmdFormatDel.TabIndex = 10
        Me.cmdFormatDel.UseVisualStyleBackColor = False
        '
        'cmdFormatEdit
        '
        Me.cmdFormatEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFormatEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFormatEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFormatEdit.Image = App.Icons.EditMan
        Me.cmdFormatEdit.Location = New System.Drawing.Point(0, 30)
        Me.cmdFormatEdit.Name = App.StringTable.GetString(2585)
        Me.cmdFormatEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFormatEdit.Size = New System.Drawing.Size(25, 25)
        Me.cmdFormatEdit.TabIndex = 9
        Me.cmdFormatEdit.UseVisualStyleBackColor = False
        '
        'cmdFormatAdd
        '
        Me.cmdFormatAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFormatAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFormatAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFormatAdd.Image = App.Icons.Add
        Me.cmdFormatAdd.Location = New System.Drawing.Point(0, 0)
        Me.cmdFormatAdd.Name = App.StringTable.GetString(2612)
        Me.cmdFormatAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFormatAdd.Size = New System.Drawing.Size(25, 25)
        Me.cmdFormatAdd.TabIndex = 8
        Me.cmdFormatAdd.UseVisualStyleBackColor = False
        '
        'fraEdit
        '
        Me.fraEdit.BackColor = System.Drawing.Color.Transparent
        Me.fraEdit.Controls.Add(Me.txtFormat)
        Me.fraEdit.Controls.Add(Me.cmdFormatOK)
        Me.fraEdit.Controls.Add(Me.cmdFormatCancel)
        Me.fraEdit.Controls.Add(Me.lblFormat)
        Me.fraEdit.Controls.Add(Me.lblPre)
        Me.fraEdit.Controls.Add(Me.lblPreview)
        Me.fraEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraEdit.Location = New System.Drawing.Point(12, 3)
        Me.fraEdit.Name = App.StringTable.GetString(2637)
        Me.fraEdit.Padding = New System.Windows.Forms.Padding(0)
        Me.fraEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraEdit.Size = New System.Drawing.Size(321, 182)
        Me.fraEdit.TabIndex = 25
        Me.fraEdit.TabStop = False
        Me.fraEdit.Visible = False
        '
        'fraOverview
        '
        Me.fraOverview.BackColor = System.Drawing.Color.Transparent
        Me.fraOverview.Controls.Add(Me.cmdCancel)
        Me.fraOverview.Controls.Add(Me.cmdOK)
        Me.fraOverview.Controls.Add(Me.fraBtnBar)
        Me.fraOverview.Controls.Add(Me.cmbType)
        Me.fraOverview.Controls.Add(Me.lstFormat)
        Me.fraOverview.Controls.Add(Me._cmbFormat_0)
        Me.fraOverview.Controls.Add(Me._cmbFormat_1)
        Me.fraOverview.Controls.Add(Me._cmbFormat_2)
        Me.fraOverview.Controls.Add(Me._cmbFormat_3)
        Me.fraOverview.Controls.Add(Me._cmbFormat_4)
        Me.fraOverview.Controls.Add(Me.lblType)
        Me.fraOverview.Controls.Add(Me.lblFormats)
        Me.fraOverview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOverview.Location = New System.Drawing.Point(12, 3)
        Me.fraOverview.Name = App.StringTable.GetString(2652)
        Me.fraOverview.Padding = New System.Windows.Forms.Padding(0)
        Me.fraOverview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraOverview.Size = New System.Drawing.Size(321, 181)
        Me.fraOverview.TabIndex = 24
        Me.fraOverview.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Image = App.Icons.Cancel_16
        Me.cmdCancel.Location = New System.Drawing.Point(130, 140)
        Me.cmdCancel.Name = App.StringTable.GetString(994)
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(32, 32)
        Me.cmdCancel.TabIndex = 24
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Image = App.Icons.OK_16
        Me.cmdOK.Location = New System.Drawing.Point(90, 140)
        Me.cmdOK.Name = App.StringTable.GetString(672)
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(32, 32)
        Me.cmdOK.TabIndex = 23
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        '_cmbFormat_1
        '
        Me._cmbFormat_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmbFormat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbFormat_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbFormat_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbFormat_1.Location = New System.Drawing.Point(280, 17)
        Me._cmbFormat_1.Name = App.StringTable.GetString(2675)
        Me._cmbFormat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbFormat_1.Size = New System.Drawing.Size(92, 23)
        Me._cmbFormat_1.TabIndex = 21
        Me._cmbFormat_1.Visible = False
        '
        '_cmbFormat_2
        '
        Me._cmbFormat_2.BackColor = System.Drawing.SystemColors.Window
        Me._cmbFormat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbFormat_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbFormat_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbFormat_2.Location = New System.Drawing.Point(280, 17)
        Me._cmbFormat_2.Name = App.StringTable.GetString(2700)
        Me._cmbFormat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbFormat_2.Size = New System.Drawing.Size(92, 23)
        Me._cmbFormat_2.TabIndex = 20
        Me._cmbFormat_2.Visible = False
        '
        '_cmbFormat_3
        '
        Me._cmbFormat_3.BackColor = System.Drawing.SystemColors.Window
        Me._cmbFormat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbFormat_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbFormat_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbFormat_3.Location = New System.Drawing.Point(280, 17)
        Me._cmbFormat_3.Name = App.StringTable.GetString(2725)
        Me._cmbFormat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbFormat_3.Size = New System.Drawing.Size(92, 23)
        Me._cmbFormat_3.TabIndex = 19
        Me._cmbFormat_3.Visible = False
        '
        '_cmbFormat_4
        '
        Me._cmbFormat_4.BackColor = System.Drawing.SystemColors.Window
        Me._cmbFormat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbFormat_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbFormat_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._cmbFormat_4.Location = New System.Drawing.Point(280, 17)
        Me._cmbFormat_4.Name = App.StringTable.GetString(2750)
        Me._cmbFormat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbFormat_4.Size = New System.Drawing.Size(92, 23)
        Me._cmbFormat_4.TabIndex = 18
        Me._cmbFormat_4.Visible = False
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblType.Location = New System.Drawing.Point(10, 20)
        Me.lblType.Name = App.StringTable.GetString(2775)
        Me.lblType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblType.Size = New System.Drawing.Size(14, 15)
        Me.lblType.TabIndex = 1
        Me.lblType.Text = App.StringTable.GetString(275)
        '
        'lblFormats
        '
        Me.lblFormats.AutoSize = True
        Me.lblFormats.BackColor = System.Drawing.Color.Transparent
        Me.lblFormats.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFormats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFormats.Location = New System.Drawing.Point(10, 50)
        Me.lblFormats.Name = App.StringTable.GetString(2790)
        Me.lblFormats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormats.Size = New System.Drawing.Size(14, 15)
        Me.lblFormats.TabIndex = 3
        Me.lblFormats.Text = App.StringTable.GetString(275)
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHelp.Image = App.Icons.Help_Large
        Me.cmdHelp.Location = New System.Drawing.Point(346, 11)
        Me.cmdHelp.Name = App.StringTable.GetString(514)
        Me.cmdHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdHelp.Size = New System.Drawing.Size(46, 46)
        Me.cmdHelp.TabIndex = 33
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'frmDateTimeFormat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(406, 190)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.fraEdit)
        Me.Controls.Add(Me.fraOverview)
        Me.Font = New System.Drawing.Font(App.StringTable.GetString(182), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = App.StringTable.GetString(2811)
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = App.StringTable.GetString(275)
        Me.fraBtnBar.ResumeLayout(False)
        Me.fraEdit.ResumeLayout(False)
        Me.fraEdit.PerformLayout()
        Me.fraOverview.ResumeLayout(False)
        Me.fraOverview.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdFormatOK As System.Windows.Forms.Button
    Public WithEvents cmbType As System.Windows.Forms.ComboBox
    Public WithEvents lstFormat As System.Windows.Forms.ListBox
    Public WithEvents _cmbFormat_0 As System.Windows.Forms.ComboBox
    Public WithEvents txtFormat As System.Windows.Forms.TextBox
    Public WithEvents cmdFormatCancel As System.Windows.Forms.Button
    Public WithEvents lblFormat As System.Windows.Forms.Label
    Public WithEvents lblPre As System.Windows.Forms.Label
    Public WithEvents lblPreview As System.Windows.Forms.Label
    Public WithEvents fraBtnBar As System.Windows.Forms.Panel
    Public WithEvents cmdFormatDel As System.Windows.Forms.Button
    Public WithEvents cmdFormatEdit As System.Windows.Forms.Button
    Public WithEvents cmdFormatAdd As System.Windows.Forms.Button
    Public WithEvents fraEdit As System.Windows.Forms.GroupBox
    Public WithEvents fraOverview As System.Windows.Forms.GroupBox
    Public WithEvents _cmbFormat_1 As System.Windows.Forms.ComboBox
    Public WithEvents _cmbFormat_2 As System.Windows.Forms.ComboBox
    Public WithEvents _cmbFormat_3 As System.Windows.Forms.ComboBox
    Public WithEvents _cmbFormat_4 As System.Windows.Forms.ComboBox
    Public WithEvents lblType As System.Windows.Forms.Label
    Public WithEvents lblFormats As System.Windows.Forms.Label
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdHelp As System.Windows.Forms.Button
End Class
