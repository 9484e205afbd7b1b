Imports App

''' <summary>
''' Edits the new name (column 3) of the main-list row whose index is in Tag, as the label edit
''' of the large-icon view does.
''' </summary>
Public NotInheritable Class frmEditMan

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        AppState.MainForm.lstFiles.Items(CInt(Me.Tag)).SubItems(3).Text = ControlHelper.StripIllegalCharacters(txtNewName.Text, "")
        AppState.MainForm.refreshPreview()
        Me.Close()
    End Sub

    Private Sub frmEditMan_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.PositionForm(Me, -1, -1)
        With AppState.MainForm.lstFiles.Items(CInt(Me.Tag))
            txtOldName.Text = .SubItems(2).Text
            txtNewName.Text = .SubItems(3).Text
        End With
        txtNewName.SelectAll()
    End Sub

End Class
