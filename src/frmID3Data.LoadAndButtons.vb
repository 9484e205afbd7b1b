' Shows and edits the ID3v1 and ID3v2 fields of a list of files in three modes held in intMode. In
' modes 0 and 1 the form shows one file at a time with its tag fields and technical details; in
' mode 2 it edits one set of values meant for every file. PopulateControls lays out the form for
' the current mode and fills the genre lists, and LoadCurrentFile reads the entry at _entryIndex
' through _mp3Infos into the fields. The settings button switches to mode 2. The apply button
' saves the entered values and check states, returns to mode 0, and then either walks every
' remaining file calling ApplyTagChanges or loads only the current one. Select-entry buttons
' record a field key in the context menu's Tag, and ApplyContextText uses that key to choose the
' field to fill.
Imports App

Partial Public NotInheritable Class frmID3Data
    Inherits System.Windows.Forms.Form

#Region "Subs"
    ''' <summary>
    ''' Reads the entry at _entryIndex into every field, in a fixed order: visibility, then v1, then
    ''' v2, then the info list, then (in mode 0) the remembered settings. In mode 2 it does nothing,
    ''' so the shared values typed into the form are kept.
    ''' </summary>
    Private Sub LoadCurrentFile()
        ' This Sub loads the data of the current file into the form

        If intMode = 2 Then
            ' When in Apply To All mode, the data is held in the form, current files aren't altered until "Apply" is selected		
        Else
            ' Refresh repaints the file name at once, so it stays current while ProcessAllFiles
            ' steps through files in a tight loop.
            Me.txtFile.Text = _entryCollection(_entryIndex).ToString
            Me.txtFile.Refresh()

            ' _entryIndex runs from 1 to _entryCollection.Count. With 3 entries and index 1, Back
            ' is disabled and Next is enabled; with index 3, only Back is enabled.
            cmdFileBack.Enabled = (_entryIndex > 1)
            cmdFileNext.Enabled = (_entryIndex < _entryCollection.Count)

            ' The lowercased extension is compared with a string-table entry. A file that does not
            ' match hides the update and copy buttons and all three tag and info frames.
            ControlHelper.SetVisible(FileRenamer.GetFileExtension(Me.txtFile.Text, True).ToLower() = StringTable.GetString(10581), Me.cmdUpdate, Me.cmdCopyData_1, Me.cmdCopyData_2, Me.fraAdditionalInfo, Me.fraID3v1, Me.fraID3v2)

            ' cmdUpdate.Visible is the result of the extension test above. For a non-matching file
            ' the tags are never read, so the hidden fields keep whatever they held before.
            If cmdUpdate.Visible = False Then Exit Sub

            ' FilePath must be set before getFileInfos, which reads the file it names and fills
            ' the blnID3v*, ID3_* and audio properties used below.
            _mp3Infos.FilePath = Me.txtFile.Text
            _mp3Infos.getFileInfos()

            ' Clearing first keeps a previous file's values out of the fields when this file has
            ' no v1 tag.
            ControlHelper.ResetControls(Me.cmbGenre_1, Me.txtAlbum_1, Me.txtArtist_1, Me.txtComment_1, Me.txtSongTitle_1, Me.txtTrack_1, Me.txtYear_1)

            Me.chkID3v1.CheckState = CheckStateConverter.ToCheckState(_mp3Infos.blnID3v1)

            If _mp3Infos.blnID3v1 = True Then
                Me.txtAlbum_1.Text = _mp3Infos.ID3_Album_v1
                Me.txtArtist_1.Text = _mp3Infos.ID3_Artist_v1
                Me.txtComment_1.Text = _mp3Infos.ID3_Comment_v1
                Me.txtSongTitle_1.Text = _mp3Infos.ID3_SongTitle_v1
                Me.txtTrack_1.Text = _mp3Infos.ID3_Track_v1
                Me.txtYear_1.Text = _mp3Infos.ID3_Year_v1

                Dim objGenre As clsMP3Infos.GenreConstants = clsMP3Infos.GenreConstants.Unknown
                ' A numeric genre such as "17" becomes GenreConstants value 17. Anything
                ' non-numeric leaves Unknown.
                If IsNumeric(_mp3Infos.ID3_Genre_v1) Then objGenre = CType(CInt(_mp3Infos.ID3_Genre_v1), clsMP3Infos.GenreConstants)
                ' The combo is searched for the item whose ItemData equals that value. If no item
                ' matches, the combo keeps the selection left by the reset above.
                For c As Integer = 0 To cmbGenre_1.Items.Count - 1
                    If DirectCast(cmbGenre_1.Items.Item(c), clsListWithItemData).ItemData = objGenre Then
                        cmbGenre_1.SelectedIndex = c
                        Exit For
                    End If
                Next
            End If

            ' Setting CheckState raises CheckStateChanged only when the value actually changes, so
            ' the handler is called directly to make sure the enabled state matches the file.
            Call ApplyID3v1State(Me.chkID3v1, New System.EventArgs)

            ' The v2 block mirrors v1: clear, set presence, fill from the tag, then match the
            ' genre.
            ControlHelper.ResetControls(Me.cmbGenre_2, Me.txtAlbum_2, Me.txtArtist_2, Me.txtComment_2, Me.txtComposer_2, Me.txtCopyright_2, Me.txtLyricist_2, Me.txtOrgAlbum_2, Me.txtOrgArtist_2, Me.txtSongTitle_2, Me.txtTrack_2, Me.txtYear_2)
            Me.chkID3v2.CheckState = CheckStateConverter.ToCheckState(_mp3Infos.blnID3v2)

            If _mp3Infos.blnID3v2 = True Then
                ' For v2, the text fields are read through _mp3Infos's indexer keyed by
                ' ID3v2_Elements; only the genre comes from a named property.
                Me.txtAlbum_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Album)
                Me.txtArtist_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Artist)
                Me.txtComment_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Comment)
                Me.txtComposer_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Composer)
                Me.txtCopyright_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Copyright)
                Me.txtLyricist_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Lyricist)
                Me.txtOrgAlbum_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_OrgAlbum)
                Me.txtOrgArtist_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_OrgArtist)
                Me.txtSongTitle_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_SongTitle)
                Me.txtTrack_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Track)
                Me.txtYear_2.Text = _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Year)

                Dim objGenre As clsMP3Infos.GenreConstants = clsMP3Infos.GenreConstants.Unknown
                If IsNumeric(_mp3Infos.ID3_Genre_v2) Then objGenre = CType(CInt(_mp3Infos.ID3_Genre_v2), clsMP3Infos.GenreConstants)
                For c As Integer = 0 To cmbGenre_2.Items.Count - 1
                    If DirectCast(cmbGenre_2.Items.Item(c), clsListWithItemData).ItemData = objGenre Then
                        cmbGenre_2.SelectedIndex = c
                        Exit For
                    End If
                Next
            End If

            Call ApplyID3v2State(Me.chkID3v2, New System.EventArgs)

            ' The info list is cleared so rows from the previous file do not pile up.
            Me.lstAI.Items.Clear()
            ' Sizes are formatted with a pattern from the string table. Length and bitrate get a
            ' unit suffix appended.
            AddInfoRow(DialogHelper.GetText(StringTable.GetString(10590), StringTable.GetString(10605)), Format(_mp3Infos.FileSize, StringTable.GetString(10630)))
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10653)), Format(_mp3Infos.FileSizeRaw, StringTable.GetString(10630)))
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10676)), _mp3Infos.MP3_Length & StringTable.GetString(10691))
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10696)), _mp3Infos.VersionText & StringTable.GetString(6211) & _mp3Infos.LayerText)
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10727)), Format(_mp3Infos.SamplingFrequency, StringTable.GetString(10754)) & StringTable.GetString(10765) & _mp3Infos.ChannelModeText)
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10776)), _mp3Infos.BitrateKB.ToString() & StringTable.GetString(10799))

            ' The flags are shown as one of two fixed string-table entries: 10825 when true, 10828
            ' when false.
            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10810)), If(_mp3Infos.BitrateVBR = True, StringTable.GetString(10825), StringTable.GetString(10828)))

            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10831)), If(_mp3Infos.Copyright = True, StringTable.GetString(10825), StringTable.GetString(10828)))


            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10858)), If(_mp3Infos.CRCProtected = True, StringTable.GetString(10825), StringTable.GetString(10828)))

            AddInfoRow(DialogHelper.GetText(Me.Name, StringTable.GetString(10885)), _mp3Infos.EmphasisText)

            ' Adding an empty row between header and data
            AddInfoRow(DialogHelper.GetText(Me.Name, ""), "")

            ' Get Initial MP3 Data
            If intMode = 0 Then
                ' Mode 0 is entered from ProcessAllFiles, which stored the user's check states in
                ' the Tags. These override the presence flags just read from the file, and the
                ' change event updates the enabled state.
                Me.chkID3v1.CheckState = CInt(Me.chkID3v1.Tag)
                If Me.chkID3v1.CheckState = CheckState.Checked Then
                    ' The remembered field values are handed to ApplyFieldValues with False only
                    ' for the tag versions the user left checked.
                    ApplyFieldValues(False, Me.txtTrack_1, Me.txtArtist_1, Me.txtSongTitle_1, Me.txtAlbum_1, Me.txtYear_1, Me.cmbGenre_1, Me.txtComment_1)
                End If

                Me.chkID3v2.CheckState = CInt(Me.chkID3v2.Tag)
                If Me.chkID3v2.CheckState = CheckState.Checked Then
                    ApplyFieldValues(False, Me.txtTrack_2, Me.txtArtist_2, Me.txtSongTitle_2, Me.txtAlbum_2, Me.txtYear_2, Me.cmbGenre_2, Me.txtComment_2, Me.txtComposer_2, Me.txtLyricist_2, Me.txtOrgAlbum_2, Me.txtOrgArtist_2, Me.txtCopyright_2)
                End If
            End If

            ' Called with False once a file is loaded; the navigation handlers call it with True
            ' before leaving a file.
            HasPendingChanges(False)
        End If
    End Sub
    ''' <summary>
    ''' Puts the chosen text into the single field named by the context menu's Tag. The checks run
    ''' in order and return on the first match; a Tag that matches none leaves every field
    ''' unchanged.
    ''' </summary>
    Private Sub ApplyContextText(ByVal strNewText As String)
        ' This Sub updates the current ID3 text with the selection
        Dim strTag As String = Me.mnuContextButtons.Tag.ToString()
        ' The keys are the same string-table entries that TargetKey hands out, so each
        ' select-entry button reaches exactly one field here.
        If strTag = StringTable.GetString(9856) Then
            Me.txtTrack_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(9823) Then
            Me.txtArtist_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(9790) Then
            Me.txtSongTitle_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(9757) Then
            Me.txtAlbum_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(9724) Then
            Me.txtYear_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(9691) Then
            Me.txtComment_1.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8998) Then
            Me.txtTrack_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8965) Then
            Me.txtArtist_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8932) Then
            Me.txtSongTitle_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8897) Then
            Me.txtAlbum_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8862) Then
            Me.txtYear_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8827) Then
            Me.txtComment_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8792) Then
            Me.txtComposer_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8757) Then
            Me.txtLyricist_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8722) Then
            Me.txtOrgArtist_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8687) Then
            Me.txtOrgAlbum_2.Text = strNewText
            Return
        End If
        If strTag = StringTable.GetString(8462) Then
            Me.txtCopyright_2.Text = strNewText
            Return
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the genre lists and the layout for the current intMode. It must run after intMode
    ''' changes, because LoadCurrentFile and the check-state handlers read the controls it
    ''' configures.
    ''' </summary>
    Private Sub PopulateControls()
        ' Pre-clear to prevent corruption
        Me.cmbGenre_1.Items.Clear()
        Me.cmbGenre_2.Items.Clear()

        ' Each genre item's ItemData is its array index c, which LoadCurrentFile compares with the
        ' numeric genre. Both combos receive identical lists, so the copy buttons can transfer
        ' SelectedIndex directly.
        For c As Integer = LBound(LocalizedMessages.Messages) To UBound(LocalizedMessages.Messages)
            Call Me.cmbGenre_1.Items.Add(New clsListWithItemData(LocalizedMessages.Messages(c), c))
            Call Me.cmbGenre_2.Items.Add(New clsListWithItemData(LocalizedMessages.Messages(c), c))

        Next

        If intMode = 2 Then
            ' Mode 2 adds two marker entries built from the Keep and Delete menu texts. Only the
            ' Delete entry carries ItemData 255.
            Me.cmbGenre_1.Items.Add(StringTable.GetString(2172) & Me.mnuKeep.Text & StringTable.GetString(8360))
            Me.cmbGenre_1.Items.Add(New clsListWithItemData(StringTable.GetString(2172) & Me.mnuDelete.Text & StringTable.GetString(8360), 255))

            Me.cmbGenre_2.Items.Add(StringTable.GetString(2172) & Me.mnuKeep.Text & StringTable.GetString(8360))
            Me.cmbGenre_2.Items.Add(New clsListWithItemData(StringTable.GetString(2172) & Me.mnuDelete.Text & StringTable.GetString(8360), 255))
        End If

        ' Set button visibility

        Call ControlHelper.SetVisible(False, Me.cmdCopyData_1, Me.cmdCopyData_2, Me.cmdApply, Me.cmdUpdate, Me.cmdSettings, Me.cmdRefresh, Me.fraAdditionalInfo, Me.fraCurrentFile, Me.optPrompt_1, Me.optPrompt_2)
        ' Position 0 of _selectEntryButtons is skipped, matching the leading 0 in TargetKey's key
        ' table. The buttons are shown only in mode 2.
        For c As Integer = 1 To _selectEntryButtons.Count - 1
            _selectEntryButtons(c).Visible = (intMode = 2)
        Next

        Select Case intMode
            Case 2
                ControlHelper.SetVisible(True, Me.cmdApply, Me.optPrompt_1, Me.optPrompt_2)
                ' Mode 2 and mode 0 use the same help entry; mode 1 uses its own.
                _helpFileName = AppState.HelpPrefix & StringTable.GetString(10910)

                ' The title combines the main form's menu text, with one string-table fragment
                ' removed, and the text of the main form's apply-to list.
                Me.Text = Replace(AppState.MainForm.mnuID3Data2.Text, StringTable.GetString(11008), "") & StringTable.GetString(6189) & AppState.MainForm.tlsMain_lstApplyTo.Text & StringTable.GetString(6216)

                ' In mode 2 the track and year boxes are widened to 122 with MaxLength 20, because
                ' they hold Keep/Delete marker text rather than digits.
                Call ControlHelper.SetFormWidth(122, Me.txtTrack_1, Me.txtTrack_2, Me.txtYear_1, Me.txtYear_2)
                Me.txtTrack_1.MaxLength = 20
                Me.txtYear_1.MaxLength = 20
                Me.fraID3v1.Top = Me.fraCurrentFile.Top
                Me.cmdCancel.Left = 132
                ' Checking both boxes here lets the state handlers fill every field with the Keep
                ' marker, provided the state actually changes.
                Me.chkID3v1.CheckState = CheckState.Checked
                Me.chkID3v2.CheckState = CheckState.Checked

            Case 0, 1
                ' Modes 0 and 1 show single-file controls. Mode 0 offers cmdSettings to enter mode
                ' 2; mode 1 offers cmdRefresh instead.
                ControlHelper.SetVisible(True, Me.cmdCopyData_1, Me.cmdCopyData_2, Me.cmdUpdate, Me.fraAdditionalInfo, Me.fraCurrentFile)

                If intMode = 0 Then
                    Me.cmdSettings.Visible = True
                    _helpFileName = AppState.HelpPrefix & StringTable.GetString(10910)
                ElseIf intMode = 1 Then
                    Me.cmdRefresh.Visible = True
                    _helpFileName = AppState.HelpPrefix & StringTable.GetString(10963)
                End If

                ' Single-file limits for v1 are 3 characters for track and 4 for year. Lines below
                ' copy these limits to the v2 boxes.
                Call ControlHelper.SetFormWidth(50, Me.txtTrack_1, Me.txtTrack_2, Me.txtYear_1, Me.txtYear_2)
                Me.txtTrack_1.MaxLength = 3
                Me.txtYear_1.MaxLength = 4
                Me.fraID3v1.Top = 65
                Me.cmdCancel.Left = 252

                ' Only mode 1 loads immediately. Mode 0 reaches this point from ProcessAllFiles,
                ' which calls LoadCurrentFile itself afterwards.
                If intMode = 1 Then
                    LoadCurrentFile()
                End If
        End Select
        ' The v2 frame is aligned with v1, and the info frame sits 10 pixels below the bottom of
        ' the v1 frame, whichever top the mode chose.
        Me.fraID3v2.Top = Me.fraID3v1.Top
        Me.fraAdditionalInfo.Top = Me.fraID3v1.Top + Me.fraID3v1.Height + 10

        Me.txtYear_2.MaxLength = Me.txtYear_1.MaxLength
        Me.txtTrack_2.MaxLength = Me.txtTrack_1.MaxLength

        ' Refresh to avoid control lag
        Me.Refresh()
    End Sub
    ''' <summary>
    ''' Turns all v1 controls and select-entry buttons 1–6 on or off together, following the check
    ''' box. CheckStateConverter.ToBoolean receives False as its second argument.
    ''' </summary>
    Private Sub ApplyID3v1State(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkID3v1.CheckStateChanged
        ' This sub handles the ID3v1 fields being enabled/disabled
        ControlHelper.SetEnabled(CheckStateConverter.ToBoolean(Me.chkID3v1.CheckState, False), Me.cmbGenre_1, Me.cmdCopyData_1, Me.lblAlbum_1, Me.lblArtist_1, Me.lblComment_1, Me.lblGenre_1, Me.lblSongTitle_1, Me.lblTrack_1, Me.lblYear_1, Me.txtAlbum_1, Me.txtArtist_1, Me.txtComment_1, Me.txtSongTitle_1, Me.txtTrack_1, Me.txtYear_1, Me.cmdSelectEntry_1, Me.cmdSelectEntry_2, Me.cmdSelectEntry_3, Me.cmdSelectEntry_4, Me.cmdSelectEntry_5, Me.cmdSelectEntry_6)

        If intMode = 2 Then
            ' In mode 2 every v1 field shows the Keep marker when checked and the Delete marker
            ' when unchecked, using the same strings as the extra genre items.
            Dim strValue As String = If(chkID3v1.CheckState = CheckState.Checked, StringTable.GetString(2172) & Me.mnuKeep.Text & StringTable.GetString(8360), StringTable.GetString(2172) & Me.mnuDelete.Text & StringTable.GetString(8360))

            ControlHelper.SetControlsText(strValue, Me.txtTrack_1, Me.txtArtist_1, Me.txtSongTitle_1, Me.txtAlbum_1, Me.cmbGenre_1, Me.txtYear_1, Me.txtComment_1)
        End If
    End Sub
    ''' <summary>
    ''' Same as the v1 handler for the twelve v2 fields and select-entry buttons 7–17.
    ''' </summary>
    Private Sub ApplyID3v2State(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkID3v2.CheckStateChanged
        ' This sub handles the enabling/disabling of ID3v2 fields
        ControlHelper.SetEnabled(CheckStateConverter.ToBoolean(Me.chkID3v2.CheckState, False), Me.cmbGenre_2, Me.cmdCopyData_2, Me.lblAlbum_2, Me.lblArtist_2, Me.lblComment_2, Me.lblComposer_2, Me.lblCopyright1, Me.lblCopyright_2, Me.lblGenre_2, Me.lblLyricist_2, Me.lblOrgAlbum_2, Me.lblOrgArtist_2, Me.lblSongTitle_2, Me.lblTrack_2, Me.lblYear_2, Me.txtAlbum_2, Me.txtArtist_2, Me.txtComment_2, Me.txtComposer_2, Me.txtCopyright_2, Me.txtLyricist_2, Me.txtOrgAlbum_2, Me.txtOrgArtist_2, Me.txtSongTitle_2, Me.txtTrack_2, Me.txtYear_2, Me.cmdSelectEntry_7, Me.cmdSelectEntry_8, Me.cmdSelectEntry_9, Me.cmdSelectEntry_10, Me.cmdSelectEntry_11, Me.cmdSelectEntry_12, Me.cmdSelectEntry_13, Me.cmdSelectEntry_14, Me.cmdSelectEntry_15, Me.cmdSelectEntry_16, Me.cmdSelectEntry_17)

        If intMode = 2 Then
            Dim strValue As String = If(chkID3v2.CheckState = CheckState.Checked, StringTable.GetString(2172) & Me.mnuKeep.Text & StringTable.GetString(8360), StringTable.GetString(2172) & Me.mnuDelete.Text & StringTable.GetString(8360))

            ControlHelper.SetControlsText(strValue, Me.txtTrack_2, Me.txtArtist_2, Me.txtSongTitle_2, Me.txtAlbum_2, Me.cmbGenre_2, Me.txtYear_2, Me.txtComment_2, Me.txtComposer_2, Me.txtLyricist_2, Me.txtOrgArtist_2, Me.txtOrgAlbum_2, Me.txtCopyright_2)

        End If
    End Sub
    ''' <summary>
    ''' Saves the shared values, drops back to mode 0 and, when optPrompt_2 is checked, loads and
    ''' updates every file from the current one to the last before closing.
    ''' </summary>
    Private Sub ProcessAllFiles(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        ' Set the form vars to current values and load the next file

        ControlHelper.SetTextBoxData(Me.txtTrack_1, Me.txtTrack_2, Me.txtArtist_1, Me.txtArtist_2, Me.txtSongTitle_1, Me.txtSongTitle_2, Me.txtAlbum_1, Me.txtAlbum_2, Me.txtYear_1, Me.txtYear_2, Me.cmbGenre_1, Me.cmbGenre_2, Me.txtComment_1, Me.txtComment_2, Me.txtComposer_2, Me.txtLyricist_2, Me.txtOrgAlbum_2, Me.txtOrgArtist_2, Me.txtCopyright_2)

        ' The check states are kept in the Tags because PopulateControls and LoadCurrentFile
        ' overwrite CheckState. LoadCurrentFile restores them in mode 0.
        chkID3v1.Tag = chkID3v1.CheckState
        chkID3v2.Tag = chkID3v2.CheckState

        intMode = 0
        PopulateControls()

        If optPrompt_2.Checked = True Then
            ' This just means in prompt mode
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The first file is loaded and updated before the loop, because the loop advances
            ' before it updates.
            LoadCurrentFile()

            If cmdUpdate.Enabled = True Then
                Call ApplyTagChanges(cmdUpdate, New System.EventArgs)
            End If

            ' Then process the remaining files
            Do While cmdFileNext.Enabled
                ' GoToNextFile is passed Nothing so it skips HasPendingChanges(True). It moves the
                ' index and reloads, which recomputes cmdFileNext.Enabled and ends the loop at the
                ' last entry.
                If cmdFileNext.Enabled Then Call GoToNextFile(Nothing, Nothing)
                If cmdUpdate.Enabled = True Then
                    Call Me.ApplyTagChanges(Me.cmdUpdate, New System.EventArgs)
                End If
                ' DoEvents lets a Cancel click run during the loop. AbortAndClose sets
                ' _formClosed, and the loop stops before touching the next file.
                Application.DoEvents()
                If _formClosed = True Then Exit Sub
            Loop
        Else
            LoadCurrentFile()
        End If

        ' Without the prompt option the form stays open in mode 0, showing the current file for
        ' manual stepping.
        If optPrompt_2.Checked = True Then Me.Close()

    End Sub
    Private Sub AbortAndClose(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Exit the form

        _formClosed = True
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checking v2 first enables its fields through the change handler. The genre index can be
    ''' copied because both combos hold the same list.
    ''' </summary>
    Private Sub CopyV1ToV2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyData_1.Click
        Me.chkID3v2.CheckState = CheckState.Checked
        Me.cmbGenre_2.SelectedIndex = Me.cmbGenre_1.SelectedIndex
        Me.txtAlbum_2.Text = Me.txtAlbum_1.Text
        Me.txtArtist_2.Text = Me.txtArtist_1.Text
        Me.txtComment_2.Text = Me.txtComment_1.Text
        Me.txtSongTitle_2.Text = Me.txtSongTitle_1.Text
        Me.txtTrack_2.Text = Me.txtTrack_1.Text
        Me.txtYear_2.Text = Me.txtYear_1.Text
    End Sub
    ''' <summary>
    ''' Copies v2 into v1, shortening text to v1's limits: 30 characters, and 4 for the year. For
    ''' example, a 45-character album keeps its first 30, and "2004-05-01" becomes "2004". Track is
    ''' copied unchanged.
    ''' </summary>
    Private Sub CopyV2ToV1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopyData_2.Click

        Me.chkID3v1.CheckState = CheckState.Checked
        Me.cmbGenre_1.SelectedIndex = Me.cmbGenre_2.SelectedIndex
        Me.txtAlbum_1.Text = Microsoft.VisualBasic.Left(Me.txtAlbum_2.Text, 30)
        Me.txtArtist_1.Text = Microsoft.VisualBasic.Left(Me.txtArtist_2.Text, 30)
        Me.txtComment_1.Text = Microsoft.VisualBasic.Left(Me.txtComment_2.Text, 30)
        Me.txtSongTitle_1.Text = Microsoft.VisualBasic.Left(Me.txtSongTitle_2.Text, 30)
        Me.txtTrack_1.Text = Me.txtTrack_2.Text
        Me.txtYear_1.Text = Microsoft.VisualBasic.Left(Me.txtYear_2.Text, 4)
    End Sub
    Private Sub GoToPreviousFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileBack.Click
        ' Called before the index moves, so it applies to the file being left.
        HasPendingChanges(True)
        _entryIndex -= 1
        Call LoadCurrentFile()
    End Sub
    Private Sub GoToNextFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileNext.Click
        ' User clicks pass the button as sender; the batch loop in ProcessAllFiles passes Nothing.
        If sender IsNot Nothing Then
            HasPendingChanges(True)
        End If
        _entryIndex += 1
        Call LoadCurrentFile()
    End Sub
    Private Sub ShowHelp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, _helpFileName)
    End Sub
    ''' <summary>
    ''' Rereads the current entry from disk, discarding any edits in the fields.
    ''' </summary>
    Private Sub ReloadCurrentFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        Call LoadCurrentFile()
    End Sub
    Private Sub ShowContextMenu(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cmdSelectEntry_1.Click _
    , cmdSelectEntry_2.Click _
    , cmdSelectEntry_3.Click _
    , cmdSelectEntry_4.Click _
    , cmdSelectEntry_5.Click _
    , cmdSelectEntry_6.Click _
    , cmdSelectEntry_7.Click _
    , cmdSelectEntry_8.Click _
    , cmdSelectEntry_9.Click _
    , cmdSelectEntry_10.Click _
    , cmdSelectEntry_11.Click _
    , cmdSelectEntry_12.Click _
    , cmdSelectEntry_13.Click _
    , cmdSelectEntry_14.Click _
    , cmdSelectEntry_15.Click _
    , cmdSelectEntry_16.Click _
    , cmdSelectEntry_17.Click
        ' The button's field key is stored here and matched by ApplyContextText to pick the field
        ' that receives the selected text.
        Me.mnuContextButtons.Tag = TargetKey(sender)

        ' MousePosition is in screen coordinates, so the menu opens at the pointer wherever the
        ' clicked button sits.
        With System.Windows.Forms.Control.MousePosition()
            Me.mnuContextButtons.Show(.X, .Y)
        End With
    End Sub
    ''' <summary>
    ''' The key that ApplyContextText and mnuNamePart_Click match for a select-entry button: its
    ''' field, by the button's index 1-17 (track, artist, title, album, year, comment for v1; then
    ''' for v2 also composer, lyricist, original artist, original album, copyright).
    ''' </summary>
    Private Function TargetKey(ByVal objButton As Object) As String
        ' The button's position in _selectEntryButtons indexes the key table. For example,
        ' position 7 gives GetString(8998), which ApplyContextText routes to txtTrack_2.
        Return StringTable.GetString(New Integer() {0, 9856, 9823, 9790, 9757, 9724, 9691, 8998, 8965, 8932, 8897, 8862, 8827, 8792, 8757, 8722, 8687, 8462}(Array.IndexOf(_selectEntryButtons, objButton)))
    End Function
    ''' <summary>
    ''' Switches to mode 2 for entering values for all files. PopulateControls runs first, because
    ''' its layout and check boxes are then replaced with the states saved in the Tags.
    ''' </summary>
    Private Sub EnterEditMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettings.Click
        intMode = 2
        PopulateControls()

        ' The saved states come from the last ProcessAllFiles. Here ApplyFieldValues gets True,
        ' where LoadCurrentFile passes False.
        Me.chkID3v1.CheckState = CInt(Me.chkID3v1.Tag)

        If Me.chkID3v1.CheckState = CheckState.Checked Then
            ApplyFieldValues(True, Me.txtTrack_1, Me.txtArtist_1, Me.txtSongTitle_1, Me.txtAlbum_1, Me.txtYear_1, Me.cmbGenre_1, Me.txtComment_1)
        End If

        Me.chkID3v2.CheckState = CInt(Me.chkID3v2.Tag)
        If Me.chkID3v2.CheckState = CheckState.Checked Then
            ApplyFieldValues(True, Me.txtTrack_2, Me.txtArtist_2, Me.txtSongTitle_2, Me.txtAlbum_2, Me.txtYear_2, Me.cmbGenre_2, Me.txtComment_2, Me.txtComposer_2, Me.txtLyricist_2, Me.txtOrgAlbum_2, Me.txtOrgArtist_2, Me.txtCopyright_2)
        End If

    End Sub
#End Region
End Class
