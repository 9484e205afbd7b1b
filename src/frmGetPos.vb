Imports App

''' <summary>
''' Position picker of frmReplace, frmTrim, frmInsert and frmNumber. It shows the name (without
''' extension, the part the rename operations work on) of the focused row of the main list; a click
''' picks a character, a drag a range. Tag names the mode. The caller hands over the boxes to fill
''' (nudPos, or nudFrom and nudTo); frmInsert and frmNumber hand none, and OK writes their nudPos,
''' counted from the side their cmbAlign names. Values are 1-based and clamped to the boxes.
''' </summary>
Public Class frmGetPos

    Public nudPos As NumericUpDown
    Public nudFrom As NumericUpDown
    Public nudTo As NumericUpDown

    ''' <summary>
    ''' 1 the first characters up to the picked one, 2 the last characters from the picked one on
    ''' (counted from the right), 3 a range, 4 an insert position (caret).
    ''' </summary>
    Private Function PickMode() As Integer
        Select Case CStr(Tag)
            Case StringTable.GetString(7590), "frmTrim_"
                Return 1
            Case StringTable.GetString(7607), "frmTrim_1"
                Return 2
            Case StringTable.GetString(7622), "frmTrim_2"
                Return 3
        End Select
        Return 4
    End Function

    Private Sub SetValue(ByVal nud As NumericUpDown, ByVal value As Integer)
        nud.Value = Math.Max(nud.Minimum, Math.Min(nud.Maximum, CDec(value)))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim first As Integer = txtName.SelectionStart + 1
        Dim last As Integer = txtName.SelectionStart + Math.Max(txtName.SelectionLength, 1)
        Dim pos As NumericUpDown
        Dim align As ComboBox

        Select Case PickMode()
            Case 1
                SetValue(nudPos, last)
            Case 2
                SetValue(nudPos, txtName.TextLength - first + 1)
            Case 3
                SetValue(nudFrom, first)
                SetValue(nudTo, last)
            Case 4
                If CStr(Tag) = "insert" Then
                    pos = AppState.InsertForm.nudPos
                    align = AppState.InsertForm.cmbAlign
                Else
                    pos = AppState.NumberForm.nudPos
                    align = AppState.NumberForm.cmbAlign
                End If
                ' The caret stands after SelectionStart characters; cmbAlign 1 counts from the right.
                SetValue(pos, If(align.SelectedIndex = 1, txtName.TextLength - txtName.SelectionStart, txtName.SelectionStart))
        End Select
        DialogResult = DialogResult.OK
    End Sub

    Private Sub frmGetPos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim item As ListViewItem = AppState.MainForm.lstFiles.FocusedItem

        DialogHelper.TranslateForm(Me, "")
        If item Is Nothing Then item = AppState.MainForm.lstFiles.Items(0)
        txtName.Text = FileRenamer.WithoutExtension(item.SubItems(3).Text)

        ' Start with the pick the caller's boxes hold.
        Select Case PickMode()
            Case 1
                txtName.Select(Math.Max(0, CInt(nudPos.Value) - 1), 1)
            Case 2
                txtName.Select(Math.Max(0, txtName.TextLength - CInt(nudPos.Value)), 1)
            Case 3
                txtName.Select(Math.Max(0, CInt(nudFrom.Value) - 1), CInt(nudTo.Value - nudFrom.Value) + 1)
        End Select
    End Sub

    Private Sub txtName_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtName.MouseUp
        ' A click without a drag picks the character under the pointer; an insert position keeps
        ' the caret.
        If PickMode() <> 4 AndAlso txtName.SelectionLength = 0 AndAlso txtName.TextLength > 0 Then
            txtName.Select(txtName.GetCharIndexFromPosition(e.Location), 1)
        End If
    End Sub

End Class
