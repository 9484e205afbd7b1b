' Builds one insert command from the dialog's choices and hands it to
' FileRenamer.subAddChangeCommand_2. Two radio groups drive it: the opt1 buttons choose where the
' value goes (intPosOptIndexCurrent), and the opt2 buttons choose what is inserted
' (intOptIndexCurrent). Their CheckedChanged handlers enable the matching controls and record the
' index that cmdApply_Click later reads. Load fills the combos and calls both handlers to set the
' starting state. Activated then restores saved settings or replays a script step once, and cmdOK
' hides the form, applies, and closes unless validation failed.
Imports System.Globalization
Imports App

Public Class frmInsert

    ''' <summary>
    ''' Help target built in the constructor and shared by the Help button and the F1 key handler.
    ''' </summary>
    Private strF1URL As String
    ''' <summary>
    ''' True from construction until the first Activated event, so saved or replayed state is loaded
    ''' only once although Activated fires each time the form regains focus.
    ''' </summary>
    Private blnInitialised As Boolean
    ''' <summary>
    ''' Set by cmdApply_Click when the text option has no text; cmdOK_Click reads it to keep the
    ''' form open.
    ''' </summary>
    Private blnValidationFailed As Boolean
    ''' <summary>
    ''' Index of the checked opt2 button, used by cmdApply_Click to pick the inserted value; while
    ''' it stays 0 no case matches and the command carries just "~~".
    ''' </summary>
    Private intOptIndexCurrent As Integer

    ''' <summary>
    ''' Index of the checked opt1 button, passed unchanged as the first argument to
    ''' subAddChangeCommand_2.
    ''' </summary>
    Private intPosOptIndexCurrent As Integer


    Public Sub New()

        strF1URL = AppState.HelpPrefix & "\" & gstrFR_HELP_FILE & "#InsertInsert"

        blnInitialised = True

        ' This call is required by the designer.

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills cmbType with five fixed entries, then probes the advanced section for EXIF and MP3
    ''' names numbered 1 to 99.
    ''' </summary>
    Private Sub subSetupOptionDefaults()

        Dim straTags() As String
        Dim strEntry As String
        Dim ndx As Integer

        ' Date & Time type entries

        Call cmbType.Items.Clear()
        With cmbType.Items
            .Add(DialogHelper.GetText(g_strStandard, "FileModifiedDate"))
            .Add(DialogHelper.GetText(g_strStandard, "ModifiedDateTime") & " - Root Folder")
            .Add(DialogHelper.GetText(g_strStandard, "ModifiedDateTime") & " - Renamed")
            .Add(DialogHelper.GetText(g_strStandard, "FileModifiedDate") & " - " & DialogHelper.GetText(g_strStandard, "ModifiedDateTime"))
            .Add(DialogHelper.GetText(g_strStandard, "DateTime"))
        End With
        cmbType.SelectedIndex = 0 'default

        ' EXIF tags...
        cmbEXIF.Items.Clear()

        ' MP3 tags...
        cmbMP3Tag.Items.Clear()

        ' Read the EXIF and MP3 list entries from INI file, and build the combo boxes...

        ndx = 1
        ' Each number is looked up on its own, so gaps are allowed: if EXIFname1 and EXIFname3
        ' exist but EXIFname2 is blank, both entries are still added.
        Do
            ' EXIF...
            strEntry = DialogHelper.GetText(g_strAdvanced, "EXIFname" & ndx.ToString)
            If strEntry.Trim() <> "" Then
                ' Split EXIFname<n> entry (ext:name) into its components
                straTags = Split(strEntry, ":")
                ' The part after the first colon is passed first and the part before it second;
                ' cmdApply_Click later reads ItemTag from the selected item.
                Call cmbEXIF.Items.Add(New clsListWithItemData(straTags(1), straTags(0)))
            End If

            ' MP3...
            strEntry = DialogHelper.GetText(g_strAdvanced, "MP3TAGname" & ndx.ToString)
            If strEntry.Trim() <> "" Then
                ' Split MP3TAGname<n> entry (tag:name) into its components
                straTags = Split(strEntry, ":")
                Call cmbMP3Tag.Items.Add(New clsListWithItemData(straTags(1), straTags(0)))
            End If

            ndx += 1
        Loop While ndx <= 99
        ' An empty list (no entries read) keeps no selection.
        If cmbEXIF.Items.Count > 0 Then cmbEXIF.SelectedIndex = 0
        If cmbMP3Tag.Items.Count > 0 Then cmbMP3Tag.SelectedIndex = 0

    End Sub

    Private Sub chkIntChr_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIntChr.CheckStateChanged

        cmbIntChr.Enabled = CheckStateConverter.ToBoolean(chkIntChr.CheckState, False)

    End Sub

    ''' <summary>
    ''' Validates the chosen option, saves dialog state, builds a tilde-wrapped token and passes it
    ''' with the position settings to FileRenamer. For example, option 5 with cmbSource index 2 and
    ''' format "0.00" yields "~$XG5(0.00)~".
    ''' </summary>
    Private Sub cmdApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApply.Click

        Dim strInsert As String = ""
        Dim strInsCharType As String = ""

        blnValidationFailed = False

        ' Defaults are saved as state type 1 only outside script replay (ReplayMode 0).
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
            Call ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If

        ' record this step while a script is recorded
        If Scripts.Recording = 1 Then
            ' Type 2 state is what frmInsert_Activated reloads during replay, keyed by the replay
            ' step.
            Call ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If

        Select Case intOptIndexCurrent
            Case 1
                If txtIns.Text = "" Then
                    MsgBox(DialogHelper.GetText("Messages", "lng_FRM_INSERT_VALIDATION487raxu"), vbInformation + vbOKOnly, DialogHelper.GetText("Messages", "lng_ERROR"))
                    blnValidationFailed = True
                    ' When reached through cmdOK_Click the form is already hidden, so it is shown
                    ' again to let the user enter text.
                    If Not Me.Visible Then Me.Show()
                    txtIns.Focus()
                    Exit Sub
                End If
                strInsert = txtIns.Text
            Case 2
                ' current date & time selected
                strInsert = "%@&0%" 'use unlikely char combo (as would be rejected in text field(s) if typed)
            Case 3
                ' EXIF tag selected
                strInsert = CType(cmbEXIF.SelectedItem, clsListWithItemData).ItemTag
            Case 4
                ' MP3 Tag selected
                strInsert = CType(cmbMP3Tag.SelectedItem, clsListWithItemData).ItemTag
            Case 5
                ' extracted component selected
                Select Case cmbSource.SelectedIndex
                    Case 0
                        ' Date or date-time...
                        strInsert = "$D"
                    Case 1
                        ' Date & Time Taken
                        strInsert = "$XD2"
                    Case 2
                        ' Latitude
                        strInsert = "$XG5"
                    Case 3
                        ' Longitude
                        strInsert = "$XG7"
                End Select
                ' The format is appended even when empty, giving for example "$D()".
                strInsert = strInsert & "(" & txtFormat.Text & ")"
        End Select
        ' Every case ends up between tildes; option 1 with text "abc" becomes "~abc~".
        strInsert = "~" & strInsert & "~"

        ' Insert Character type...
        If chkIntChr.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' List index 0 maps to gstrINSERTCHAR_DEFAULT instead of its displayed text; any other
            ' choice passes the combo text as shown.
            strInsCharType = If(cmbIntChr.SelectedIndex = 0, gstrINSERTCHAR_DEFAULT, cmbIntChr.Text)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Disable controls to prevent problems if button pressed twice, or OK pressed etc...
        Call ControlHelper.SetEnabled(False, cmdApply, cmdOK)
        ' nudPos is converted to Integer here, while lstBeforeAfter and chkOnlyOnce are passed as
        ' controls rather than values.
        Call FileRenamer.subAddChangeCommand_2(intPosOptIndexCurrent, strInsert, strInsCharType, CInt(nudPos.Value), cmbAlign.SelectedIndex, lstBeforeAfter, chkOnlyOnce)

        ' Re-enable disabled controls...
        Call ControlHelper.SetEnabled(True, cmdApply, cmdOK)

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdGetPos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGetPos.Click

        ' Opened modally with Tag "insert" and disposed as soon as it closes.
        Dim frmNew As New frmGetPos

        frmNew.Tag = "insert"

        frmNew.ShowDialog()
        frmNew.Dispose()
        frmNew = Nothing

    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        Call ControlHelper.ShowHelp(Me, strF1URL)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' OK button clicked, so apply & close form...

        Me.Hide()
        ' Hiding first lets a validation failure in cmdApply_Click re-show the form; the apply
        ' runs to completion before the flag is checked.
        Call cmdApply_Click(Nothing, Nothing)

        ' The form stays open when the text option was empty, so the user can correct it.
        If Not blnValidationFailed Then Call Me.Close()

    End Sub

    Private Sub cmdSelectEntry_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectEntry.Click

        ' The menu opens at the cursor's screen position.
        mnuContextButtons.Show(MousePosition.X, MousePosition.Y)

    End Sub

    Private Sub cmdSelFormat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelFormat.Click

        ' The new dialog gets a reference to this form, and the shared AppState reference is
        ' cleared once the modal dialog returns.
        AppState.DateTimeFormatForm = New frmDateTimeFormat
        AppState.DateTimeFormatForm.myParentForm = Me

        ' position frmDateTimeFormat over this form at top-left position of cmdSelFormat button...
        AppState.DateTimeFormatForm.Location = cmdSelFormat.PointToScreen(Point.Empty)

        AppState.DateTimeFormatForm.ShowDialog()
        AppState.DateTimeFormatForm = Nothing

    End Sub

    Private Sub frmInsert_Activated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        If blnInitialised Then

            ' Mode 0 is normal use; modes 1 and 2 replay a recorded step.
            Select Case Scripts.ReplayMode

                Case 0
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then Call ControlHelper.LoadDialogState(Me, Me.Name, 1)

                Case 1, 2
                    ' Replay loads the state saved under the current step and prefixes the caption
                    ' to mark the shown command.
                    Call ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
                    Me.Text = DialogHelper.GetText("Captions", "ShowChangeCommand") & g_strDashChar & Me.Text
                    Call cmdOK.Focus()
                    If Scripts.ReplayMode = 1 Then
                        ' When ReplayMode is 1, the step is applied and the form closed straight away
                        ' without user input.
                        Call cmdOK_Click(cmdOK, New System.EventArgs())
                    End If

            End Select

            ' Cleared so that later activations do not reload state or replay again.
            blnInitialised = False

        End If

    End Sub

    Private Sub frmInsert_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        ' KeyData includes modifier keys, so this matches only F1 pressed alone.
        If eventArgs.KeyData = Keys.F1 Then
            Call ControlHelper.ShowHelp(Me, strF1URL)
        End If

    End Sub

    Private Sub frmInsert_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' set caption bar to match main form
        Call DialogHelper.TranslateForm(Me, "")
        Call DialogHelper.TranslateForm(Me, "Insert", mnuContextButtons)

        ' set contents of Date/Time type combo box for formatting...
        Call subSetupOptionDefaults()

        ' set tooltips array
        Call ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK, cmdSelFormat)

        Call ToolTipHelper.PositionForm(Me, -1, -1)

        Call ControlHelper.FillComboBox(cmbIntChr, "|" & DialogHelper.GetText("Insert", "lng_FRM_INSERT_VALIDATIONr1l93") & "|", 1)

        ' make sure controls disabled (OnOff option) are properly set...
        Call opt1_CheckedChanged(opt1_1, New EventArgs())
        Call opt2_CheckedChanged(opt2_1, New EventArgs())

    End Sub

    Public Sub mnuContextBlank_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
     Handles mnuContextBlank.Click
        txtIns.Text = StringTable.GetString(13271)
    End Sub

    Private Sub opt1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
     Handles opt1_5.CheckedChanged, opt1_4.CheckedChanged, opt1_3.CheckedChanged, opt1_2.CheckedChanged, opt1_1.CheckedChanged

        Dim blnClear As Boolean

        ' CheckedChanged fires for both the button losing and the one gaining the check; only the
        ' newly checked one proceeds.
        If DirectCast(eventSender, RadioButton).Checked Then

            intPosOptIndexCurrent = clsControlArrays.getIndexOfEventSender(eventSender, "_")

            blnClear = False

            ' Everything is disabled first and then re-enabled for the chosen option; options 4
            ' and 5 leave all of these controls disabled.
            Call ControlHelper.SetEnabled(blnClear, chkOnlyOnce, cmbAlign, cmdGetPos, nudPos, lstBeforeAfter)

            Select Case intPosOptIndexCurrent
                Case 1
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, cmbAlign, cmdGetPos, nudPos)

                Case 2, 3
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, chkOnlyOnce, lstBeforeAfter)

            End Select

        End If

    End Sub

    Private Sub opt2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
     Handles opt2_5.CheckedChanged, opt2_4.CheckedChanged, opt2_3.CheckedChanged, opt2_2.CheckedChanged, opt2_1.CheckedChanged

        Dim blnClear As Boolean

        If DirectCast(eventSender, RadioButton).Checked Then

            intOptIndexCurrent = clsControlArrays.getIndexOfEventSender(eventSender, "_")

            blnClear = False

            ' As with opt1, all inputs are disabled first; option 2, the current date and time,
            ' needs no input and leaves them all disabled.
            Call ControlHelper.SetEnabled(blnClear, txtIns, cmdSelectEntry, cmbEXIF, cmbMP3Tag, cmbSource, txtFormatPreview, cmdSelFormat)

            Select Case intOptIndexCurrent
                Case 1
                    ' String...
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, txtIns, cmdSelectEntry)
                Case 3
                    ' EXIF...
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, cmbEXIF)
                Case 4
                    ' MP3 Tag...
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, cmbMP3Tag)
                Case 5
                    ' Other...
                    blnClear = True
                    Call ControlHelper.SetEnabled(blnClear, cmbSource, txtFormatPreview, cmdSelFormat)
            End Select

        End If

    End Sub

    Private Sub txtFormat_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
     Handles txtFormat.TextChanged

        ' The preview formats the current time with the application culture on every keystroke.
        txtFormatPreview.Text = Now.ToString(txtFormat.Text, New CultureInfo(gcstAppCulture))

    End Sub

    Private Sub txtIns_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIns.Enter

        ' Selects the whole text on entry so that typing replaces it.
        txtIns.SelectionStart = 0
        txtIns.SelectionLength = txtIns.Text.Length

    End Sub

    Private Sub txtIns_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtIns.KeyPress

        ' disallow command character in search string...
        If InStr(gstrCommandChars, CStr(eventArgs.KeyChar)) > 0 Then
            ' Replacing the character and marking the event handled keeps any character in
            ' gstrCommandChars out of the typed text.
            eventArgs.KeyChar = ChrW(0)     ' stop char
            eventArgs.Handled = True        ' second step before event is sent
        End If

    End Sub

End Class
