' Collects a choice from two radio-button groups, builds a command string from string-table
' fragments and passes it to FileRenamer.AddCommand. Load fills the two button arrays that Apply
' later reads, and Activated restores saved dialog state once, either from the user's saved
' settings or from a script replay step. In replay mode 1 the dialog applies and closes by itself.
' OK runs the same path as Apply and then closes the form.
Imports App

Public NotInheritable Class frmULCase

#Region "Variable Declarations"
    ''' <summary>
    ''' Built once per form instance and shared by the Help button and the F1 key handler.
    ''' </summary>
    Dim mstrHelpFilename As String = _
    AppState.HelpPrefix _
    & StringTable.GetString(34000)
    ''' <summary>
    ''' Stays True until the first Activated event is handled, so state is restored and replay runs
    ''' only once even though Activated fires each time the form regains focus.
    ''' </summary>
    Dim mblnIsFormLoad As Boolean = True
    ''' <summary>
    ''' Both arrays are filled in Load from controls whose names start with a fixed prefix. The
    ''' Apply loops start at index 1, so element 0 is never read.
    ''' </summary>
    Private rdoOption() As System.Windows.Forms.RadioButton
    Private rdoApplyTo() As System.Windows.Forms.RadioButton
#End Region

    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click
        Dim intLoop As Integer
        Dim intOption As Integer
        Dim strConvert As String = ""
        Dim intApplyTo As Integer

        ' Slot 1 holds the user's saved settings and is skipped during replay. Slot 2 is written
        ' only while a script is recording.
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
            Call ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If

        If Scripts.Recording = 1 Then
            Call ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Call ControlHelper.SetEnabled(False, cmdApply, cmdOK)
        ' If several buttons are checked, the last one wins. If none from index 1 up is checked,
        ' intOption stays 0, no case matches and strConvert remains empty. For example, option 3
        ' selects fragment 23383.
        For intLoop = 1 To rdoOption.Count - 1
            If rdoOption(intLoop).Checked = True Then
                intOption = intLoop
            End If
        Next intLoop
        Select Case intOption
            Case 1
                strConvert = StringTable.GetString(23398)
            Case 2
                strConvert = StringTable.GetString(23393)
            Case 3
                strConvert = StringTable.GetString(23383)
            Case 4
                strConvert = StringTable.GetString(23388)
            Case 5
                strConvert = StringTable.GetString(23403)
        End Select

        For intLoop = 1 To rdoApplyTo.Count - 1
            If rdoApplyTo(intLoop).Checked = True Then
                intApplyTo = intLoop
            End If
        Next intLoop
        ' The chosen fragment is embedded twice for cases 1 and 2 and four times for case 3. With
        ' intApplyTo at 0, the bare fragment is passed through unchanged.
        Select Case intApplyTo
            Case 1
                strConvert = "AddField(" + strConvert + StringTable.GetString(33883) + strConvert + StringTable.GetString(33902)
            Case 2
                strConvert = StringTable.GetString(33917) + strConvert + StringTable.GetString(33932) + strConvert + StringTable.GetString(8360)
            Case 3
                strConvert = "AddField(" + strConvert + StringTable.GetString(33883) + strConvert + StringTable.GetString(33951) + strConvert + StringTable.GetString(33932) + strConvert + StringTable.GetString(8360)
        End Select
        ' Called even when strConvert is empty.
        Call FileRenamer.AddCommand(strConvert)
        Call ControlHelper.SetEnabled(True, cmdApply, cmdOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call ControlHelper.ShowHelp(Me, mstrHelpFilename)
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Passing Nothing is harmless because cmdApply_Click never reads its arguments.
        cmdApply_Click(Nothing, Nothing)
        Me.Close()
    End Sub
    Private Sub frmULCase_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If mblnIsFormLoad = True Then
            ' Mode 0 reads the slot 1 state keyed by the form name. Modes 1 and 2 read slot 2
            ' state keyed by the current replay step, prefix the title and focus OK.
            Select Case Scripts.ReplayMode
                Case 0
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
                        Call ControlHelper.LoadDialogState(Me, Me.Name, 1)
                    End If
                Case 1, 2
                    Call ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
                    Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & StringTable.GetString(2146) & Me.Text
                    Call cmdOK.Focus()
                    If Scripts.ReplayMode = 1 Then
                        ' With ReplayMode = 1 the dialog applies the command and closes on its first
                        ' activation without user input.
                        Me.cmdOK_Click(cmdOK, New System.EventArgs())
                    End If
            End Select
            mblnIsFormLoad = False
        End If
    End Sub
    Private Sub frmULCase_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        'call help file on F1 KeyPress
        Select Case eventArgs.KeyData
            Case System.Windows.Forms.Keys.F1
                Call ControlHelper.ShowHelp(Me, mstrHelpFilename)
        End Select
    End Sub
    Private Sub frmULCase_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' These arrays must exist before Apply runs. Load precedes any button click, so that order
        ' holds.
        rdoOption = clsControlArrays.getControlArray(Me, "optOption_")
        rdoApplyTo = clsControlArrays.getControlArray(Me, "optApplyTo_")

        Call DialogHelper.TranslateForm(Me, "")
        Call ToolTipHelper.SetToolTips(Me.ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)
        Call ToolTipHelper.PositionForm(Me, -1, -1)
    End Sub
End Class
