' Helper routines for the ID3 tag dialog. They gather which files of the main window's list to
' edit, detect unsaved edits against the loaded tag data, and apply keep, delete or pattern
' instructions to the tag fields. CollectTargetFiles fills _entryCollection with file names and
' loads the starting entry. The other routines then work on that entry through _mp3Infos and
' _entryIndex. HasPendingChanges compares the v1 and v2 fields with the stored tags, sets the
' update and refresh buttons, and can offer to save before closing. Field controls carry their
' instruction or original value in Tag, which SetControlStateColor and ApplyFieldValues read.
Imports App

Partial Public NotInheritable Class frmID3Data
	Inherits System.Windows.Forms.Form

	Public WithEvents txtAlbum_1 As System.Windows.Forms.TextBox
	Public WithEvents txtSongTitle_1 As System.Windows.Forms.TextBox
	Public WithEvents txtArtist_1 As System.Windows.Forms.TextBox
	Public WithEvents txtTrack_1 As System.Windows.Forms.TextBox
	Public WithEvents chkID3v1 As System.Windows.Forms.CheckBox
	Public WithEvents lblComment_1 As System.Windows.Forms.Label
	Public WithEvents lblGenre_1 As System.Windows.Forms.Label
	Public WithEvents lblYear_1 As System.Windows.Forms.Label
	Public WithEvents lblAlbum_1 As System.Windows.Forms.Label
	Public WithEvents lblSongTitle_1 As System.Windows.Forms.Label
	Public WithEvents lblArtist_1 As System.Windows.Forms.Label
	Public WithEvents lblTrack_1 As System.Windows.Forms.Label
	Public WithEvents fraAdditionalInfo As System.Windows.Forms.GroupBox
	Public WithEvents cmdCopyData_2 As System.Windows.Forms.Button
	Public WithEvents cmdCopyData_1 As System.Windows.Forms.Button
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents cmdSelectEntry_0 As System.Windows.Forms.Button
	Public WithEvents lstAI As System.Windows.Forms.ListView
	Public WithEvents lstAI_Category As System.Windows.Forms.ColumnHeader
	Public WithEvents lstAI_Value As System.Windows.Forms.ColumnHeader
	''' <summary>
	''' The texts of mnuKeep and mnuDelete are also part of the keep and delete markers compared in
	''' SetControlStateColor and ApplyFieldValues, so changing those menu texts changes which tags
	''' match.
	''' </summary>
	Public WithEvents mnuContextButtons As System.Windows.Forms.ContextMenuStrip
	Public WithEvents mnuKeep As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStrich1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuNamePart As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents panMain As System.Windows.Forms.Panel
	Public WithEvents optPrompt_2 As System.Windows.Forms.RadioButton
	Public WithEvents optPrompt_1 As System.Windows.Forms.RadioButton
	Public WithEvents mnuID3Data As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuStrich2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuCapitalization As System.Windows.Forms.ToolStripMenuItem
	
#Region "Private methods"
	
	'' -----------------------------------------------------------------------------------------
	'' Adds an entry to the additional info list
	'' -----------------------------------------------------------------------------------------
	''
	Private Sub AddInfoRow(ByVal strCategory As String, ByVal strValue As String)
		
		Dim objRow As ListViewItem
		
		' The category becomes the first column of lstAI and the value the second, so callers must
		' pass them in that order.
		objRow = New ListViewItem
		objRow.Text = strCategory
		Call objRow.SubItems.Add(strValue)
		Call lstAI.Items.Add(objRow)
		objRow = Nothing
		
	End Sub
	
	'' -----------------------------------------------------------------------------------------
	'' Collects the files to process
	'' -----------------------------------------------------------------------------------------
	''
	Private Sub CollectTargetFiles()
		
		Dim lngCounter As Integer
		Dim lngFocusedEntry As Integer
		
		_entryCollection = New Collection 'First create the New object table
		
		lngFocusedEntry = 0
		For lngCounter = 0 To AppState.MainForm.lstFiles.Items.Count - 1
			' Apply-to index 0 takes every file, 1 only selected files and 2 only unselected
			' files; any other index collects nothing.
			If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And AppState.MainForm.lstFiles.Items(lngCounter).Selected) Or (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not AppState.MainForm.lstFiles.Items(lngCounter).Selected) Then
				
				' Each file is added with its Name as both value and key; _entryIndex later
				' addresses this Collection by its 1-based position.
				Call CollectionBuilder.AddIfDoesNotExist(_entryCollection, AppState.MainForm.lstFiles.Items(lngCounter).Name, AppState.MainForm.lstFiles.Items(lngCounter).Name)
				' FocusedItem can be Nothing, and the exception is swallowed. lngFocusedEntry then
				' stays 0 and the first collected file is loaded.
				Try
					If lngCounter = AppState.MainForm.lstFiles.FocusedItem.Index Then
						' Count right after the add is the focused file's 1-based position among
						' the collected files; e.g. with apply-to index 1, items 0, 2 and 3
						' selected and item 2 focused, Count is 2 here.
						lngFocusedEntry = _entryCollection.Count
					End If
				Catch ex As Exception
				End Try
				
			End If
		Next lngCounter
		
		' Nothing is loaded only when no file was collected.
		If _entryCollection.Count > 0 Then
			' In mode 1 the dialog opens at the focused file when it was collected; otherwise it
			' opens at the first collected file.
			_entryIndex = If(intMode = 1 And lngFocusedEntry > 0, lngFocusedEntry, 1)
			' LoadCurrentFile reads the entry at _entryIndex, so the index must be set first.
			Call LoadCurrentFile()
		End If
		
	End Sub
	
	'' -----------------------------------------------------------------------------------------
	'' Checks for unsaved changes
	'' -----------------------------------------------------------------------------------------
	''
	Private Function HasPendingChanges(Optional ByRef blnPerformCloseAction As Boolean = False) As Boolean
		
		Dim blnDataChanged As Boolean
		Dim intResult As MsgBoxResult
		Dim objGenre As clsMP3Infos.GenreConstants
		Dim strPrompt As String
		Dim strPromptLabel As String
		Dim strReturnCode As String
		Dim strTitle As String
		Dim strTitleLabel As String
		
		blnDataChanged = False
		
		' With the update button hidden the function leaves at once and returns False, and the
		' button states are left as they are.
		If cmdUpdate.Visible = False Then
			Exit Function
		End If
		
		' Only unchecking counts here: a cleared checkbox while the file had a v1 tag marks a
		' pending tag removal, whereas a newly checked box is judged by the field comparison
		' below.
		If CInt(chkID3v1.CheckState) <> CheckStateConverter.ToCheckState(_mp3Infos.blnID3v1) And chkID3v1.CheckState = CheckState.Unchecked Then
			
			blnDataChanged = True
			
		End If
		
		If chkID3v1.CheckState = CheckState.Checked Then 'Check checkbox for ID3v1/2 data
			
			' Both sides are trimmed, so edits that only add or remove surrounding spaces are not
			' treated as changes.
			If txtAlbum_1.Text.Trim <> _mp3Infos.ID3_Album_v1.Trim Or txtArtist_1.Text.Trim <> _mp3Infos.ID3_Artist_v1.Trim Or txtComment_1.Text.Trim <> _mp3Infos.ID3_Comment_v1.Trim Or txtSongTitle_1.Text.Trim <> _mp3Infos.ID3_SongTitle_v1.Trim Or txtTrack_1.Text.Trim <> _mp3Infos.ID3_Track_v1.Trim Or txtYear_1.Text.Trim <> _mp3Infos.ID3_Year_v1.Trim Then
				blnDataChanged = True
			End If
			
			objGenre = clsMP3Infos.GenreConstants.Unknown
			' A stored genre that is not numeric is treated as Unknown; e.g. non-numeric stored
			' genre text with an empty combo gives no change, while a numeric stored genre other
			' than Unknown with an empty combo does.
			If IsNumeric(_mp3Infos.ID3_Genre_v1) Then
				objGenre = CType(CInt(_mp3Infos.ID3_Genre_v1), clsMP3Infos.GenreConstants)
			End If
			If cmbGenre_1.SelectedIndex > -1 Then
				' Combo items carry the genre code in ItemData, which is compared with the stored
				' code.
				If CType(cmbGenre_1.SelectedItem, clsListWithItemData).ItemData <> CInt(objGenre) Then
					blnDataChanged = True
				End If
			Else
				If objGenre <> clsMP3Infos.GenreConstants.Unknown Then
					blnDataChanged = True
				End If
			End If
			
		End If
		
		' The same unchecking rule as for v1, applied to the v2 checkbox.
		If CInt(chkID3v2.CheckState) <> CheckStateConverter.ToCheckState(_mp3Infos.blnID3v2) And chkID3v2.CheckState = CheckState.Unchecked Then
			
			blnDataChanged = True
			
		End If
		
		If chkID3v2.CheckState = CheckState.Checked Then 'Check checkbox for ID3v1/2 data
			
			If txtAlbum_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Album).Trim Or txtArtist_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Artist).Trim Or txtComment_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Comment).Trim Or txtComposer_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Composer).Trim Or txtCopyright_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Copyright).Trim Or txtLyricist_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Lyricist).Trim Or txtOrgAlbum_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_OrgAlbum).Trim Or txtOrgArtist_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_OrgArtist).Trim Or txtSongTitle_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_SongTitle).Trim Or txtTrack_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Track).Trim Or txtYear_2.Text.Trim <> _mp3Infos(clsMP3Infos.ID3v2_Elements.v2_Year).Trim Then
				blnDataChanged = True
			End If
			
			objGenre = clsMP3Infos.GenreConstants.Unknown
			If IsNumeric(_mp3Infos.ID3_Genre_v2) Then
				objGenre = CType(CInt(_mp3Infos.ID3_Genre_v2), clsMP3Infos.GenreConstants)
			End If
			If cmbGenre_2.SelectedIndex > -1 Then
				If CType(cmbGenre_2.SelectedItem, clsListWithItemData).ItemData <> CInt(objGenre) Then
					blnDataChanged = True
				End If
			Else
				If objGenre <> clsMP3Infos.GenreConstants.Unknown Then
					blnDataChanged = True
				End If
			End If
			
		End If
		
		' Both buttons are enabled only while a difference exists, so calling this after an edit
		' refreshes their state.
		Call ControlHelper.SetEnabled(blnDataChanged, cmdUpdate, cmdRefresh)
		
		' The save prompt appears only for close requests; answering No saves nothing, and the
		' function still returns True.
		If blnDataChanged = True And blnPerformCloseAction = True Then
			
			strPromptLabel = StringTable.GetString(1524)
			strPrompt = StringTable.GetString(10525)
			strReturnCode = DialogHelper.GetText(strPromptLabel, strPrompt)
			strTitleLabel = StringTable.GetString(1524)
			strTitle = StringTable.GetString(6318)
			intResult = MsgBox(strReturnCode, MsgBoxStyle.Question + MsgBoxStyle.YesNo, DialogHelper.GetText(strTitleLabel, strTitle))
			If intResult = MsgBoxResult.Yes Then
				
				' Saving runs through the update handler with cmdUpdate as sender.
				Call ApplyTagChanges(cmdUpdate, New System.EventArgs())
				
			End If
			
		End If
		
		Return blnDataChanged
		
	End Function
	
	'' -----------------------------------------------------------------------------------------
	'' Colorize control by its state
	'' -----------------------------------------------------------------------------------------
	''
	Private Sub SetControlStateColor(ByRef ctlControl As Control)
		
		' The keep and delete markers are the menu texts wrapped in strings 2172 and 8360; a
		' control showing the keep marker turns green, the delete marker red, and any other text,
		' such as a pattern, yellow.
		If ctlControl.Text = StringTable.GetString(2172) & mnuKeep.Text & StringTable.GetString(8360) Then
			
			ctlControl.BackColor = Color.LightGreen
			
		ElseIf ctlControl.Text = StringTable.GetString(2172) & mnuDelete.Text & StringTable.GetString(8360) Then
			
			ctlControl.BackColor = Color.Red
			
		Else
			
			ctlControl.BackColor = Color.Yellow
			
		End If
		
	End Sub
	
	'' -----------------------------------------------------------------------------------------
	'' Copy ID3 Data
	'' -----------------------------------------------------------------------------------------
	''
	Private Sub ApplyFieldValues(ByRef blnReplace As Boolean, ByVal ParamArray ctlControl() As Control)
		
		Dim strControlTagValue As String
		Dim intLoop4 As Integer
		Dim objComboBox As ComboBox
		Dim intLoop6 As Integer
		Dim ctlParameter As Control
		
		' Every control passed needs a Tag that is not Nothing, since each branch calls
		' Tag.ToString.
		For Each ctlParameter In ctlControl
			
			If blnReplace = True Then
				
				' In replace mode Tag holds the value to restore into the field.
				If TypeOf ctlParameter Is TextBox Then 'KEEP OLD DATA
					
					DirectCast(ctlParameter, TextBox).Text = ctlParameter.Tag.ToString
					
				ElseIf TypeOf ctlParameter Is ComboBox Then
					
					objComboBox = CType(ctlParameter, ComboBox)
					' The first item whose text equals Tag, ignoring case, is selected; without a
					' match the previous selection stays.
					For intLoop4 = 0 To objComboBox.Items.Count - 1
						If objComboBox.Items(intLoop4).ToString.ToLower = objComboBox.Tag.ToString.ToLower Then
							objComboBox.SelectedIndex = intLoop4
							Exit For
						End If
					Next intLoop4
					
				End If
				
			Else
				
				strControlTagValue = ctlParameter.Tag.ToString
				' A keep marker leaves the field untouched.
				If strControlTagValue = StringTable.GetString(2172) & mnuKeep.Text & StringTable.GetString(8360) Then
					
				ElseIf strControlTagValue = StringTable.GetString(2172) & mnuDelete.Text & StringTable.GetString(8360) Then 'SET FIELD TO EMPTY
					
					If TypeOf ctlParameter Is TextBox Then
						
						DirectCast(ctlParameter, TextBox).Text = ""
						
					ElseIf TypeOf ctlParameter Is ComboBox Then
						
						DirectCast(ctlParameter, ComboBox).SelectedIndex = -1
						
					End If
					
				Else
					
					If TypeOf ctlParameter Is TextBox Then
						
						' The keep marker inside a pattern is swapped for the placeholder from
						' string 10560, and this rewritten pattern is stored back into Tag, so
						' later calls see it.
						ctlParameter.Tag = Replace(ctlParameter.Tag.ToString, StringTable.GetString(2172) & mnuKeep.Text & StringTable.GetString(8360), StringTable.GetString(10560))
						' The placeholder is then replaced, ignoring case, by the field's current
						' text, and FileRenamer.ReplaceString expands the result for the current
						' file; that file is found in lstFiles by the name stored at _entryIndex,
						' so that name must still be a key in the list.
						ctlParameter.Text = FileRenamer.ReplaceString(AppState.MainForm.lstFiles.Items(_entryCollection(_entryIndex).ToString).Index, Replace(ctlParameter.Tag.ToString, StringTable.GetString(10560), ctlParameter.Text, Compare:=CompareMethod.Text))
						
					ElseIf TypeOf ctlParameter Is ComboBox Then
						
						objComboBox = CType(ctlParameter, ComboBox)
						' For a combo, a tag that is neither marker is treated as an item text and
						' matched the same way as in replace mode.
						For intLoop6 = 0 To objComboBox.Items.Count - 1
							If objComboBox.Items(intLoop6).ToString.ToLower = objComboBox.Tag.ToString.ToLower Then
								objComboBox.SelectedIndex = intLoop6
								Exit For
							End If
						Next intLoop6
						
					End If
					
				End If
				
			End If
			
		Next ctlParameter
		
	End Sub
	
#End Region
	
End Class
