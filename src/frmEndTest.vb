Imports App

''' <summary>
''' End-of-trial notice. Its Tag chooses the text: key 3230 when the demo closes, key 3338 when
''' the trial has run out; the text is the language entry of that name in the form's section.
''' </summary>
Public NotInheritable Class frmEndTest

    Private Sub frmEndTest_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.PositionForm(Me, -1, -1)
        lblNotice.Text = DialogHelper.GetText(Me.Name, Me.Tag.ToString)
    End Sub

End Class
