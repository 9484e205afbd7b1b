' Builds a rename instruction for file extensions from the dialog's controls and passes it to
' FileRenamer.ChangeRenameFields. Apply trims the typed extension, strips its leading asterisks
' and composes a "NewNamePartChoice = " string. OK runs Apply and then closes the form. Control
' values go through ControlHelper: mode 1 holds ordinary saved settings under the form name, and
' mode 2 holds script data, which replay reads back by Scripts.ReplayStep.
Imports App

Public NotInheritable Class frmFileExtension

    Dim strHelpFile As String = AppState.HelpPrefix & ""
    Dim blnFirstActivation As Boolean = True

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        Dim strTemp As String
        ' Saves the control values under the form name in mode 1, which Load reads back when
        ' ReplayMode is 0.
        If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
            If Scripts.ReplayMode = 0 Then
                ControlHelper.SaveDialogState(Me, Me.Name, 1)
            End If
        End If
        If Scripts.Recording = 1 Then
            ' While a script is recording, the control values are also saved in mode 2, the mode
            ' Load reads during replay.
            ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Apply and OK stay disabled until ChangeRenameFields returns, so they cannot be clicked
        ' again during the call.
        ControlHelper.SetEnabled(False, cmdApply, cmdOK)
        txtFE.Text = txtFE.Text.Trim()
        ' Every leading asterisk is removed, so "**bak" becomes "bak". Otherwise it would clash
        ' with the single "*" separator added below.
        While Strings.Left(txtFE.Text, 1) = "*"
            txtFE.Text = Mid(txtFE.Text, 2)
        End While
        ' Example: with optNewFE checked, chkAddOldFE checked and "bak" typed, the result is
        ' NewNamePartChoice = "AddOldExtension"*bak. With optNewFE unchecked, nothing follows the
        ' "= ".
        strTemp = "NewNamePartChoice = "
        If optNewFE.Checked = True Then
            If chkAddOldFE.CheckState = CheckState.Checked Then
                strTemp = strTemp & """AddOldExtension"""
            End If
            If Not txtFE.Text.Trim = "" Then
                strTemp = strTemp & "*" & txtFE.Text
            End If
        End If
        FileRenamer.ChangeRenameFields(strTemp)
        ControlHelper.SetEnabled(True, cmdApply, cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, strHelpFile)
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Apply ignores its sender and event arguments, so passing Nothing has the same effect as
        ' a real click.
        cmdApply_Click(Nothing, Nothing)
        Me.Close()
    End Sub
    Private Sub frmFileExtension_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' The caption prefix and the automatic OK belong to the first activation only.
        If Not blnFirstActivation Then Exit Sub
        blnFirstActivation = False
        Select Case Scripts.ReplayMode
            Case 1, 2
                Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & " " & Me.Text
                cmdOK.Focus()
                If Scripts.ReplayMode = 1 Then
                    ' When ReplayMode is 1 the dialog applies and closes itself on activation,
                    ' without waiting for the user.
                    Me.cmdOK_Click(cmdOK, New System.EventArgs())
                End If
        End Select

    End Sub
    Private Sub frmFileExtension_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Select Case eventArgs.KeyData
            Case Keys.F1 : ControlHelper.ShowHelp((Me), strHelpFile)
        End Select
    End Sub
    Private Sub frmFileExtension_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)
        ToolTipHelper.PositionForm(Me, -1, -1)
        Select Case Scripts.ReplayMode
            Case 0
                If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
                    ControlHelper.LoadDialogState(Me, Me.Name, 1)
                End If
            Case 1, 2
                ' During replay the settings come from the current script step rather than the
                ' form name, which overrides any saved user settings.
                ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
        End Select

    End Sub
    Private Sub optNewFE_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optNewFE.CheckedChanged
        ' The checkbox and text box only matter when a new extension is chosen, so they are
        ' enabled only in that case.
        ControlHelper.SetEnabled(optNewFE.Checked, chkAddOldFE, txtFE)
    End Sub
    Private Sub txtFE_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtFE.Enter
        With txtFE
            ' The whole text is selected on entry, so typing replaces the old extension.
            .SelectionStart = 0
            .SelectionLength = .Text.Length
        End With
    End Sub
    Private Sub txtFE_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtFE.KeyPress
        ' Characters that Windows forbids in file names are discarded at the keystroke. Setting
        ' KeyChar to Chr(0) and Handled to True stops them reaching the box.
        If InStr("\/:*?""<>|", CStr(eventArgs.KeyChar)) > 0 Then
            eventArgs.KeyChar = Chr(0)
            eventArgs.Handled = True
        End If
    End Sub
End Class
