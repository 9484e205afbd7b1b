' On closing, unless the form is still loading, the window layout, list view choices, toolbar
' button tags, assistant window mode and several option flags are written to the settings file
' through IniFile.SaveValue, then flushed once at the end. Between these writes the user may be
' asked whether to stop an active script recording and whether to save changed names, and Cancel
' on either stops the close after flushing what was saved so far. Two key handlers give the file
' list Ctrl+A and Ctrl+T selection shortcuts and open help when F1 is released.
Imports App

Partial Public NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Lokale Variablen"

#End Region

#Region "FormEvents"

    '==================================================
    'Form "frmMain" is closing
    '==================================================
    Private Sub SaveStateOnClose(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Holds the loop counter and also the answer from the message boxes; it is reset before
        ' each question, so no value carries over.
        Dim lngCounter As Integer                    'general counter and answer of message-box
        Dim strMessage As String                     'message from message-box
        Dim strTitle As String                       'title of message-box
        Dim strSection As String                     'name of the section in INI-file
        Dim strKey As String                         'name of the key
        Dim strValue As String                       'value of the key
        Dim lngColumnWidth As Integer                'width of one column

        ' When _isLoading is True nothing is saved, no question is asked and the close is never
        ' cancelled here, so closing during loading leaves the settings file untouched.
        If _isLoading = False Then

            'save dialog font settings
            strSection = StringTable.GetString(3309)
            ' Section and key names are looked up from StringTable by numeric id for every write,
            ' and each value is turned into text before it reaches SaveValue.
            strKey = StringTable.GetString(21292)
            Call IniFile.SaveValue(strSection, strKey, AppState.DialogFontName, AppState.SettingsFile)
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21309)
            strValue = AppState.DialogFontSize.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21326)
            strValue = AppState.DialogFontStyle.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'Save state of mainwindow
            strSection = StringTable.GetString(3309)
            strKey = StringTable.GetString(21345)
            ' CStr on the FormWindowState enum stores its number, so Normal gives "0", Minimized
            ' "1" and Maximized "2".
            strValue = CStr(Me.WindowState)
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            ' Bounds are stored only for a normal window, so after a close while maximized or
            ' minimized the file keeps the last normal bounds from an earlier session.
            If Me.WindowState = FormWindowState.Normal Then
                strSection = StringTable.GetString(3309)
                strKey = StringTable.GetString(21350)
                strValue = CStr(Me.Left)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                strSection = StringTable.GetString(3309)
                strKey = StringTable.GetString(21353)
                strValue = CStr(Me.Top)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                strSection = StringTable.GetString(3309)
                strKey = StringTable.GetString(21356)
                strValue = CStr(Me.Width)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                strSection = StringTable.GetString(3309)
                strKey = StringTable.GetString(21359)
                strValue = CStr(Me.Height)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            End If

            'save width of columns
            For lngCounter = 1 To 8
                ' The key suffix runs from 1 to 8 while the column index runs from 0 to 7, e.g.
                ' counter 3 writes Columns(2) under the key name plus "3"; lstFiles must have at
                ' least eight columns or Item throws.
                strSection = StringTable.GetString(3309)
                strKey = StringTable.GetString(21362) & lngCounter.ToString
                lngColumnWidth = lstFiles.Columns.Item(lngCounter - 1).Width
                strValue = lngColumnWidth.ToString
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            Next

            'shown file-details
            If mnuViewDetails.Checked = True Then
                strSection = StringTable.GetString(12017)
                strKey = StringTable.GetString(21369)
                strValue = StringTable.GetString(21394)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

                'shown file-details with icons
            ElseIf mnuViewDetailsIcons.Checked = True Then
                strSection = StringTable.GetString(12017)
                strKey = StringTable.GetString(21369)
                strValue = StringTable.GetString(21409)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

                'shown icons
            ElseIf mnuViewIcons.Checked = True Then
                strSection = StringTable.GetString(12017)
                strKey = StringTable.GetString(21369)
                strValue = StringTable.GetString(21434)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            End If

            'save view of gridlines
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21445)
            strValue = CheckStateConverter.ToCheckState(mnuGridLines.Checked).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            ' When this question is not asked, 0 matches neither vbCancel (2) nor vbYes (6).
            ' Closing then goes on without stopping the recording.
            lngCounter = 0
            ' Only recording states 1 and 2 lead to the question; any other value leaves
            ' lngCounter at 0.
            If Scripts.Recording = 1 Or Scripts.Recording = 2 Then
                strSection = StringTable.GetString(1524)
                strKey = StringTable.GetString(21478)
                strMessage = DialogHelper.GetText(strSection, strKey)
                strSection = StringTable.GetString(1524)
                strKey = StringTable.GetString(21505)
                strTitle = DialogHelper.GetText(strSection, strKey)

                ' DefaultButton3 makes Cancel the default, so pressing Enter stops the close; the
                ' result converts to 6 for Yes, 7 for No and 2 for Cancel.
                lngCounter = CInt(MsgBox(strMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, strTitle))
            End If

            'Cancel exit?
            If lngCounter = vbCancel Then
                ' Leaving here skips every setting below; the window and column values above
                ' were already passed to SaveValue, so they are flushed now.
                e.Cancel = True
                Call IniFile.Flush(AppState.SettingsFile)
            End If
            ' This also leaves when Cancel was already True as the event arrived, and in that case
            ' nothing is flushed here.
            If e.Cancel = True Then
                Exit Sub
            End If

            ' Yes stops the recording through the menu's own handler before closing goes on; No
            ' (7) closes with the recording untouched.
            If lngCounter = vbYes Then
                'stop recording
                Call StopScriptRecording(mnuStopRecordScript, New System.EventArgs)
            End If

            'ask for saving changed names
            lngCounter = 0
            ' The counter is reset just above so the recording answer cannot be read as an answer
            ' to this second question.
            If ChangedNameCount > 0 Then
                strSection = StringTable.GetString(1524)
                strKey = StringTable.GetString(21238)
                strMessage = DialogHelper.GetText(strSection, strKey)
                strSection = StringTable.GetString(1524)
                strKey = StringTable.GetString(21128)
                strTitle = DialogHelper.GetText(strSection, strKey)

                lngCounter = CInt(MsgBox(strMessage, MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, strTitle))
            End If

            'Cancel exit?
            If lngCounter = vbCancel Then
                e.Cancel = True
                Call IniFile.Flush(AppState.SettingsFile)
            End If
            If e.Cancel = True Then
                Exit Sub
            End If

            'YES => save list
            If lngCounter = vbYes Then
                ' Only Yes commits through ChangeHistory.Commit; No closes without committing, and
                ' Cancel has already left the method.
                Call ChangeHistory.Commit(-1)
            End If

            'view of splash-screen
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21556)
            strValue = CStr(CheckStateConverter.ToCheckState(mnuShowSplash.Checked))
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'View of Main Toolbar
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(17712)
            strValue = CStr(CheckStateConverter.ToCheckState(mnuShowTLSMain.Checked))
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'view of Script Recording Toolbar
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21569)
            strValue = CheckStateConverter.ToCheckState(mnuShowTLSScript.Checked).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'Ansichtsgroesse der Liste sichern
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21594)
            ' IIf calls both GetString lookups before it picks one and returns an Object, which is
            ' why ToString is needed.
            strValue = IIf(mnuShowLargeIcons.Checked, StringTable.GetString(21625), StringTable.GetString(21630)).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'Button "File Selection"
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(17727)
            ' Tag.ToString throws when a Tag is Nothing, so each of these three buttons must have
            ' a Tag set before the form closes.
            strValue = tlsMain_OpenFile.Tag.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'Button "Delete Form List"
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(17915)
            strValue = tlsMain_DelList.Tag.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'Button "Take Changes"
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(18222)
            strValue = tlsMain_TakeChanges.Tag.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'current setting for column-listing
            For lngCounter = 0 To mnuViewSorting.DropDownItems.Count - 1
                If CType(mnuViewSorting.DropDownItems.Item(lngCounter), ToolStripMenuItem).Checked = True Then
                    strSection = StringTable.GetString(12017)
                    strKey = StringTable.GetString(21635)
                    strValue = lngCounter.ToString
                    Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                End If
            Next

            'save mode and position of assistant window
            If AppState.AssistantForm.FormMode = StringTable.GetString(21225) Then
                strSection = StringTable.GetString(885)
                strKey = StringTable.GetString(21664)
                ' String id 220 is also the value written for expert mode being on.
                strValue = StringTable.GetString(220)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                strSection = StringTable.GetString(885)
                strKey = StringTable.GetString(904)
                strValue = AppState.AssistantForm.Left.ToString
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
                strSection = StringTable.GetString(885)
                strKey = StringTable.GetString(913)
                strValue = AppState.AssistantForm.Top.ToString
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            Else
                strSection = StringTable.GetString(885)
                strKey = StringTable.GetString(21664)
                strValue = StringTable.GetString(21679)
                Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            End If

            'save dialog colour settings
            strSection = StringTable.GetString(21682)
            strKey = StringTable.GetString(21697)
            strValue = AppState.DialogBackColor.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            strSection = StringTable.GetString(21682)
            strKey = StringTable.GetString(21716)
            strValue = AppState.DialogForeColor.ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'save expert mode setting
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21735)
            strValue = IIf(AppState.ExpertMode, StringTable.GetString(220), StringTable.GetString(21756)).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'save EXIF dates and target check settings
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21761)
            strValue = CheckStateConverter.ToCheckState(AppState.LoadExifDates).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)
            strSection = StringTable.GetString(12017)
            strKey = StringTable.GetString(21788)
            strValue = CheckStateConverter.ToCheckState(AppState.CheckTargetExists).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'save ShowHiddenFiles setting
            strSection = StringTable.GetString(7429)
            strKey = StringTable.GetString(21817)
            strValue = CheckStateConverter.ToCheckState(AppState.ShowHiddenFiles).ToString
            Call IniFile.SaveValue(strSection, strKey, strValue, AppState.SettingsFile)

            'save current status
            Call IniFile.Flush(AppState.SettingsFile)

        End If

    End Sub

    '==================================================
    'ShortCut
    '==================================================
    Private Sub HandleSelectionShortcuts(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim lngCounter As Integer                    'general counter

        'no items in the list?
        With lstFiles
            ' With an empty list neither shortcut does anything, not even a refresh of the file
            ' info.
            If .Items.Count = 0 Then
                Exit Sub
            End If

            'Is the ctrl-key pressed?
            If e.Control = True Then

                'shortcuts with Ctrl-Key
                Select Case e.KeyCode

                    '****** CTRL-A (Select All) ******
                    Case Keys.A
                        ' Ctrl+A toggles: with 5 items all selected it clears the selection, but
                        ' with 3 of 5 selected it selects all 5.
                        If .Items.Count = .SelectedItems.Count Then
                            .SelectedItems.Clear()
                            ' The file info is refreshed explicitly only when the selection is
                            ' cleared, not after the select-all loop.
                            UpdateSelectedFileInfo(Nothing, Nothing)
                        Else
                            For lngCounter = 0 To .Items.Count - 1
                                .Items.Item(lngCounter).Selected = True
                            Next
                        End If

                        '****** CTRL-T (Toggle Selection) ******
                    Case Keys.T
                        For lngCounter = 0 To .Items.Count - 1
                            ' Each item's selection is inverted, so with items 0 and 2 of 4
                            ' selected, items 1 and 3 end up selected.
                            .Items.Item(lngCounter).Selected = Not .Items.Item(lngCounter).Selected
                        Next
                        UpdateSelectedFileInfo(Nothing, Nothing)

                End Select

            End If
        End With

    End Sub

    '==================================================
    'key has been released
    '==================================================
    Private Sub HandleHelpKey(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        'check key
        Select Case e.KeyData

            '****** F1 (Help) ******
            Case Keys.F1
                ' KeyData includes modifier keys, so Shift+F1 or Ctrl+F1 gives a value other than
                ' Keys.F1 and does not open help.
                ShowHelp(Nothing, Nothing)

        End Select
    End Sub

#End Region

End Class
