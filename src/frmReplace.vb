' A dialog that collects one replace-within-text request and passes it to
' FileRenamer.ReplaceWithinString. Three integer fields hold the option-button choices:
' iFromCharType says what is replaced, iPos says which position applies, and iRemType says whether
' to replace or remove. Each option handler sets its field and calls ControlState, which enables
' the controls that match. The first Activated event loads saved or scripted settings.
' cmdApply_Click checks the input, fills in the character list when needed and calls the renamer,
' and cmdOK_Click reuses it and closes only when bEntryMissing ends False.
Imports App

Public Class frmReplace

    ''' <summary>
    ''' Built from AppState.HelpPrefix plus a string table entry, and shared by the Help button and
    ''' the F1 key handler.
    ''' </summary>
    Private sHelpFile As String
    ''' <summary>
    ''' Stays True from construction until the first Activated event, so the dialog state is loaded
    ''' and replay runs only once.
    ''' </summary>
    Private bLoading As Boolean
    ''' <summary>
    ''' Set by cmdApply_Click: True when a required box was empty and a message was shown.
    ''' cmdOK_Click reads it to decide whether to close.
    ''' </summary>
    Private bEntryMissing As Boolean
    ''' <summary>
    ''' Values 1 to 4, set by the option handlers. 1 enables txtToRep, 2 enables the position
    ''' controls, and 3 and 4 take the characters from the cmbRemove list. It is passed on to
    ''' ReplaceWithinString.
    ''' </summary>
    Private iFromCharType As Integer
    ''' <summary>
    ''' 1 selects nudPos_0, 2 selects nudPos_1, 3 selects the nudFrom/nudTo range.
    ''' </summary>
    Private iPos As Integer
    ''' <summary>
    ''' 1 keeps txtRepBy as the replacement, 2 clears it before applying.
    ''' </summary>
    Private iRemType As Integer

    Public Sub New()

        MyBase.New()

        sHelpFile = AppState.HelpPrefix & StringTable.GetString(31436)
        bLoading = True
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Level 1 follows iFromCharType and then cascades to level 2, level 2 follows iPos, and level
    ''' 3 follows iRemType on its own.
    ''' </summary>
    Private Sub ControlState(ByRef iSet As Integer)

        Select Case iSet
            Case 1
                txtToRep.Enabled = iFromCharType = 1
                ControlHelper.SetEnabled(iFromCharType = 2, optChrFirst, optChrLast, optChrFromTo, cmdGetPos)
                ' txtExceptions is switched on here only when the box is already checked. After
                ' that, chkExceptions_CheckStateChanged keeps it in step.
                If iFromCharType = 3 Or iFromCharType = 4 Then
                    ControlHelper.SetEnabled(True, cmbRemove, chkExceptions)
                    If chkExceptions.CheckState = System.Windows.Forms.CheckState.Checked Then
                        txtExceptions.Enabled = True
                    End If
                Else
                    ControlHelper.SetEnabled(False, cmbRemove, chkExceptions, txtExceptions)
                End If
                ' Cascades so the spinners also reflect the new mode. Leaving mode 2 leaves all
                ' four disabled.
                ControlState(2)
            Case 2
                ' All four spinners are disabled first, then at most one group is enabled again.
                ControlHelper.SetEnabled(False, nudFrom, nudPos_0, nudPos_1, nudTo)
                ' Moves cmdGetPos beside the active row: iPos 1, 2, 3 gives a Top of 7, 37, 67.
                cmdGetPos.Top = (iPos * 30) - 23
                If iFromCharType = 2 Then
                    Select Case iPos
                        Case 1
                            nudPos_0.Enabled = True
                        Case 2
                            nudPos_1.Enabled = True
                        Case 3
                            ControlHelper.SetEnabled(True, nudFrom, nudTo)
                    End Select
                End If
            Case 3
                ControlHelper.SetEnabled(iRemType = 1, cmdSelectEntry, txtRepBy)
        End Select

    End Sub

    Private Sub chkExceptions_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkExceptions.CheckStateChanged

        txtExceptions.Enabled = chkExceptions.CheckState = System.Windows.Forms.CheckState.Checked

    End Sub

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        Dim decHelp As Decimal
        Dim iChr As Integer
        Dim iExc As Integer
        ' Swaps so From is not above To before the values are used. For example, From 8 and To 3
        ' become From 3 and To 8.
        If nudFrom.Value > nudTo.Value Then
            decHelp = nudFrom.Value
            nudFrom.Value = nudTo.Value
            nudTo.Value = decHelp
        End If

        ' Assumed missing until both checks pass. If either message is shown it stays True, so OK
        ' does not close the form.
        bEntryMissing = True

        If iFromCharType = 1 And txtToRep.Text = "" Then
            MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(31074)), MsgBoxStyle.Information, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(13139)))
            If Not Me.Visible Then Me.Show()
            txtToRep.Focus()
        ElseIf iRemType = 1 And txtRepBy.Text = "" Then
            MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(31105)), MsgBoxStyle.Information, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(13139)))
            If Not Me.Visible Then Me.Show()
            txtRepBy.Focus()
        Else
            bEntryMissing = False

            ' Outside replay, the settings are stored under the form name in slot 1 when saving or
            ' auto-complete is on. While recording, they also go to slot 2.
            If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
                ControlHelper.SaveDialogState(Me, Me.Name, 1)
            End If
            If Scripts.Recording = 1 Then
                ControlHelper.SaveDialogState(Me, Me.Name, 2)
            End If

            ' Modes 3 and 4 ignore any typed text and overwrite txtToRep from the combo's
            ' ItemData, which holds 1 to 3 as added in Load.
            If iFromCharType = 3 Or iFromCharType = 4 Then
                Select Case CType(cmbRemove.SelectedItem, clsListWithItemData).ItemData
                    Case 1
                        txtToRep.Text = StringTable.GetString(31145)
                    Case 2
                        txtToRep.Text = StringTable.GetString(31264)
                    Case 3
                        txtToRep.Text = ""
                        ' Case 3 collects every character with a code from 33 through 255 that
                        ' does not occur in string table entry 31285.
                        For iChr = 33 To 255
                            If InStr(StringTable.GetString(31285), Chr(iChr)) = 0 Then
                                txtToRep.Text = txtToRep.Text & Chr(iChr)
                            End If
                        Next
                End Select
                ' Each exception character is removed from the list. For example, the list "abc"
                ' with exceptions "b" becomes "ac".
                If chkExceptions.CheckState = System.Windows.Forms.CheckState.Checked Then
                    ' remove characters from exception list from selected range
                    For iExc = 1 To txtExceptions.Text.Length
                        txtToRep.Text = Replace(txtToRep.Text, Mid(txtExceptions.Text, iExc, 1), "")
                    Next iExc
                End If
            End If

            ' Remove mode passes an empty replacement string.
            If iRemType = 2 Then
                txtRepBy.Text = ""
            End If

            ' Apply and OK are disabled while the rename runs and are enabled again afterwards.
            Me.Cursor = Cursors.WaitCursor
            ControlHelper.SetEnabled(False, cmdApply, cmdOK)
            ' All four spinner values are passed whatever iPos is, and the From/To values have
            ' already been put in order above.
            FileRenamer.ReplaceWithinString(txtToRep.Text, txtRepBy.Text, iFromCharType, iPos, CInt(nudFrom.Value), CInt(nudTo.Value), CInt(nudPos_0.Value), CInt(nudPos_1.Value))
            ' restore dialog controls
            ControlHelper.SetEnabled(True, cmdApply, cmdOK)
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdGetPos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPos.Click

        ' The helper form is given references to this form's spinners for the current iPos. Its
        ' Tag gets a string table entry chosen by the position.
        Dim fGetPos As New frmGetPos
        Dim decHelp As Decimal
        With fGetPos
            Select Case iPos
                Case 1
                    .nudPos = nudPos_0
                    .Tag = StringTable.GetString(7590)
                Case 2
                    .nudPos = nudPos_1
                    .Tag = StringTable.GetString(7607)
                Case 3
                    ' The range is put in order before it is handed over, just as in
                    ' cmdApply_Click.
                    If nudFrom.Value > nudTo.Value Then
                        decHelp = nudFrom.Value
                        nudFrom.Value = nudTo.Value
                        nudTo.Value = decHelp
                    End If
                    .nudFrom = nudFrom
                    .nudTo = nudTo
                    .Tag = StringTable.GetString(7622)
            End Select
            ' show edit dialog
            .ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            .Dispose()
        End With
        fGetPos = Nothing

    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, sHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Runs Apply first, and bEntryMissing then tells whether Apply actually ran the rename.
        cmdApply_Click(Nothing, Nothing)
        If Not bEntryMissing Then Me.Close()
    End Sub

    Private Sub cmdSelectEntry_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectEntry.Click
        ' activate the popup menu
        mnuContextButtons.Show(Control.MousePosition.X, Control.MousePosition.Y)
    End Sub

    Private Sub frmReplace_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim decHelp As Decimal
        If bLoading Then
            bLoading = False
            ' ReplayMode 0 is normal use and loads the settings saved under the form name. Modes 1
            ' and 2 load the state stored for the current Scripts.ReplayStep.
            Select Case Scripts.ReplayMode
                Case 0
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
                        ControlHelper.LoadDialogState(Me, Me.Name, 1)
                    End If
                Case 1, 2
                    ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
            End Select
            If nudFrom.Value > nudTo.Value Then
                'Do not start with ‘From > To’ condition
                decHelp = nudFrom.Value
                nudFrom.Value = nudTo.Value
                nudTo.Value = decHelp
            End If
            ' This runs on the first activation only, so the caption prefix is added once. When
            ' ReplayMode is 1, the dialog applies and closes itself without user input.
            Select Case Scripts.ReplayMode
                Case 1, 2
                    Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & StringTable.GetString(2146) & Me.Text
                    cmdOK.Focus()
                    If Scripts.ReplayMode = 1 Then cmdOK_Click(cmdOK, New System.EventArgs)
            End Select
        End If
    End Sub

    Private Sub frmReplace_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If eventArgs.KeyData = Keys.F1 Then
            ControlHelper.ShowHelp(Me, sHelpFile)
        End If
    End Sub

    Private Sub frmReplace_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim iHelp As Integer

        DialogHelper.TranslateForm(Me, "")

        ' The form is translated twice: once on its own, and once with a string table key that
        ' also covers the context menu.
        DialogHelper.TranslateForm(Me, StringTable.GetString(13262), mnuContextButtons)
        mnuContextBlank.Text = DialogHelper.GetText(StringTable.GetString(31425), "mnuContextBlank")

        ' set tooltip item
        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)

        ' set form's position
        ToolTipHelper.PositionForm(Me, -1, -1)

        ' fill remove combo
        cmbRemove.Items.Clear()
        For iHelp = 1 To 3
            ' ItemData 1 to 3 here matches the cases in cmdApply_Click. Selecting index 0 means
            ' SelectedItem always has an item when Apply casts it.
            cmbRemove.Items.Add(New clsListWithItemData(DialogHelper.GetText(Me.Name, "cmbRemove" & iHelp.ToString()), iHelp))
        Next iHelp
        cmbRemove.SelectedIndex = 0

        ' enable translation buttons
        ControlHelper.LinkOption(optChrFirst, nudPos_0)
        ControlHelper.LinkOption(optChrLast, nudPos_1)
        ControlHelper.LinkOption(optChrFromTo, nudFrom, nudTo)

        ' fill in variables
        iFromCharType = 1
        ' These defaults are set in Load, which comes before the first Activated event, where the
        ' saved dialog state is loaded.
        iPos = 1
        iRemType = 1

    End Sub

    Public Sub mnuContextBlank_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContextBlank.Click
        ' The menu entry fills txtRepBy with a fixed string table entry instead of typed text.
        txtRepBy.Text = StringTable.GetString(13271)
    End Sub

    Private Sub optAllChrExcept_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAllChrExcept.CheckedChanged
        ' Each option handler acts only on the button that becomes checked, so the uncheck event
        ' of the previous button changes nothing.
        If optAllChrExcept.Checked Then
            iFromCharType = 4
            ControlState(1)
        End If
    End Sub

    Private Sub optChr2Repl_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optChr2Repl.CheckedChanged
        If optChr2Repl.Checked Then
            iFromCharType = 2
            ControlState(1)
        End If
    End Sub

    Private Sub optChrFirst_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optChrFirst.CheckedChanged
        If optChrFirst.Checked Then
            iPos = 1
            ControlState(2)
        End If
    End Sub

    Private Sub optChrFromTo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optChrFromTo.CheckedChanged
        If optChrFromTo.Checked Then
            iPos = 3
            ControlState(2)
        End If
    End Sub

    Private Sub optChrLast_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optChrLast.CheckedChanged
        If optChrLast.Checked Then
            iPos = 2
            ControlState(2)
        End If
    End Sub

    Private Sub optFollowingChr_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFollowingChr.CheckedChanged
        If optFollowingChr.Checked Then
            iFromCharType = 3
            ControlState(1)
        End If
    End Sub

    Private Sub optRemove_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRemove.CheckedChanged
        If optRemove.Checked Then
            iRemType = 2
            ControlState(3)
        End If
    End Sub

    Private Sub optReplace_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optReplace.CheckedChanged
        If optReplace.Checked Then
            iRemType = 1
            ControlState(3)
        End If
    End Sub

    Private Sub optTxt2Repl_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optTxt2Repl.CheckedChanged
        If optTxt2Repl.Checked Then
            iFromCharType = 1
            ControlState(1)
        End If
    End Sub

    Private Sub txtBox_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRepBy.Enter, txtExceptions.Enter, txtToRep.Enter
        ' Selects all the text on entry, so typing replaces the whole value.
        Dim txtBox As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)
        txtBox.SelectionStart = 0
        txtBox.SelectionLength = txtBox.Text.Length
    End Sub

    Private Sub txtBox_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtRepBy.KeyPress, txtToRep.KeyPress
        ' Any key whose character occurs in string table entry 2266 is swallowed: KeyChar is set
        ' to zero and the event is marked handled.
        If InStr(StringTable.GetString(2266), eventArgs.KeyChar) > 0 Then
            eventArgs.KeyChar = ChrW(0)
            eventArgs.Handled = True
        End If
    End Sub

End Class
