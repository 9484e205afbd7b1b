' Shows a list where clicking a row puts that row's second column in a details box, and OK can
' remove each key held in lstRenamed from the main form's file list. Load restores saved dialog
' state, but only OK saves it.
Imports App

Public NotInheritable Class frmNotRenamed

    ''' <summary>
    ''' Each item's text is used as a key into the main form's file list.
    ''' </summary>
    Public lstRenamed As New ListBox

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Dim i As Integer
        If optRemoveRenamed.Checked = True Then
            For i = 0 To lstRenamed.Items.Count - 1
                AppState.MainForm.lstFiles.Items.RemoveByKey(lstRenamed.Items(i).ToString)
            Next
        End If
        ControlHelper.SaveDialogState(Me, Me.Name, 1)
        Me.Close()
    End Sub

    Private Sub frmNotRenamed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.SetToolTips(ToolTip1, New Control() {cmdCancel, cmdOK})
        ToolTipHelper.PositionForm(Me, -1, -1)
        ControlHelper.LoadDialogState(Me, Me.Name, 1)
    End Sub

    Private Sub lstNotRenamed_Click(sender As Object, e As EventArgs) Handles lstNotRenamed.Click
        Try
            ' Clearing first leaves the box empty when there is no selection or no second column
            ' and the next line throws.
            txtDetails.Text = ""
            txtDetails.Text = lstNotRenamed.SelectedItems(0).SubItems(1).Text
        Catch
        End Try
    End Sub


End Class
