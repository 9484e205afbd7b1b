Imports System.Globalization


Public NotInheritable Class frmDateTimeFormat

    Public myParentForm As Form
    Private sHelpFile As String = App.AppState.HelpPrefix & App.StringTable.GetString(2930)

    Private Sub LoadTypes()
        'Take over the types of the parent form
        Dim objItems(CType(myParentForm.Controls.Item(App.StringTable.GetString(1928)), ComboBox).Items.Count - 1) As Object
        CType(myParentForm.Controls.Item(App.StringTable.GetString(1928)), ComboBox).Items.CopyTo(objItems, 0)
        cmbType.Items.AddRange(objItems)
        cmbType.SelectedIndex = CType(myParentForm.Controls.Item(App.StringTable.GetString(1928)), ComboBox).SelectedIndex
    End Sub

    Private Sub cmbType_SelectedIndexChanged(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles cmbType.SelectedIndexChanged
        Dim i As Integer
        Dim iTmpLstIndex As Integer
        Dim objTmpColl As Microsoft.VisualBasic.Collection

        'Save overview indexes
        iTmpLstIndex = 0

        ' The type combo's index also indexes DateTimeFormats, so the combo must list the types in
        ' the same order as those lists.
        objTmpColl = App.AppState.DateTimeFormats(cmbType.SelectedIndex)

        'Add items depend on listbox format style
        lstFormat.Items.Clear()

        For i = 1 To objTmpColl.Count

            lstFormat.Items.Add(DateTime.Now.ToString(objTmpColl.Item(i).ToString, New CultureInfo(App.StringTable.GetString(2255))))
            ' Preselects the pattern the parent already holds. With duplicates the last match
            ' wins, and with no match the first entry is selected.
            If objTmpColl.Item(i).ToString = CType(myParentForm.Controls.Item(App.StringTable.GetString(1615)), TextBox).Text Then
                iTmpLstIndex = i - 1
            End If

        Next

        'Release collection from memory
        objTmpColl = Nothing

        'Select first item and display it in control
        If lstFormat.Items.Count > 0 Then
            If lstFormat.SelectedIndex < 1 Then
                lstFormat.SelectedIndex = iTmpLstIndex
            End If
        End If

        'Show Listbox
        If cmbType.SelectedIndex = 4 Then
            fraBtnBar.Visible = True
            lstFormat_SelectedChanged(lstFormat, New System.EventArgs())
        Else
            fraBtnBar.Visible = False
            fraEdit.Visible = False
        End If

    End Sub


    Private Sub cmdFormatClose_Click(ByVal sender As Object, ByVal eventArgs As EventArgs)
        Me.Close()
    End Sub

    Private Sub cmdFormatAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatAdd.Click
        'Add own format
        cmdFormatOK.Tag = App.StringTable.GetString(2846)
        ' Clearing the text fires TextChanged, which disables OK until a usable pattern is typed.
        txtFormat.Text = ""
        fraOverview.Visible = False
        fraEdit.Visible = True
        fraEdit.BringToFront()
    End Sub

    Private Sub cmdFormatCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatCancel.Click
        'Switch back to format overview
        fraEdit.Visible = False
        fraOverview.Visible = True
        fraOverview.BringToFront()
    End Sub

    Private Sub cmdFormatDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatDel.Click
        'Remove selected format
        Dim iAnswer As MsgBoxResult
        iAnswer = MsgBox(App.DialogHelper.GetText(App.StringTable.GetString(1524), App.StringTable.GetString(2853)), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, App.DialogHelper.GetText(App.StringTable.GetString(1524), App.StringTable.GetString(2884)))

        If iAnswer <> MsgBoxResult.Yes Then Exit Sub
        ' DateTimeFormats holds VB Collections, which are 1-based, so list index + 1 addresses the
        ' matching entry. The same offset is used wherever the list index reads the collection.
        App.AppState.DateTimeFormats(4).Remove(lstFormat.SelectedIndex + 1)
        ' Rebuilds the list so list positions line up with the collection again after the removal.
        cmbType_SelectedIndexChanged(cmbType, New System.EventArgs())

    End Sub

    Private Sub cmdFormatEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatEdit.Click
        'Edit selected format
        cmdFormatOK.Tag = App.StringTable.GetString(2921)
        txtFormat.Text = App.AppState.DateTimeFormats(4).Item(lstFormat.SelectedIndex + 1).ToString()
        fraOverview.Visible = False
        fraEdit.Visible = True
        fraEdit.BringToFront()

    End Sub

    Private Sub cmdFormatOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormatOK.Click
        'Save informations about any user-specific format
        Select Case cmdFormatOK.Tag.ToString
            Case (App.StringTable.GetString(2846))
                'Add new format
                App.CollectionBuilder.AddItem(App.AppState.DateTimeFormats(4), txtFormat.Text, txtFormat.Text)
                cmbType_SelectedIndexChanged(cmbType, New System.EventArgs())
                ' Selects the last list entry, zero-based. With 5 formats, the index is 4.
                lstFormat.SelectedIndex = CInt(App.AppState.DateTimeFormats(4).Count - 1)
            Case (App.StringTable.GetString(2921))
                'Save edited format
                App.AppState.DateTimeFormats(4).Remove(lstFormat.SelectedIndex + 1)
                App.CollectionBuilder.AddItem(App.AppState.DateTimeFormats(4), txtFormat.Text, txtFormat.Text)
                cmbType_SelectedIndexChanged(cmbType, New System.EventArgs())
                lstFormat.SelectedIndex = CInt(App.AppState.DateTimeFormats(4).Count - 1)
        End Select
        cmdFormatCancel_Click(cmdFormatCancel, New System.EventArgs())
    End Sub

    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Call App.ControlHelper.ShowHelp(Me, sHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Ok; with no format chosen (an empty list) the parent keeps its own
        If lstFormat.SelectedIndex > -1 Then
            CType(myParentForm.Controls.Item(App.StringTable.GetString(1928)), ComboBox).SelectedIndex = cmbType.SelectedIndex
            CType(myParentForm.Controls.Item(App.StringTable.GetString(1615)), TextBox).Text = App.AppState.DateTimeFormats(cmbType.SelectedIndex).Item(lstFormat.SelectedIndex + 1).ToString()
        End If
        Me.Close()

    End Sub


    Private Sub frmDateTimeFormat_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Runs on every activation; unless a pattern is being added or edited, the list is
        ' rebuilt and reselected from the parent each time.
        If Not fraEdit.Visible Then cmbType_SelectedIndexChanged(cmbType, New System.EventArgs())
    End Sub

    Private Sub frmDateTimeFormat_Load(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
        'Prepare form
        App.DialogHelper.TranslateForm(Me, "")

        'Load types
        LoadTypes()

        'Set tooltips
        Call App.ToolTipHelper.SetToolTips(Me.ToolTip1, cmdCancel, cmdHelp, cmdOK)

        'Set position
        Call App.ToolTipHelper.PositionForm(Me, -1, -1)

    End Sub
    
    Private Sub lstFormat_SelectedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFormat.SelectedIndexChanged
        'Show items text
        If lstFormat.SelectedIndex > -1 Then txtFormat.Text = App.AppState.DateTimeFormats(cmbType.SelectedIndex).Item(lstFormat.SelectedIndex + 1).ToString()

        'Enable buttons
        App.ControlHelper.SetEnabled(lstFormat.Text <> "", cmdOK, cmdFormatEdit, cmdFormatDel)

    End Sub

    Private Sub txtFormat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFormat.KeyPress
        'Some special chars are not allowed
        Dim KeyAscii As Integer = Asc(e.KeyChar)

        'Special chars are rejected at input
        If (InStr(App.StringTable.GetString(2266), Chr(KeyAscii))) > 0 Then
            ' A zero character is marked handled below, so the rejected key never reaches the text
            ' box.
            KeyAscii = 0
        Else
            Select Case KeyAscii
                ' Keys.Enter (13) and Keys.Escape (27) equal the character codes of carriage
                ' return and escape.
                Case System.Windows.Forms.Keys.Enter 'OK
                    If cmdFormatOK.Enabled Then Call cmdFormatOK_Click(cmdFormatOK, New System.EventArgs())
                Case System.Windows.Forms.Keys.Escape 'Cancel
                    Call cmdFormatCancel_Click(cmdFormatCancel, New System.EventArgs())
            End Select
        End If

        'Return the modified KeyAscii value
        e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    Private Sub txtFormat_TextChanged(ByVal sender As Object, ByVal eventArgs As EventArgs) Handles txtFormat.TextChanged
        'Generate format overview
        lblPreview.Text = ""
        ' OK is enabled only for a non-blank pattern that formats without throwing. A pattern that
        ' throws leaves OK disabled and the preview empty.
        cmdFormatOK.Enabled = False
        If txtFormat.Text.Trim = "" Then Exit Sub

        Try
            lblPreview.Text = DateTime.Now().ToString(txtFormat.Text, New CultureInfo(App.StringTable.GetString(2255)))
            cmdFormatOK.Enabled = True
        Catch ex As Exception
            'In case of any errors - we do nothing
        End Try

    End Sub

End Class
