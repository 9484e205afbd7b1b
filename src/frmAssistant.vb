' Runs a three-step wizard window (open files, choose a renaming action, review the result) by
' calling the main form's menu handlers rather than renaming anything itself. setStep highlights
' the current step, enables that step's controls and records intCurrentStep, which Back and Next
' move down or up by one. cmdOK hides the window, runs the handler chosen in cmbAction, then shows
' the window again and rechecks the buttons. The window's position is read from the settings file
' on load, pulled back onto the screen if needed, and saved again when the window closes.
Imports App
Public NotInheritable Class frmAssistant
#Region "New code"

    ''' <summary>
    ''' The help anchor is joined to the application's help prefix once, when the form is created;
    ''' F1 and the Help button both use it.
    ''' </summary>
    Private _HelpFileName As String = AppState.HelpPrefix & "strAssistantHelpAnchor"

    ''' <summary>
    ''' Cleared to an empty string when the window closes; no code in this class reads it.
    ''' </summary>
    Public FormMode As String

    ''' <summary>
    ''' Holds the step last passed to setStep. Back is disabled in step 1 and Next in step 3, which
    ''' keeps the plus or minus one from Back and Next between 1 and 3.
    ''' </summary>
    Public intCurrentStep As Integer

    ''' <summary>show the given step of the assistant and enable its controls</summary>
    ''' <param name="intStep">the current step for the assistant</param>
    Public Sub setStep(ByRef intStep As Integer)
        ' The labels are found by name, so the form must contain lblStepHead_1 to _3 and lblStep_1
        ' to _3. The active step's header turns green on black text and the other headers grey.
        For i As Integer = 1 To 3
            If i = intStep Then
                Me.Controls("lblStepHead_" & i.ToString).BackColor = Color.LimeGreen
                Me.Controls("lblStepHead_" & i.ToString).ForeColor = Color.Black
            Else
                Me.Controls("lblStepHead_" & i.ToString).BackColor = Color.WhiteSmoke
                Me.Controls("lblStepHead_" & i.ToString).ForeColor = Color.Silver
            End If
            ' The step's body label takes the same text colour as its header, so inactive steps
            ' look dimmed.
            Me.Controls("lblStep_" & i.ToString).ForeColor = Me.Controls("lblStepHead_" & i.ToString).ForeColor
        Next
#If Not MONO Then
        ' Every step control is disabled first and then only the current step's controls are
        ' enabled again. In a MONO build this block is skipped and the controls keep their
        ' designer state.
        ControlHelper.SetEnabled(False, cmbAction, cmdBack, cmdNext, cmdOK, lblOpenFiles, imgRejectChanges, imgTakeChanges, lblRejectChanges, lblRenamingAction, lblTakeChanges)
        Select Case intStep
            Case 1 ' open some files
                ControlHelper.SetEnabled(True, cmdNext, lblOpenFiles)
                ' Step 1 can only move on once the main form's file list has entries.
                cmdNext.Enabled = AppState.MainForm.lstFiles.Items.Count > 0
            Case 2 ' choose a renaming action
                ControlHelper.SetEnabled(True, cmbAction, cmdBack, cmdNext, cmdOK, lblRenamingAction)
                ' Step 2 can move to review only while the main form's take-changes menu item is
                ' enabled.
                cmdNext.Enabled = AppState.MainForm.mnuTakeChanges.Enabled
                ' Any exception from setting focus is ignored, so a failed focus does not stop the
                ' step change.
                Try
                    cmbAction.Focus()
                Catch ex As System.Exception
                End Try
            Case 3 ' review renaming actions
                ControlHelper.SetEnabled(True, cmdBack, imgRejectChanges, imgTakeChanges, lblRejectChanges, lblTakeChanges)
                ' The accept and reject controls are shown only while there are changes the main
                ' form can take.
                ControlHelper.SetVisible(AppState.MainForm.mnuTakeChanges.Enabled, imgRejectChanges, imgTakeChanges, lblRejectChanges, lblTakeChanges)
        End Select
#End If
        intCurrentStep = intStep
    End Sub

    Private Sub cmbAction_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAction.SelectedIndexChanged
        ' OK is enabled for every action except index 12 (Undo) and index 13 (manual review),
        ' which follow the state of the matching main form menu items.
        cmdOK.Enabled = True
#If Not MONO Then
        Select Case cmbAction.SelectedIndex
            Case 12
                cmdOK.Enabled = (AppState.MainForm.mnuUndo.Enabled)
            Case 13
                cmdOK.Enabled = AppState.MainForm.mnuTakeChanges.Enabled
        End Select
#End If
    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        setStep(intCurrentStep - 1)
    End Sub

    Private Sub cmdHelp_Click(ByVal eventsender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, _HelpFileName)
    End Sub

    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        setStep(intCurrentStep + 1)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' make the form invisible
        Me.Hide()
        ' The window stays hidden while the main form handler runs and is shown again afterwards.
        cmdNext.Enabled = AppState.MainForm.mnuTakeChanges.Enabled
#If Not MONO Then
        ' The index-to-handler map is not in numeric order: for example, index 2 calls mnuRename09
        ' and index 10 calls mnuRename99. Reordering the combo box items means changing this map
        ' and the 12 and 13 checks in cmbAction_SelectedIndexChanged.
        Select Case cmbAction.SelectedIndex
            Case 0 ' FO
                AppState.MainForm.mnuRename01_Click(Nothing, New System.EventArgs())
            Case 1 ' FX
                AppState.MainForm.mnuRename02_Click(Nothing, New System.EventArgs())
            Case 2 ' DMe
                AppState.MainForm.mnuRename09_Click(Nothing, New System.EventArgs())
            Case 3 ' PN
                AppState.MainForm.mnuRename03_Click(Nothing, New System.EventArgs())
            Case 4 ' Pre
                AppState.MainForm.mnuRename04_Click(Nothing, New System.EventArgs())
            Case 5 ' Ins.1
                AppState.MainForm.mnuRename05_Click(Nothing, New System.EventArgs())
            Case 6 ' Ins.2
                AppState.MainForm.mnuRename06_Click(Nothing, New System.EventArgs())
            Case 7 ' Trim
                AppState.MainForm.mnuRename07_Click(Nothing, New System.EventArgs())
            Case 8 ' Rep
                AppState.MainForm.mnuRename08_Click(Nothing, New System.EventArgs())
            Case 9 ' Nu
                AppState.MainForm.mnuRename10_Click(Nothing, New System.EventArgs())
            Case 10 ' Set
                AppState.MainForm.mnuRename99_Click(Nothing, New System.EventArgs())
            Case 11 ' PiX
                AppState.MainForm.mnuPictureIndex_Click(Nothing, New System.EventArgs())
            Case 12 ' Undo
                AppState.MainForm.mnuUndo_Click(Nothing, New System.EventArgs())
            Case 13 ' Manually
                ' Manually renaming files
                setStep(3)
        End Select
#End If
        ' Runs the enablement check for OK again, because the action just run can change the undo
        ' and take-changes menu states.
        cmbAction_SelectedIndexChanged(cmbAction, New System.EventArgs())
        ' make the form visible
        Me.Show()
        ' Example: after index 13 the step is 3, so Next stays disabled even when there are
        ' changes.
        cmdNext.Enabled = intCurrentStep < 3 AndAlso AppState.MainForm.mnuTakeChanges.Enabled
        If cmdNext.Enabled Then cmdNext.Focus()
    End Sub

    Private Sub frmAssistant_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the main form's assistant toggle so that it matches the closed window.
        AppState.MainForm.mnuShowAssistant.Checked = False
        FormMode = ""
    End Sub

    Private Sub frmAssistant_FormClosing(ByVal eventsender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Uses the same string-table section and keys that frmAssistant_Load reads back.
        IniFile.SaveValue(StringTable.GetString(885), StringTable.GetString(904), Me.Left.ToString(), AppState.SettingsFile)
        IniFile.SaveValue(StringTable.GetString(885), StringTable.GetString(913), Me.Top.ToString(), AppState.SettingsFile)
    End Sub

    Private Sub frmAssistant_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If (eventArgs.KeyData = Keys.F1) Then
            ControlHelper.ShowHelp(Me, _HelpFileName)
        End If
    End Sub

    Private Sub frmAssistant_Load(ByVal eventsender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' set the assistent's position
        Dim intLeft As Integer = CInt(IniFile.ReadIntKey(StringTable.GetString(885), StringTable.GetString(904), AppState.SettingsFile))
        ' A saved value is kept only if at least 30 pixels of the window stay on the primary
        ' screen; otherwise it becomes 0. Example: with a width of 400 on a 1920-wide screen,
        ' values from -370 to 1889 are kept.
        Me.Left = CInt(IIf(intLeft >= 30 - Me.Width And intLeft < Screen.PrimaryScreen.Bounds.Width - 30, intLeft, 0))
        Dim intTop As Integer = CInt(IniFile.ReadIntKey(StringTable.GetString(885), StringTable.GetString(913), AppState.SettingsFile))
        Me.Top = CInt(IIf(intTop >= 30 - Me.Height And intTop < Screen.PrimaryScreen.Bounds.Height - 30, intTop, 0))

        ' translate the screen and the tooltips
        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.SetToolTips(ToolTip1, cmdBack, cmdHelp, cmdNext)
        ' make the screen light yellow
        ControlHelper.SetFormColors(Me, RGB(255, 255, 128), 16777215)

        ' choose the starting step
        If AppState.MainForm.lstFiles.Items.Count = 0 Then setStep(1) Else setStep(2)
    End Sub

    Private Sub lblOpenFiles_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenFiles.Click
        ' do the action
        Me.Hide()
        ' Opens files through the main form, then enables Next only if the file list is no longer
        ' empty.
        AppState.MainForm.mnuOpenFile_Click(Nothing, New System.EventArgs())
        cmdNext.Enabled = AppState.MainForm.lstFiles.Items.Count > 0
        Me.Show()
        If cmdNext.Enabled Then cmdNext.Focus()
    End Sub

    ''' <summary>
    ''' Handles clicks on both the image and the label.
    ''' </summary>
    Private Sub lblRejectChanges_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgRejectChanges.Click, lblRejectChanges.Click
        AppState.MainForm.mnuRejectChanges_Click(Nothing, New System.EventArgs())
        ' Shows or hides the review controls again based on the main form's take-changes state
        ' after the handler has run.
        ControlHelper.SetVisible(AppState.MainForm.mnuTakeChanges.Enabled, imgRejectChanges, imgTakeChanges, lblRejectChanges, lblTakeChanges)
    End Sub

    Private Sub lblTakeChanges_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imgTakeChanges.Click, lblTakeChanges.Click
        ' Applies the pending changes through the main form, then updates the review controls the
        ' same way as the reject handler.
        AppState.MainForm.takeChanges()
        ControlHelper.SetVisible(AppState.MainForm.mnuTakeChanges.Enabled, imgRejectChanges, imgTakeChanges, lblRejectChanges, lblTakeChanges)
    End Sub
#End Region
End Class
