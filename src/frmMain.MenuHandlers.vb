' Handles the main form's menu, toolbar and context-menu commands, and finishes drag-reordering of
' rows in the file list. Most commands create a dialog, show it modally and dispose it. The rename
' and name-building commands first refresh SessionState.ProcessedCount from
' SessionState.CheckRegistration, and a few keep their dialog in an AppState field instead of a
' local. Each list entry's sub-items carry its state: sub-item 2 is copied as the original name, 3
' as the new name, and 9 through 19 are rewritten together by the reject and undo commands. Toggle
' commands treat a menu item's Checked state as the setting and mirror it to toolbar buttons or
' controls, while split buttons keep their last chosen action in their Tag.
Imports System.IO
Imports App
Partial Public NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Event-Declarations"
    Private Delegate Sub ExifCallback()
    Private Delegate Sub PreviewCallback()
#End Region

#Region "Control-Wrapper"
#End Region

#Region "private constants and variables"
    ''' <summary>
    ''' Icon size last applied by SetIconSize, so picking the current size again does nothing. It
    ''' starts at 0, so the first pick of any non-zero size always goes through.
    ''' </summary>
    Private LastIconSize As Integer
#End Region

#Region "Event-Handlers"
    ''' <summary>
    ''' Finishes a drag-reorder in Details view by moving _currentItem to the row marked by
    ''' lstFiles.LineBefore or LineAfter. In other views it returns at once, before the clearing at
    ''' the end, so _currentItem and the drop marker name are left as they were.
    ''' </summary>
    Private Sub HandleListMouseUp(ByVal e As Object, _
                          ByVal h As System.Windows.Forms.MouseEventArgs) Handles lstFiles.MouseUp

        ' Reordering is only done in Details view, where rows are stacked vertically.
        If lstFiles.View <> View.Details Then Exit Sub

        ' Only a left-button release moves anything, and only when a drag has set _currentItem.
        If h.Button = Windows.Forms.MouseButtons.Left And Not _currentItem Is Nothing Then

            Dim intTmpTop As Integer
            Dim objTempLVI As ListViewItem

            Try

                ' The release point is clamped to the last row's bottom edge, so letting go below
                ' the last entry targets that entry instead of empty space. Probing at x = 0 makes
                ' the horizontal position irrelevant.
                intTmpTop = Math.Min(h.Y, lstFiles.Items(lstFiles.Items.Count - 1).GetBounds(ItemBoundsPortion.Entire).Bottom - 1)
                objTempLVI = lstFiles.GetItemAt(0, intTmpTop)

                ' Items are compared by Name, the same key the copy and properties commands use as
                ' the file path, so dropping an entry onto itself moves nothing. The markers are
                ' still reset below.
                If Not objTempLVI Is Nothing AndAlso _currentItem.Name <> objTempLVI.Name Then
                    ' clear ordering markers

                    SortByColumn(20, Windows.Forms.SortOrder.None)

                    Dim r As Rectangle = objTempLVI.GetBounds(ItemBoundsPortion.Entire)

                    ' The item is removed before it is inserted again, because a ListViewItem can
                    ' be in the list only once and Insert throws while it is still present. A
                    ' marker below the moved item moves up one row with the removal, so it is
                    ' shifted first.
                    If lstFiles.LineBefore > _currentItem.Index Then lstFiles.LineBefore -= 1
                    ' Uses >= where LineBefore uses >. For example, with the item at index 2 and
                    ' LineAfter at 5, removal turns row 5 into row 4, so LineAfter becomes 4 and
                    ' the insert at LineAfter + 1 lands at 5, right after the marked entry.
                    If lstFiles.LineAfter >= _currentItem.Index Then lstFiles.LineAfter -= 1
                    lstFiles.Items.Remove(_currentItem)


                    ' A LineBefore of -1 means no marker is set, so the drop goes after LineAfter
                    ' instead.
                    If lstFiles.LineBefore > -1 Then
                        ' Worked example: moving the item at index 1 with LineBefore at 4. The
                        ' shift above made LineBefore 3, so inserting at 3 places the item just
                        ' before the entry that was at index 4.
                        lstFiles.Items.Insert(lstFiles.LineBefore, _currentItem)
                    Else
                        ' If neither marker is set, LineAfter is still -1, so this inserts at
                        ' index 0.
                        lstFiles.Items.Insert(lstFiles.LineAfter + 1, _currentItem)
                    End If


                End If

                ' Both markers go back to -1, the "not set" value tested above. Invalidate
                ' repaints the list so the marker line vanishes.
                lstFiles.LineBefore = -1
                lstFiles.LineAfter = -1
                lstFiles.Invalidate()


            Finally
                ' The cursor is reset whether or not the move succeeded. There is no Catch, so an
                ' exception still leaves this handler.
                Me.Cursor = Cursors.Default
            End Try

        End If

        ' Cleared after every mouse-up in Details view, so a later release cannot move a stale
        ' item and the next drag draws its marker again.
        _currentItem = Nothing
        _dropMarkerItemName = ""
    End Sub

    ''' <summary>
    ''' Copies the focused entry's Name, which the properties command also passes as the file path.
    ''' Clearing first removes any other formats left on the clipboard.
    ''' </summary>
    Private Sub CopyFullPath(ByVal e As Object, _
                                          ByVal h As System.EventArgs) Handles mnuContext_CopyLink.Click

        AppHost.Computer.Clipboard.Clear()
        AppHost.Computer.Clipboard.SetText(Me.lstFiles.FocusedItem.Name)

    End Sub

    ''' <summary>
    ''' Sub-item 2 holds the name the reject command copies back into sub-item 3.
    ''' </summary>
    Private Sub CopyOriginalName(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles mnuContext_CopyName1.Click

        AppHost.Computer.Clipboard.Clear()
        AppHost.Computer.Clipboard.SetText(Me.lstFiles.FocusedItem.SubItems.Item(2).Text)


    End Sub

    ''' <summary>
    ''' Sub-item 3 is the pending name that reject and undo overwrite.
    ''' </summary>
    Private Sub CopyNewName(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles mnuContext_CopyName2.Click

        AppHost.Computer.Clipboard.Clear()
        AppHost.Computer.Clipboard.SetText(Me.lstFiles.FocusedItem.SubItems.Item(3).Text)

    End Sub

    ''' <summary>
    ''' frmSelAction serves both copy and move. The only difference between this handler and
    ''' mnuMoveFiles_Click is the string put in the dialog's Tag before it is shown.
    ''' </summary>
    Private Sub ShowActionDialog(ByVal e As Object, _
                                   ByVal h As System.EventArgs) Handles mnuCopyFiles.Click

        Dim objResult As DialogResult
        Dim objFrmSelAction As frmSelAction = New frmSelAction

        objFrmSelAction.Tag = StringTable.GetString(22047)
        objResult = objFrmSelAction.ShowDialog()
        ' A form shown with ShowDialog is only hidden when closed, not disposed, so each of these
        ' handlers disposes its dialog explicitly. The result variable is not used afterwards.
        objFrmSelAction.Dispose()

    End Sub

    ''' <summary>
    ''' The two delete commands differ only in the Boolean passed to FileCopier.delFiles.
    ''' </summary>
    Public Sub mnuDeleteFiles1_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuDeleteFiles1.Click

        FileCopier.delFiles(True)

    End Sub

    Public Sub mnuDeleteFiles2_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuDeleteFiles2.Click

        FileCopier.delFiles(False)

    End Sub

    Private Sub ExitApplication(ByVal e As Object, _
                             ByVal h As System.EventArgs) Handles mnuEnd.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' frmFileList serves the EXIF list, the file list and the MP3 list. Each handler selects the
    ''' kind through a different string table entry placed in Tag.
    ''' </summary>
    Public Sub mnuEXIFList_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuEXIFList.Click

        Dim objTheDialog As New frmFileList
        Dim objResult As DialogResult
        objTheDialog.Tag = StringTable.GetString(6533)
        objResult = objTheDialog.ShowDialog()
        objTheDialog.Dispose()

    End Sub

    ''' <summary>
    ''' Once preview mode is on, it never asks again.
    ''' </summary>
    Public Sub mnuExperts_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuExperts.Click

        ' Nothing happens once ExpertMode is on, and no path here turns it off again. The prompt
        ' defaults to No (DefaultButton2), so only an explicit Yes sets the flag, and
        ' setExpertMode runs after the flag is set.
        If Not AppState.ExpertMode Then
            If MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22072)) & _
                       StringTable.GetString(11855) & _
                       DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22107)), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                       DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318))) = MsgBoxResult.Yes Then
                AppState.ExpertMode = True
                setExpertMode()
            End If
        End If

    End Sub

    Public Sub mnuFileAttributes_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuFileAttributes.Click

        ' Unlike most dialogs here, this one is kept in AppState.FileAttributesForm while it is
        ' open. After Dispose the field still refers to the disposed form until the next click
        ' replaces it.
        AppState.FileAttributesForm = New frmFileAttributes
        Dim objResult As DialogResult = AppState.FileAttributesForm.ShowDialog()
        AppState.FileAttributesForm.Dispose()

    End Sub

    Public Sub mnuFileList_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuFileList.Click

        Dim objFrmFileList As frmFileList = New frmFileList
        Dim objResult As DialogResult
        objFrmFileList.Tag = StringTable.GetString(5878)
        objResult = objFrmFileList.ShowDialog()
        objFrmFileList.Dispose()

    End Sub

    Public Sub mnuFindDuplications_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuFindDuplications.Click

        Dim objDialog As frmFindDuplications = New frmFindDuplications
        Dim objResult As DialogResult
        objResult = objDialog.ShowDialog()
        objDialog.Dispose()


    End Sub

    Private Sub ToggleGridLines(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) Handles mnuGridLines.Click

        ' The menu check is the setting, and the list's grid lines just follow it.
        mnuGridLines.Checked = Not mnuGridLines.Checked
        lstFiles.GridLines = mnuGridLines.Checked

    End Sub

    Private Sub ShowHelp(ByVal e As Object, _
                               ByVal h As System.EventArgs) Handles mnuHelpContent.Click

        ' The help file path is built from the application folder, a string table entry,
        ' AppState.HelpPrefix and another entry. It is stored on the help provider before being
        ' shown.
        hlpProvider1.HelpNamespace = AppState.ApplicationFolder & StringTable.GetString(21065) & AppState.HelpPrefix & StringTable.GetString(21076)
        Help.ShowHelp(Me, hlpProvider1.HelpNamespace)

    End Sub

    ''' <summary>
    ''' The first ID3 menu item and the context-menu item both open the dialog in mode 1.
    ''' mnuID3Data2_Click opens it in mode 2.
    ''' </summary>
    Public Sub mnuContext_ID3Data_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuID3Data1.Click, mnuContext_ID3Data.Click

        Dim objDialog As frmID3Data = New frmID3Data
        Dim objResult As DialogResult
        objDialog.intMode = 1
        objResult = objDialog.ShowDialog()
        objDialog.Dispose()

    End Sub

    Public Sub mnuHistory_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuHistory.Click

        Dim objDialog As frmHistory = New frmHistory
        Dim objResult As DialogResult
        objResult = objDialog.ShowDialog()
        objDialog.Dispose()

    End Sub

    Public Sub mnuID3Data2_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuID3Data2.Click

        Dim objDialog As frmID3Data = New frmID3Data
        Dim objResult As DialogResult

        objDialog.intMode = 2
        objResult = objDialog.ShowDialog()
        objDialog.Dispose()

    End Sub

    Private Sub ShowInfoDialog(ByVal e As Object, _
                              ByVal h As System.EventArgs) Handles mnuInfo.Click

        Dim objFormInfo As frmInfo = New frmInfo
        Dim objResult As DialogResult
        objResult = objFormInfo.ShowDialog()
        objFormInfo.Dispose()

    End Sub

    Public Sub mnuImgPreview_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuImgPreview.Click, tlsMain_ImgPreview.Click

        mnuImgPreview.Checked = Not mnuImgPreview.Checked
        ' The menu item and the toolbar button share one state: the menu item flips and the button
        ' copies it, whichever one was clicked.
        tlsMain_ImgPreview.Checked = mnuImgPreview.Checked

        ' A new preview form is created each time preview is turned on. The off branch closes the
        ' one created here; closing a modeless form disposes it, and its FormClosed handler sets
        ' PreviewForm to Nothing.
        If mnuImgPreview.Checked Then

            AppState.PreviewForm = New frmPreview
            AppState.PreviewForm.Show()

        Else

            ' The off branch assumes the form created by the on branch is still referenced in
            ' AppState.PreviewForm.
            AppState.PreviewForm.Close()

        End If

    End Sub

    Public Sub mnuMoveFiles_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuMoveFiles.Click

        Dim objResult As DialogResult
        Dim objFrmSelAction As frmSelAction = New frmSelAction

        objFrmSelAction.Tag = StringTable.GetString(22146)
        objResult = objFrmSelAction.ShowDialog()
        objFrmSelAction.Dispose()

    End Sub

    Public Sub mnuMP3List_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuMP3List.Click

        Dim objFrmFileList As frmFileList = New frmFileList
        Dim objResult As DialogResult
        objFrmFileList.Tag = StringTable.GetString(5744)
        objResult = objFrmFileList.ShowDialog()
        objFrmFileList.Dispose()

    End Sub

    Public Sub mnuNewNamesFromFile_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuNewNamesFromFile.Click

        ' Refreshes ProcessedCount before the dialog opens, the same step every rename dialog
        ' takes.
        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormNewNamesFromFile As frmNewNamesFromFile = New frmNewNamesFromFile
        Dim objResult As DialogResult
        objResult = objFormNewNamesFromFile.ShowDialog()
        objFormNewNamesFromFile.Dispose()

    End Sub

    Public Sub mnuOpenFile_Click(sender As System.Object, e As System.EventArgs) Handles mnuOpenFile.Click, tlsMain_OpenFile.ButtonClick

        ' The split button's Tag, set by HandleOpenFileMenu, chooses between the standard open
        ' dialog and the frmOpenPower dialog. A Tag that matches neither entry does nothing.
        Select Case tlsMain_OpenFile.Tag.ToString
            Case StringTable.GetString(17820)
                FileList.LoadFromOpenDialog()

            Case StringTable.GetString(17890)
                Dim frmOpenPower As frmOpenPower = New frmOpenPower
                Dim objResult As DialogResult
                objResult = frmOpenPower.ShowDialog()
                frmOpenPower.Dispose()

        End Select

    End Sub

    Private Sub OpenFromList(ByVal e As Object, _
                                      ByVal h As System.EventArgs) Handles mnuOpenFromList.Click

        FileList.loadFromList()

    End Sub

    Private Sub ShowOptionsDialog(ByVal e As Object, _
                                 ByVal h As System.EventArgs) Handles mnuOptions.Click, tlsMain_Options.Click

        Dim objFormOptions As frmOptions = New frmOptions
        Dim objResult As DialogResult
        objResult = objFormOptions.ShowDialog()
        objFormOptions.Dispose()

    End Sub

    Public Sub mnuPictureIndex_Click(sender As System.Object, e As System.EventArgs) Handles mnuPictureIndex.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFrmPictureIndex As frmPictureIndex = New frmPictureIndex
        Dim objResult As DialogResult
        objResult = objFrmPictureIndex.ShowDialog()
        objFrmPictureIndex.Dispose()

    End Sub

    Private Sub OpenWebsite(ByVal e As Object, _
                                      ByVal h As System.EventArgs) Handles mnuRegistration.Click

        ' Shows a help topic first, then opens a web address with the system's default handler.
        ControlHelper.ShowHelp(Me, AppState.HelpPrefix & StringTable.GetString(22171))

        Dim strReply As String = IniFile.fstrGetProfileString(StringTable.GetString(3309), StringTable.GetString(3318), AppState.SettingsFile)
        ' The address is built from string table parts, the first four characters of
        ' AppState.NamePrefix (the whole prefix if it is shorter) and the value read from the
        ' settings file above.
        Dim objProcess As Process = System.Diagnostics.Process.Start(StringTable.GetString(3351) & Strings.Left(AppState.NamePrefix, 4) & StringTable.GetString(3469) & strReply)

    End Sub

    Public Sub mnuRejectChanges_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuRejectChanges.Click, tlsMain_RejectChanges.Click

        Dim intThis As Integer
        Dim intTemp As Integer

        ' When panel 3 is hidden, the confirmation is skipped and treated as Yes. The style is Yes/No
        ' with a question icon and No as the default button.
        If AppState.ConfirmationPrompts(3) Then intTemp = MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22216)), MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                                                     DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22249))) _
                Else _
                intTemp = vbYes

        ' intTemp is either the MsgBox result or vbYes, so any other answer leaves the list
        ' unchanged.
        If intTemp = vbYes Then

            With Me

                For intThis = 0 To .lstFiles.Items.Count - 1

                    With .lstFiles.Items(intThis)
                        ' Every entry is rolled back: the new name (3) and sub-item 9 both take
                        ' the original name from sub-item 2.
                        .SubItems(3).Text = .SubItems(2).Text
                        .SubItems(9).Text = .SubItems(2).Text

                        ' intTemp runs 2 to 11, so 8 + intTemp clears sub-items 10 through 19.
                        ' Reusing intTemp is harmless here because the answer was already checked.
                        For intTemp = 2 To 11

                            .SubItems(8 + intTemp).Text = ""

                        Next

                    End With
                Next
                ' The list changed outside any dialog, so the preview is refreshed to match.
                refreshPreview()

            End With

        End If

    End Sub


    Public Sub mnuRename01_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename01.Click, tlsMain_Rename01.Click

        ' Each rename dialog checks the registration first, so every one opens with a freshly set
        ' ProcessedCount.
        SessionState.ProcessedCount = SessionState.CheckRegistration()
        ' Kept in AppState.NumberForm rather than a local, like InsertForm in mnuRename07_Click.
        ' It is disposed here but the field is not cleared.
        AppState.NumberForm = New frmNumber
        Dim objResult As DialogResult = AppState.NumberForm.ShowDialog()
        AppState.NumberForm.Dispose()

    End Sub

    ''' <summary>
    ''' Every rename handler from here to mnuRename99_Click follows the same order: refresh
    ''' ProcessedCount, then show the dialog modally, then dispose it.
    ''' </summary>
    Public Sub mnuRename02_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename02.Click, tlsMain_Rename02.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormRenumber As frmRenumber = New frmRenumber
        Dim objResult As DialogResult = objFormRenumber.ShowDialog()
        objFormRenumber.Dispose()

    End Sub

    Public Sub mnuRename03_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename03.Click, tlsMain_Rename03.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFrmFileExtension As frmFileExtension = New frmFileExtension
        Dim objResult As DialogResult
        objResult = objFrmFileExtension.ShowDialog()
        objFrmFileExtension.Dispose()

    End Sub

    Public Sub mnuRename04_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename04.Click, tlsMain_Rename04.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormRename04 As frmULCase = New frmULCase
        Dim objResult As DialogResult
        objResult = objFormRename04.ShowDialog()
        objFormRename04.Dispose()

    End Sub

    Public Sub mnuRename05_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename05.Click, tlsMain_Rename05.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormPrefixSuffix As frmPrefixSuffix = New frmPrefixSuffix
        Dim objResult As DialogResult
        objResult = objFormPrefixSuffix.ShowDialog()
        objFormPrefixSuffix.Dispose()

    End Sub

    Public Sub mnuRename06_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename06.Click, tlsMain_Rename06.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormReplace As frmReplace = New frmReplace
        Dim objResult As DialogResult
        objResult = objFormReplace.ShowDialog()
        objFormReplace.Dispose()

    End Sub

    Public Sub mnuRename07_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename07.Click, tlsMain_Rename07.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        AppState.InsertForm = New frmInsert
        Dim objResult As DialogResult = AppState.InsertForm.ShowDialog()
        AppState.InsertForm.Dispose()

    End Sub

    Public Sub mnuRename08_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename08.Click, tlsMain_Rename08.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormMove As frmMove = New frmMove
        Dim objResult As DialogResult
        objResult = objFormMove.ShowDialog()
        objFormMove.Dispose()

    End Sub

    Public Sub mnuRename09_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename09.Click, tlsMain_Rename09.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormRename09 As frmDateTime = New frmDateTime
        Dim objResult As DialogResult
        objResult = objFormRename09.ShowDialog()
        objFormRename09.Dispose()

    End Sub

    Public Sub mnuRename10_Click(sender As System.Object, e As System.EventArgs) Handles mnuRename10.Click, tlsMain_Rename10.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormRename10 As frmTrim = New frmTrim
        Dim objResult As DialogResult
        objResult = objFormRename10.ShowDialog()
        objFormRename10.Dispose()

    End Sub

    ''' <summary>
    ''' Handles mnuRenameStructure, not a menu item numbered 99.
    ''' </summary>
    Public Sub mnuRename99_Click(sender As System.Object, e As System.EventArgs) Handles mnuRenameStructure.Click, tlsMain_Rename99.Click

        SessionState.ProcessedCount = SessionState.CheckRegistration()
        Dim objFormRename99 As frmNameStructure = New frmNameStructure
        Dim objResult As DialogResult
        objResult = objFormRename99.ShowDialog()
        objFormRename99.Dispose()

    End Sub

    Private Sub ToggleAssistant(ByVal e As Object, _
                                       ByVal h As System.EventArgs) Handles mnuShowAssistant.Click

        mnuShowAssistant.Checked = Not mnuShowAssistant.Checked

        ' A new assistant form is created each time the item is checked. FormMode is set before
        ' Show, so the form has its mode when it first appears.
        If mnuShowAssistant.Checked Then
            AppState.AssistantForm = New frmAssistant
            AppState.AssistantForm.FormMode = StringTable.GetString(21225)
            AppState.AssistantForm.Show()
            AppState.AssistantForm.Activate()
        Else
            ' FormMode is emptied before Close, so the form sees no mode while it closes. The off
            ' branch relies on AppState.AssistantForm still holding the form created above.
            AppState.AssistantForm.FormMode = ""
            AppState.AssistantForm.Close()
        End If

    End Sub

    ''' <summary>
    ''' Reloads every toolbar image at 16 or 32 pixels. A click passes a sender and flips the menu
    ''' check; passing Nothing reapplies the current setting without flipping it.
    ''' </summary>
    Private Sub UpdateToolbarIcons(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles mnuShowLargeIcons.Click

        Dim objTSButton As clsExtToolStripButton
        Dim objTSSButton As clsExtToolStripSplitButton
        Dim intUB As Integer
        Dim intLB As Integer
        Dim intThis As Integer
        Dim intIconSize As Integer

        If Not sender Is Nothing Then
            mnuShowLargeIcons.Checked = Not mnuShowLargeIcons.Checked
        End If

        ' The size becomes part of the resource name, for example ResourceName followed by the
        ' separator from string 4916 and "32".
        intIconSize = IIf(mnuShowLargeIcons.Checked, 32, 16)
        intLB = 0
        intUB = tlsMain.Items.Count - 1

        For intThis = intLB To intUB

            If TypeOf (tlsMain.Items(intThis)) Is clsExtToolStripButton Then
                objTSButton = DirectCast(tlsMain.Items(intThis), clsExtToolStripButton)
                ' Buttons with an empty ResourceName keep their image. ResourceManager.GetObject
                ' returns Nothing for a name it does not hold, so a missing size variant clears
                ' the button's image.
                If objTSButton.ResourceName <> "" Then _
                        objTSButton.Image = Icons.ResourceManager.GetObject(objTSButton.ResourceName & StringTable.GetString(4916) & intIconSize.ToString)
            End If

            If TypeOf (tlsMain.Items(intThis)) Is clsExtToolStripSplitButton Then
                objTSSButton = DirectCast(tlsMain.Items(intThis), clsExtToolStripSplitButton)
                If objTSSButton.ResourceName <> "" Then _
                        objTSSButton.Image = Icons.ResourceManager.GetObject(objTSSButton.ResourceName & StringTable.GetString(4916) & intIconSize.ToString)
            End If

        Next

        ' The script toolbar goes through the same steps as the main toolbar above.
        intLB = 0
        intUB = tlsScript.Items.Count - 1

        For intThis = intLB To intUB

            If TypeOf (tlsScript.Items(intThis)) Is clsExtToolStripButton Then
                objTSButton = DirectCast(tlsScript.Items(intThis), clsExtToolStripButton)
                If objTSButton.ResourceName <> "" Then _
                        objTSButton.Image = Icons.ResourceManager.GetObject(objTSButton.ResourceName & StringTable.GetString(4916) & intIconSize.ToString)
            End If

            If TypeOf (tlsScript.Items(intThis)) Is clsExtToolStripSplitButton Then
                objTSSButton = DirectCast(tlsScript.Items(intThis), clsExtToolStripSplitButton)
                If objTSSButton.ResourceName <> "" Then _
                        objTSSButton.Image = Icons.ResourceManager.GetObject(objTSSButton.ResourceName & StringTable.GetString(4916) & intIconSize.ToString)
            End If

        Next
    End Sub

    Private Sub ToggleMainToolStrip(ByVal e As Object, _
                                     ByVal h As System.EventArgs) Handles mnuShowTLSMain.Click

        mnuShowTLSMain.Checked = Not mnuShowTLSMain.Checked
        tlsMain.Visible = mnuShowTLSMain.Checked
        ' Showing or hiding a toolbar changes the space left for the other controls, so the form
        ' is laid out again right away.
        resizeForm()

    End Sub

    Private Sub ToggleScriptToolStrip(ByVal e As Object, _
                                       ByVal h As System.EventArgs) Handles mnuShowTLSScript.Click

        mnuShowTLSScript.Checked = Not mnuShowTLSScript.Checked
        tlsScript.Visible = mnuShowTLSScript.Checked
        resizeForm()

    End Sub

    Private Sub ToggleSplashSetting(ByVal e As Object, _
                                    ByVal h As System.EventArgs) Handles mnuShowSplash.Click

        ' Only the check mark changes here; the Checked value itself is the setting.
        mnuShowSplash.Checked = Not mnuShowSplash.Checked

    End Sub

    Private Sub StartScriptRecording(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles mnuStartRecordScript.Click, tlsScript_StartRecord.Click

        Scripts.startRecordingScript()

    End Sub

    ''' <summary>
    ''' Shows the script dialog, then starts running scripts whatever the dialog returned.
    ''' </summary>
    Private Sub SelectAndRunScripts(ByVal e As Object, _
                                        ByVal h As System.EventArgs) Handles mnuStartRunScript.Click, tlsScript_StartRun.Click

        Dim objFormScript As frmScript = New frmScript
        Dim objResult As DialogResult
        objResult = objFormScript.ShowDialog()
        objFormScript.Dispose()

        Scripts.startRunScripts()

    End Sub

    Private Sub StopScriptRecording(ByVal e As Object, _
                                          ByVal h As System.EventArgs) Handles mnuStopRecordScript.Click, tlsScript_StopRecord.Click

        Scripts.stopRecordingScript()

    End Sub

    Private Sub ShowSynchronizeDialog(ByVal e As Object, _
                                     ByVal h As System.EventArgs) Handles mnuSyncFolders.Click

        Dim objFormSynchronize As frmSynchronize = New frmSynchronize
        Dim objResult As DialogResult
        objResult = objFormSynchronize.ShowDialog()
        objFormSynchronize.Dispose()

    End Sub

    Private Sub TakeAllChanges(ByVal e As Object, _
                                      ByVal h As System.EventArgs) Handles mnuTakeChanges1.Click, tlsMain_TakeChanges1.Click

        ' The chosen mode stays in tlsMain_TakeChanges.Tag. The split button's own click calls
        ' takeChanges without changing that Tag.
        tlsMain_TakeChanges.Tag = StringTable.GetString(14088)
        takeChanges()

    End Sub

    Private Sub TakeSelectedChanges(ByVal e As Object, _
                                      ByVal h As System.EventArgs) Handles mnuTakeChanges2.Click, tlsMain_TakeChanges2.Click

        tlsMain_TakeChanges.Tag = StringTable.GetString(14144)
        takeChanges()

    End Sub

    Public Sub mnuUndo_Click(eventSender As Object, eventArgs As System.EventArgs) Handles mnuUndo.Click, tlsMain_Undo.Click

        Dim intThis As Integer
        Dim intTemp As Integer

        ' Unlike reject, this prompt has no title and keeps the default first button.
        If AppState.ConfirmationPrompts(1) Then intTemp = _
                MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22288)), vbYesNo Or vbQuestion) _
                Else _
                intTemp = vbYes

        If intTemp = vbYes Then

            Me.Cursor = Cursors.WaitCursor

            With Me.lstFiles.Items

                For intThis = 0 To .Count - 1
                    ' Undo steps back one level: the new name takes sub-item 10, and then each of
                    ' sub-items 10 to 19 moves down one place.
                    .Item(intThis).SubItems(3).Text = .Item(intThis).SubItems(10).Text

                    ' For intTemp 2 to 11 the target is 9 to 18 and the source 10 to 19. Sub-item
                    ' 9 gets 10, 10 gets 11, and so on, and 19 is emptied afterwards. The loop
                    ' runs upwards, so each value is read before it is overwritten.
                    For intTemp = 2 To 11

                        .Item(intThis).SubItems(8 + intTemp - 1).Text = .Item(intThis).SubItems(8 + intTemp).Text

                    Next

                    .Item(intThis).SubItems(19).Text = ""

                Next

            End With

            refreshPreview()
            Me.Cursor = Cursors.Default

        End If

    End Sub

    Private Sub ShowAutoUpdate(ByVal e As Object, _
                                ByVal h As System.EventArgs) Handles mnuUpdate.Click

        AppState.AutoUpdateForm = New frmAutoUpdate
        AppState.AutoUpdateForm.Tag = StringTable.GetString(22311)
        Dim objResult As DialogResult = AppState.AutoUpdateForm.ShowDialog()
        AppState.AutoUpdateForm.Dispose()

    End Sub

    Private Sub SwitchToDetailsView(ByVal e As Object, _
                                     ByVal h As System.EventArgs) Handles mnuViewDetails.Click

        ' Both Details entries set the same View and differ only in which menu item is checked.
        ' Label editing is allowed only in large-icon view.
        mnuViewDetails.Checked = True
        mnuViewDetailsIcons.Checked = False
        mnuViewIcons.Checked = False
        lstFiles.View = View.Details
        lstFiles.LabelEdit = False
        UpdatePreviewImages()

    End Sub

    Private Sub SwitchToDetailsIconsView(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles mnuViewDetailsIcons.Click

        mnuViewDetails.Checked = False
        mnuViewDetailsIcons.Checked = True
        mnuViewIcons.Checked = False
        lstFiles.View = View.Details
        lstFiles.LabelEdit = False
        UpdatePreviewImages()

    End Sub

    Private Sub SwitchToLargeIconsView(ByVal e As Object, _
                                    ByVal h As System.EventArgs) Handles mnuViewIcons.Click

        mnuViewDetails.Checked = False
        mnuViewDetailsIcons.Checked = False
        mnuViewIcons.Checked = True
        ' Large-icon view calls refreshPreview, while both Details entries call
        ' UpdatePreviewImages.
        lstFiles.View = View.LargeIcon
        lstFiles.LabelEdit = True
        refreshPreview()

    End Sub

    ''' <summary>
    ''' e is the clicked menu item, not event data. The size is whatever number is left after the
    ''' string table prefix is removed from its Name.
    ''' </summary>
    Private Sub SetIconSize(ByVal e As Object, _
                                         ByVal h As System.EventArgs)

        Dim intTemp As Integer
        Dim intThis As Integer
        Dim MnuItm As System.Windows.Forms.ToolStripMenuItem

        MnuItm = e
        ' The String result is converted to Integer implicitly, which throws if anything
        ' non-numeric is left.
        intTemp = Replace(MnuItm.Name, StringTable.GetString(20924), "")

        ' The check runs before -1 is turned into 1. Picking -1 stores 1 in LastIconSize, so a
        ' second pick of -1 does not match and goes through again.
        If intTemp = LastIconSize Then Exit Sub

        If intTemp = -1 Then intTemp = 1

        ' Unchecks every entry of the size submenu before checking the clicked one, so exactly one
        ' stays checked.
        For intThis = 1 To mnuViewIconSizeMain.DropDownItems.Count

            DirectCast(mnuViewIconSizeMain.DropDownItems(intThis - 1), ToolStripMenuItem).Checked = False

        Next

        MnuItm.Checked = True
        CurrentIconSize = intTemp
        UpdatePreviewImages()

        LastIconSize = intTemp
        ' The size is saved to the settings file only after it has been applied.
        IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(20957), CStr(intTemp), AppState.SettingsFile)

    End Sub


    ''' <summary>
    ''' The column index comes from the menu item's Name after the prefix is removed. A width of 0
    ''' hides the column.
    ''' </summary>
    Private Sub ToggleColumnVisibility(ByVal e As Object, _
                                     ByVal h As System.EventArgs)

        Dim MnuItm As System.Windows.Forms.ToolStripMenuItem
        Dim intColumn As Integer

        MnuItm = e
        intColumn = Replace(MnuItm.Name, StringTable.GetString(22338), "")

        MnuItm.Checked = Not MnuItm.Checked

        If Not MnuItm.Checked Then
            lstFiles.Columns(intColumn).Width = 0
        Else

            ' A column is shown again at a fixed width, 150 for column 7 and 200 for all others.
            ' Its previous width is not remembered.
            If intColumn <> 7 Then lstFiles.Columns(intColumn).Width = 200
            If intColumn = 7 Then lstFiles.Columns(intColumn).Width = 150

        End If

    End Sub

    ''' <summary>
    ''' Each column has two sort entries. The number n from the item's Name gives column (n + 1) \
    ''' 2, ascending when n is odd: 5 sorts column 3 ascending, 6 sorts column 3 descending.
    ''' </summary>
    Private Sub SortByMenuEntry(ByVal e As Object, _
                                  ByVal h As System.EventArgs)

        Dim intTemp As Integer
        Dim intThis As Integer
        Dim objSortMode As Windows.Forms.SortOrder
        Dim MnuItm As System.Windows.Forms.ToolStripMenuItem

        MnuItm = e
        intTemp = Replace(MnuItm.Name, StringTable.GetString(20767), "")
        intThis = (intTemp + 1) \ 2
        objSortMode = IIf(intTemp Mod 2 = 1, Windows.Forms.SortOrder.Ascending, Windows.Forms.SortOrder.Descending)
        SortByColumn(intThis, objSortMode)

    End Sub


    Private Sub ResetSort(ByVal e As Object, _
                                               ByVal h As System.EventArgs) Handles mnuViewSortingUnsorted.Click

        ' The same call the drag-reorder code makes before moving an entry.
        SortByColumn(20, Windows.Forms.SortOrder.None)

    End Sub

    Private Sub CancelRunningAction(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles tlsLeft_CancelAction.Click

        ' Only sets the flag; nothing is stopped in this handler.
        AppState.CancelFlag = 1

    End Sub

    Private Sub DeleteSelectedItem(ByVal e As Object, _
                                       ByVal h As System.EventArgs) Handles tlsLeft_Del1File.Click, mnuContext_Del1File.Click

        ' The index is read once and used both for the history call and for the removal.
        Dim intThisFile As Integer
        intThisFile = lstFiles.FocusedItem.Index
        ' The prompt appears only when the pending name (3) differs from the original (2). An
        ' unchanged entry is removed without asking.
        If lstFiles.Items(intThisFile).SubItems(2).Text <> _
           lstFiles.Items(intThisFile).SubItems(3).Text Then

            ' The style is Yes/No/Cancel with a question icon and Cancel as the default. Yes restores
            ' the old name before removal, No removes the entry with its pending name, and Cancel
            ' keeps it.
            Dim ObjResult As MsgBoxResult = MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(22361)), _
                                                    MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton3, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(21128)))

            If ObjResult = vbCancel Then
                Exit Sub
            ElseIf ObjResult = vbYes Then
                ' restore oldname
                ChangeHistory.rejectChanges(intThisFile)
            End If
        End If

        ' Delete single file
        lstFiles.Items.RemoveAt(intThisFile)
        ' RemoveAt only takes the entry out of lstFiles; this method does nothing to the file on
        ' disk.
        refreshPreview()

    End Sub

    Private Sub ShowEditDialog(ByVal e As Object, _
                                      ByVal h As System.EventArgs) Handles mnuEditMan.Click, tlsLeft_EditMan.Click, mnuContext_EditMan.Click
        Dim objFrmEditMan As frmEditMan = New frmEditMan
        ' The dialog gets the focused entry's index through its Tag.
        objFrmEditMan.Tag = lstFiles.FocusedItem.Index
        Dim objResult As DialogResult = objFrmEditMan.ShowDialog()
        objFrmEditMan.Dispose()

    End Sub

    Private Sub ShowFileProperties(ByVal e As Object, _
                                         ByVal h As System.EventArgs) Handles tlsLeft_Properties.Click, mnuContext_Properties.Click

        ' Passes the entry's Name as the path and this form's window handle as the owner.
        clsPropertyDialog.displayFileProperties(lstFiles.FocusedItem.Name, Me.Handle)

    End Sub

    Private Sub RunDeleteList(ByVal e As Object, _
                                            ByVal h As System.EventArgs) Handles tlsMain_DelList.ButtonClick

        ' The split button's Tag holds the last chosen delete action, and it is passed on with no
        ' second argument.
        ApplyDeleteAction(tlsMain_DelList.Tag.ToString(), Nothing)

    End Sub

    ''' <summary>
    ''' Sets which open action the split button performs, then runs it at once through
    ''' mnuOpenFile_Click. e is the sender; a String sender is used directly as the action, and its
    ''' path does not update the tooltip.
    ''' </summary>
    Private Sub HandleOpenFileMenu(ByVal e As Object, _
                                        ByVal h As System.EventArgs) Handles tlsMain_OpenFile_Standard.Click, tlsMain_OpenFile_Power.Click
        Dim strA As String = ""
        If TypeOf (e) Is String Then
            strA = e.ToString()
        Else
            strA = DirectCast(e, ToolStripMenuItem).Name
            Try
                ' The item's Tag overrides its Name when present. If Tag is Nothing, ToString
                ' throws, the empty Catch swallows it, and the Name is kept.
                strA = DirectCast(e, ToolStripMenuItem).Tag.ToString
            Catch ex As Exception

            End Try
            ' The tooltip combines the open menu text with the chosen item's text, minus the
            ' string from entry 11008.
            tlsMain_OpenFile.ToolTipText = Replace(mnuOpenFile.Text & StringTable.GetString(21021) & DirectCast(e, ToolStripMenuItem).Text & StringTable.GetString(21026), StringTable.GetString(11008), "")
        End If


        tlsMain_OpenFile.Tag = strA
        mnuOpenFile_Click(Nothing, Nothing)
    End Sub

    Private Sub TakeChangesButtonClick(ByVal e As Object, _
                                                ByVal h As System.EventArgs) Handles tlsMain_TakeChanges.ButtonClick

        takeChanges()

    End Sub

    Private Sub UpdateRunButtonState(ByVal e As Object, _
                                                           ByVal h As System.EventArgs) Handles tlsScript_cmbSelected.SelectedIndexChanged

        ' Entry 0 is not a runnable script, so Run is enabled only for index 1 and up. -1 (nothing
        ' selected) also disables it.
        tlsScript_RunSelected.Enabled = (Me.tlsScript_cmbSelected.SelectedIndex > 0)

    End Sub

    Private Sub RunSelectedScript(ByVal e As Object, _
                                           ByVal h As System.EventArgs) Handles tlsScript_RunSelected.Click

        ' Each combo entry carries its script path in ItemTag.
        Scripts.ReplayFile = DirectCast(tlsScript_cmbSelected.SelectedItem, clsListWithItemData).ItemTag

        If File.Exists(Scripts.ReplayFile) Then

            Scripts.ReplayMode = 1

            Scripts.startRunScripts()
        Else
            ' Changing SelectedIndex to 0 raises SelectedIndexChanged, which disables the Run
            ' button again through UpdateRunButtonState.
            tlsScript_cmbSelected.SelectedIndex = 0
            Scripts.ReplayFile = ""
        End If

    End Sub
#End Region


End Class
