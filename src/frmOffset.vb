' Dialog that builds a signed offset string from a sign combo box and six numeric up-down boxes
' and shows it live in a label. Each sign or value change rebuilds that label through setOffset.
' OK copies the label into the file attributes form's label chosen by this form's Tag, then
' closes. Load builds the nudOffset array once, guarded by blnInit.
Imports App

Public NotInheritable Class frmOffset
	Inherits System.Windows.Forms.Form

	Public blnInit As Boolean = True
	Public nudOffset() As NumericUpDown

	Public Sub setOffset()
		Dim intLoop As Integer
		lblOffset.Text = Me.cmbPlusMinus.Text
		' Reads elements 1 to 6, so nudOffset must hold those indexes.
		For intLoop = 1 To 6
			' Each value is padded to two digits and followed by a colon, e.g. sign "+" with
			' 1,0,0,0,0,5 gives "+01:00:00:00:00:05:".
			lblOffset.Text = lblOffset.Text & Format(nudOffset(intLoop).Value, "00") & ":"
		Next intLoop
		' Drops the trailing colon added after the sixth value.
		lblOffset.Text = Microsoft.VisualBasic.Left(lblOffset.Text, lblOffset.Text.Length - 1)
	End Sub

	Private Sub cmbPlusMinus_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbPlusMinus.SelectedIndexChanged
		setOffset()
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' Tag must hold integer text selecting which label to update, otherwise CInt throws.
		AppState.FileAttributesForm.lblOffset(CInt(Me.Tag.ToString)).Text = lblOffset.Text
		Me.Close()
	End Sub

	Private Sub frmOffset_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If blnInit Then
			'CREATE CONTROL ARRAY FOR ALL NUMERIC UP DOWN CONTROLS
			nudOffset = clsControlArrays.getControlArray(Me, "nudOffset_")
			DialogHelper.TranslateForm(Me, "")
			ControlHelper.SetFormColors(Me, 12936202, 16777215)
			ControlHelper.FillComboBox(Me.cmbPlusMinus, StringTable.GetString(25607), 1)
			' Later loads skip rebuilding the array and refilling the combo box.
			blnInit = False
		End If
	End Sub

	Private Sub nudOffset_ValueChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles nudOffset_1.ValueChanged, nudOffset_2.ValueChanged, nudOffset_3.ValueChanged, nudOffset_4.ValueChanged, nudOffset_5.ValueChanged, nudOffset_6.ValueChanged
		setOffset()
	End Sub

	Private Sub nudOffset_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles nudOffset_1.LostFocus, nudOffset_2.LostFocus, nudOffset_3.LostFocus, nudOffset_4.LostFocus, nudOffset_5.LostFocus, nudOffset_6.LostFocus
		ControlHelper.ValidateNumber(eventSender)
	End Sub

End Class
