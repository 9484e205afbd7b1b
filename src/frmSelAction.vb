' Dialog that copies or moves the files in the main window's file list into a chosen folder, or
' copies them under new names, depending on the action string stored in its Tag. On first
' activation the Tag decides which controls show and which help page applies, and saved dialog
' state is restored. The target path box keeps OK enabled only while it names an existing folder.
' OK checks the list for duplicate names, builds parallel source and target path arrays, hands
' them to FileCopier with the progress bar and labels, then rewrites list columns to match the
' result. A shared AppState.CancelFlag, set by the cancel-action button, is checked after the copy
' and cleared before the form closes.
Option Strict Off
Option Explicit On

Imports App

Public Class frmSelAction
    ''' <summary>
    ''' Help page path, built in the first Activated pass from AppState.HelpPrefix and the action;
    ''' both the Help button and F1 use it.
    ''' </summary>
    Dim sHelpFile As String
    ''' <summary>
    ''' Guards the one-time setup in frmSelAction_Activated, since Activated fires each time the
    ''' form regains focus.
    ''' </summary>
    Dim bFirstTime As Boolean = True
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdCancelAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelAction.Click
        ' Only raises the shared flag; cmdOK_Click reads it and clears it once FileCopier returns.
        AppState.CancelFlag = 1
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, sHelpFile)
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Both arrays are sized to the full list, e.g. 4 items give indices 0 to 3; the copy/move
        ' branch later packs its matches to the front and shrinks them.
        Dim Source(AppState.MainForm.lstFiles.Items.Count - 1) As String
        Dim Target(AppState.MainForm.lstFiles.Items.Count - 1) As String
        Dim iCounter As Integer
        Dim i1, iCounter2 As Integer
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' For the rename action with ProcessedCount at -1, no files are copied: an information
        ' message is shown, the main form's TakeChanges button gets a new Tag, dialog state is
        ' saved and the form closes.
        If SessionState.ProcessedCount = -1 And Me.Tag.ToString = StringTable.GetString(21267) Then
            Dim answer As MsgBoxResult = MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(8102)), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
            AppState.MainForm.tlsMain_TakeChanges.Tag = StringTable.GetString(14088)
            ControlHelper.SaveDialogState(Me, Me.Tag.ToString, 1)
            Me.Close()
            Return
        End If

        With AppState.MainForm.lstFiles.Items
            'Check For double file names inside folder structre
            Select Case Me.Tag.ToString
                Case StringTable.GetString(21267) 'Rename Files
                    ' Pairwise check over every unordered pair, e.g. 3 items compare (0,1), (0,2)
                    ' and (1,2). The column compared is the one that becomes the target name:
                    ' column 2 with optRenOriginal, column 3 otherwise, so two files that would
                    ' land on the same target path abort the action before anything is copied.
                    For iCounter = 0 To .Count - 2
                        For iCounter2 = iCounter + 1 To .Count - 1
                            If optRenOriginal.Checked Then
                                If .Item(iCounter).SubItems(2).Text = .Item(iCounter2).SubItems(2).Text Then
                                    MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(32043)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                            Else
                                If .Item(iCounter).SubItems(3).Text = .Item(iCounter2).SubItems(3).Text Then
                                    MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(32043)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                            End If
                        Next iCounter2
                    Next iCounter
                    For iCounter = 0 To .Count - 1
                        ' Source is folder column 1 plus name column 2; target is the chosen
                        ' folder plus the same name column used in the duplicate check.
                        Source(iCounter) = ControlHelper.appendBackslash(.Item(iCounter).SubItems(1).Text) & .Item(iCounter).SubItems(2).Text
                        Target(iCounter) = ControlHelper.appendBackslash(txtTargetPath.Text) & IIf(optRenOriginal.Checked, .Item(iCounter).SubItems(2).Text, .Item(iCounter).SubItems(3).Text).ToString
                    Next iCounter

                    'Copy files
                    panMain.Visible = False
                    panProgress.Visible = True
                    Me.Cursor = System.Windows.Forms.Cursors.Default 'Change cursor
                    ' The form shrinks to show the progress panel while copying and grows back to
                    ' 320 afterwards.
                    Me.Height = 295
                    FileCopier.Copy_Multiple_Files(Source, Target, FileCopier.Copy_IOType.CopyFiles, chkOverwrite.Checked, prgMain, lblSourceText, lblDestinationText)

                    panProgress.Visible = False
                    panMain.Visible = True
                    Me.Height = 320

                    'Display message if cancelled
                    If AppState.CancelFlag = 1 Then
                        ' Cancelled rename: the flag is cleared and the sub exits, leaving the
                        ' list columns untouched and the form open.
                        AppState.CancelFlag = 0
                        MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(32082)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
                        Exit Sub
                    End If

                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor 'Change cursor
                    ' With optRenOriginal or optRenBoth the original files are renamed on disk as
                    ' well.
                    If optRenOriginal.Checked Or optRenBoth.Checked Then ChangeHistory.Commit(-1)
                    ' With optRenOriginal each row keeps its folder and name and column 3 is reset
                    ' to the name; otherwise each row now points at the copied file, with the
                    ' folder set to the target path and the name taken from column 3. The item
                    ' Name key is then rebuilt from the new folder and name.
                    For iCounter = 0 To .Count - 1
                        If optRenOriginal.Checked Then
                            .Item(iCounter).SubItems(3).Text = .Item(iCounter).SubItems(2).Text
                        Else
                            .Item(iCounter).SubItems(1).Text = ControlHelper.appendBackslash(txtTargetPath.Text)
                            .Item(iCounter).SubItems(2).Text = .Item(iCounter).SubItems(3).Text
                        End If
                        .Item(iCounter).Name = .Item(iCounter).SubItems(1).Text & .Item(iCounter).SubItems(2).Text
                        ' Clears sub-items 10 through 19 (8 + 2 up to 8 + 11) on every row.
                        For iCounter2 = 2 To 11
                            .Item(iCounter).SubItems(8 + iCounter2).Text = ""
                        Next iCounter2
                    Next iCounter

                Case StringTable.GetString(22047), StringTable.GetString(22146)
                    'Copy files
                    For iCounter = 0 To .Count - 2
                        ' Apply-to filter on the main toolbar: index 0 takes every item, 1 only
                        ' selected ones, 2 only unselected ones. Only the earlier item of each
                        ' pair is filtered; its name is compared with every later item whether or
                        ' not that one matches.
                        If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
                        (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And .Item(iCounter).Selected) Or _
                        (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not .Item(iCounter).Selected) Then
                            For iCounter2 = iCounter + 1 To .Count - 1
                                If .Item(iCounter).SubItems(2).Text = .Item(iCounter2).SubItems(2).Text Then
                                    MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(32043)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
                                    Me.Cursor = System.Windows.Forms.Cursors.Default
                                    Exit Sub
                                End If
                            Next iCounter2
                        End If
                    Next iCounter

                    i1 = 0

                    'Count how many files are really selected
                    For iCounter = 0 To .Count - 1
                        ' Same filter; matching rows are written at position i1, so they are
                        ' packed to the front. Example: with 5 rows and rows 1 and 4 selected
                        ' under index 1, entries 0 and 1 are filled and i1 ends at 2.
                        If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
                        (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And .Item(iCounter).Selected) Or _
                        (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not .Item(iCounter).Selected) Then
                            Source(i1) = ControlHelper.appendBackslash(.Item(iCounter).SubItems(1).Text) & .Item(iCounter).SubItems(2).Text
                            Target(i1) = ControlHelper.appendBackslash(txtTargetPath.Text) & .Item(iCounter).SubItems(2).Text
                            i1 = i1 + 1
                        End If
                    Next iCounter

                    If i1 > 0 Then
                        ' Shrinks to the packed count so FileCopier receives only the filtered
                        ' paths, e.g. length 2 in the example above.
                        ReDim Preserve Source(i1 - 1) 'Resize to the count of selected files
                        ReDim Preserve Target(i1 - 1) 'Resize to the count of selected files
                    End If

                    'Copy files
                    panMain.Visible = False
                    panProgress.Visible = True
                    Me.Cursor = System.Windows.Forms.Cursors.Default 'Change cursor
                    Me.Height = 295
                    ' The copy action copies and the move action moves, both with the same
                    ' overwrite setting and progress controls.
                    If Me.Tag.ToString = StringTable.GetString(22047) Then
                        FileCopier.Copy_Multiple_Files(Source, Target, FileCopier.Copy_IOType.CopyFiles, chkOverwrite.Checked, prgMain, lblSourceText, lblDestinationText)
                    ElseIf Me.Tag.ToString = StringTable.GetString(22146) Then
                        FileCopier.Copy_Multiple_Files(Source, Target, FileCopier.Copy_IOType.MoveFiles, chkOverwrite.Checked, prgMain, lblSourceText, lblDestinationText)
                    End If

                    panProgress.Visible = False
                    panMain.Visible = True
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor 'Change cursor

                    ' Move always has this box checked (see Activated). Only rows whose file now
                    ' exists under the target folder get their folder column and Name key updated;
                    ' if the Name assignment fails the error is swallowed and the row keeps its
                    ' new folder column.
                    If chkUpdateList.CheckState = System.Windows.Forms.CheckState.Checked Then
                        For iCounter = 0 To .Count - 1
                            'Update list
                            If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
                            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And .Item(iCounter).Selected) Or _
                            (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not .Item(iCounter).Selected) Then
                                If System.IO.File.Exists(ControlHelper.appendBackslash(txtTargetPath.Text) & .Item(iCounter).SubItems(2).Text) Then
                                    .Item(iCounter).SubItems(1).Text = ControlHelper.appendBackslash(txtTargetPath.Text)
                                    Try
                                        .Item(iCounter).Name = .Item(iCounter).SubItems(1).Text & .Item(iCounter).SubItems(2).Text
                                    Catch ex As Exception

                                    End Try
                                End If
                            End If
                        Next iCounter
                    End If

                    'Display message if cancelled
                    If AppState.CancelFlag = 1 Then MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(32082)), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))

            End Select

        End With

        Me.Cursor = System.Windows.Forms.Cursors.Default 'Change cursor

        ' Shared exit path for both actions: refresh the main preview, save this dialog's state
        ' under its action key, clear any cancel request and close.
        AppState.MainForm.refreshPreview()
        ControlHelper.SaveDialogState(Me, Me.Tag.ToString, 1)
        AppState.CancelFlag = 0
        Me.Close()
    End Sub
    Private Sub cmdSelPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelPath.Click
        ' The folder dialog opens at the current path; on OK the chosen path is copied back and
        ' the OK button state is re-evaluated.
        AppState.MainForm.dlgFolder.SelectedPath = txtTargetPath.Text
        If AppState.MainForm.dlgFolder.ShowDialog() = DialogResult.OK Then
            txtTargetPath.Text = AppState.MainForm.dlgFolder.SelectedPath
            txtTargetPath_TextChanged(txtTargetPath, Nothing)
        End If
    End Sub

    Private Sub frmSelAction_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If bFirstTime Then

            ' Translation and saved-state loading run before the layout step, and the TextChanged
            ' call sets OK's enabled state from the restored path.
            DialogHelper.TranslateForm(Me, Me.Tag.ToString)

            ControlHelper.LoadDialogState(Me, Me.Tag.ToString, 1)
            txtTargetPath_TextChanged(txtTargetPath, New System.EventArgs)
            'Select File Rename Action
            Select Case Me.Tag.ToString
                ' Rename shows the rename options frame; copy and move show the update-list box,
                ' shrink the form to 250 and move the buttons up to 145.
                Case StringTable.GetString(21267)
                    fraCopy.Visible = True
                    sHelpFile = AppState.HelpPrefix & StringTable.GetString(32119)
                Case StringTable.GetString(22047), StringTable.GetString(22146)
                    chkUpdateList.Visible = True
                    Me.Height = 250
                    cmdOK.Top = 145
                    cmdCancel.Top = cmdOK.Top
                    ' Move always updates the list, so the box is checked and locked.
                    If Me.Tag.ToString = StringTable.GetString(22146) Then
                        chkUpdateList.Enabled = False
                        chkUpdateList.CheckState = System.Windows.Forms.CheckState.Checked
                    End If
                    sHelpFile = AppState.HelpPrefix & StringTable.GetString(32164)
            End Select
            bFirstTime = False
        End If
    End Sub

    Private Sub frmSelAction_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then ControlHelper.ShowHelp(Me, sHelpFile)
    End Sub

    Private Sub frmSelAction_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ToolTipHelper.SetToolTips(ToolTip1, cmdCancel, cmdOK)
        ToolTipHelper.PositionForm(Me, -1, -1)

    End Sub

    Private Sub txtTargetPath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTargetPath.TextChanged
        ' OK stays disabled unless the text names an existing folder; an empty box also disables
        ' it.
        cmdOK.Enabled = IO.Directory.Exists(txtTargetPath.Text)
    End Sub
End Class
