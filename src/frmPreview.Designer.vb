<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.panTop = New System.Windows.Forms.Panel
		Me.cmbZoom = New System.Windows.Forms.ComboBox
		Me.lblZoom = New System.Windows.Forms.Label
		Me.imgPreview = New System.Windows.Forms.PictureBox
		Me.panMain = New System.Windows.Forms.Panel
		Me.panTop.SuspendLayout()
		CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.panMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'panTop
		'
		Me.panTop.BackColor = System.Drawing.SystemColors.Control
		Me.panTop.Controls.Add(Me.cmbZoom)
		Me.panTop.Controls.Add(Me.lblZoom)
		Me.panTop.Cursor = System.Windows.Forms.Cursors.Default
		Me.panTop.Dock = System.Windows.Forms.DockStyle.Top
		Me.panTop.ForeColor = System.Drawing.SystemColors.ControlText
		Me.panTop.Location = New System.Drawing.Point(0, 0)
		Me.panTop.Name = "panTop"
		Me.panTop.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.panTop.Size = New System.Drawing.Size(356, 32)
		Me.panTop.TabIndex = 3
		Me.panTop.TabStop = True
		'
		'cmbZoom
		'
		Me.cmbZoom.BackColor = System.Drawing.SystemColors.Window
		Me.cmbZoom.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbZoom.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbZoom.Location = New System.Drawing.Point(70, 2)
		Me.cmbZoom.Name = "cmbZoom"
		Me.cmbZoom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbZoom.Size = New System.Drawing.Size(72, 25)
		Me.cmbZoom.TabIndex = 3
		'
		'lblZoom
		'
		Me.lblZoom.AutoSize = True
		Me.lblZoom.BackColor = System.Drawing.Color.Transparent
		Me.lblZoom.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblZoom.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblZoom.Location = New System.Drawing.Point(10, 5)
		Me.lblZoom.Name = "lblZoom"
		Me.lblZoom.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblZoom.Size = New System.Drawing.Size(49, 17)
		Me.lblZoom.TabIndex = 4
		Me.lblZoom.Text = "Zoom:"
		'
		'imgPreview
		'
		Me.imgPreview.Cursor = System.Windows.Forms.Cursors.Default
		Me.imgPreview.Location = New System.Drawing.Point(0, 0)
		Me.imgPreview.Name = "imgPreview"
		Me.imgPreview.Size = New System.Drawing.Size(334, 218)
		Me.imgPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.imgPreview.TabIndex = 8
		Me.imgPreview.TabStop = False
		'
		'panMain
		'
		Me.panMain.AutoScroll = True
		Me.panMain.Controls.Add(Me.imgPreview)
		Me.panMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.panMain.Location = New System.Drawing.Point(0, 32)
		Me.panMain.Name = "panMain"
		Me.panMain.Size = New System.Drawing.Size(356, 365)
		Me.panMain.TabIndex = 9
		'
		'frmPreview
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(356, 397)
		Me.Controls.Add(Me.panMain)
		Me.Controls.Add(Me.panTop)
		Me.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPreview"
		Me.ShowIcon = False
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "frmPreview"
		Me.TopMost = True
		Me.panTop.ResumeLayout(False)
		Me.panTop.PerformLayout()
		CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).EndInit()
		Me.panMain.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents panTop As System.Windows.Forms.Panel
	Public WithEvents cmbZoom As System.Windows.Forms.ComboBox
	Public WithEvents lblZoom As System.Windows.Forms.Label
	Public WithEvents imgPreview As System.Windows.Forms.PictureBox
	Public WithEvents panMain As System.Windows.Forms.Panel

End Class
