' Event handlers for a form that edits the ID3 v1 and v2 tag fields held in _mp3Infos. Loading
' builds the entry-button array, tooltips and two dropdown menus read from settings, then calls
' CollectTargetFiles; the first activation fills the fields through PopulateControls. Context-menu
' commands send text to ApplyContextText, and mnuNamePart opens a picker for the field whose key
' OnContextMenuOpening stored in mnuContextButtons.Tag. cmdUpdate copies the fields of each
' checked tag version into _mp3Infos and writes them with updateFileInfos. intMode steers
' behaviour: nonzero reloads after an update, and 2 colours edited fields instead of running the
' timer check.
Option Strict Off
Option Explicit On

Imports App

Partial Public Class frmID3Data
	Inherits System.Windows.Forms.Form

	'VARIABLES / CONSTANTS
	'Command Button Array

	'Mp3 Info Object

#Region "Windows Form Designer generated code "
#End Region 


    ''' <summary>
    ''' Only a version whose checkbox is checked has its fields copied into _mp3Infos, and both
    ''' check states are then passed to updateFileInfos as its two flags.
    ''' </summary>
    Private Sub ApplyTagChanges(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles cmdUpdate.Click
        '----------------------------------------------------------------------
        ' This Sub Procedure handles the Click event of cmdUpdate.
        '----------------------------------------------------------------------

        'Copy Form data changes to the Object's Properties.      
        If chkID3v1.CheckState = System.Windows.Forms.CheckState.Checked Then
            With _mp3Infos
                .ID3_Album_v1 = txtAlbum_1.Text
                .ID3_Artist_v1 = txtArtist_1.Text
                .ID3_Comment_v1 = txtComment_1.Text
                .ID3_SongTitle_v1 = txtSongTitle_1.Text
                .ID3_Track_v1 = txtTrack_1.Text
                .ID3_Year_v1 = txtYear_1.Text

                ' A negative SelectedIndex means no genre is chosen, and the string "255" is
                ' stored in that case.
                If cmbGenre_1.SelectedIndex < 0 Then
                    .ID3_Genre_v1 = CStr(255)
                Else
                    ' The selected item's ItemData is stored as text, so ItemData 17 becomes "17".
                    .ID3_Genre_v1 = CStr(CType(cmbGenre_1.SelectedItem, clsListWithItemData).ItemData)
                End If
            End With
        End If

        If chkID3v2.CheckState = System.Windows.Forms.CheckState.Checked Then
            With _mp3Infos
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Album) = txtAlbum_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Artist) = txtArtist_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Comment) = txtComment_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Composer) = txtComposer_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Copyright) = txtCopyright_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Lyricist) = txtLyricist_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_OrgAlbum) = txtOrgAlbum_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_OrgArtist) = txtOrgArtist_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_SongTitle) = txtSongTitle_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Track) = txtTrack_2.Text
                .ID3v2(clsMP3Infos.ID3v2_Elements.v2_Year) = txtYear_2.Text

                ' With no v2 genre chosen, the genre text is cleared and the ID is set to
                ' GenreConstants.Unknown, so the text and the ID stay in step.
                If cmbGenre_2.SelectedIndex < 0 Then
                    .ID3_Genre_v2 = ""
                    .ID3_GenreID_v2 = clsMP3Infos.GenreConstants.Unknown
                Else
                    ' The text and the ID come from the same ItemData, so ID3_Genre_v2 holds the
                    ' number as text (for example "17"), not a genre name.
                    .ID3_Genre_v2 = CStr(CType(cmbGenre_2.SelectedItem, clsListWithItemData).ItemData)
                    .ID3_GenreID_v2 = CType(CType(cmbGenre_2.SelectedItem, clsListWithItemData).ItemData, clsMP3Infos.GenreConstants)
                End If
            End With
        End If

        'Update File Info.
        _mp3Infos.updateFileInfos(CheckStateConverter.ToBoolean(chkID3v1.CheckState, False), CheckStateConverter.ToBoolean(chkID3v2.CheckState, False))

        ' In any mode other than 0, the current file is reloaded through the refresh handler with
        ' cmdRefresh as sender, so the fields show the values just written.
        If intMode <> 0 Then
            'Update the Info on the Form
            ReloadCurrentFile(cmdRefresh, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Activated also fires when a child dialog closes and focus returns. Only the first activation
    ''' runs PopulateControls; the flag then stays set, so later activations keep the user's edits
    ''' and the genre lists.
    ''' </summary>
    Private Sub OnFormActivated(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        '----------------------------------------------------------------------
        ' Purpose   : Refresh the MP3 Info.
        '             
        ' Inputs    : None.           
        '             
        ' Outputs   : None.
        '             
        '----------------------------------------------------------------------

        'Don't Refresh after all kind of AutoChanges.
        If Not _isPopulated Then
            'Update Info on the Form.
            PopulateControls()
        End If

        'Populate only once.
        _isPopulated = True

    End Sub


    ''' <summary>
    ''' _formClosed is set before anything else, so code that checks it knows the form is going
    ''' away.
    ''' </summary>
    Private Sub OnFormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Useful when ToolBar is clicked and form is phocused again.

        _formClosed = True
        ' The timer reads _mp3Infos, so it stops before the object goes.
        Timer1.Stop()
        _mp3Infos = Nothing
    End Sub


    ''' <summary>
    ''' KeyData includes modifier keys, so only a plain F1 opens help; Shift+F1 or Ctrl+F1 does not
    ''' match.
    ''' </summary>
    Private Sub OnHelpKeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        '----------------------------------------------------------------------
        ' Purpose   : Handles KeyUP Event
        '             
        ' Inputs    : KeyCode, Shift.               
        '             
        ' Outputs   : None.
        '             
        '----------------------------------------------------------------------
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then _
            ControlHelper.ShowHelp(Me, _helpFileName)
    End Sub

    ''' <summary>
    ''' The order matters: the button array and the translated texts come first, then the menus are
    ''' filled from settings, and CollectTargetFiles runs last.
    ''' </summary>
    Private Sub OnFormLoad(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '----------------------------------------------------------------------
        ' Purpose   : Initialize the Form.
        '             
        ' Inputs    : None.             
        '             
        ' Outputs   : None.
        '             
        '----------------------------------------------------------------------

        'Get ButtonArray: the buttons cmdSelectEntry_0 to _17, index = name suffix.
        _selectEntryButtons = New System.Windows.Forms.Button() {cmdSelectEntry_0, cmdSelectEntry_1, cmdSelectEntry_2, cmdSelectEntry_3, cmdSelectEntry_4, cmdSelectEntry_5, cmdSelectEntry_6, cmdSelectEntry_7, cmdSelectEntry_8, cmdSelectEntry_9, cmdSelectEntry_10, cmdSelectEntry_11, cmdSelectEntry_12, cmdSelectEntry_13, cmdSelectEntry_14, cmdSelectEntry_15, cmdSelectEntry_16, cmdSelectEntry_17}

        Dim i As Integer
        Dim strSetting As String
        Dim mnuItem1, mnuItem2 As System.Windows.Forms.ToolStripMenuItem

        DialogHelper.TranslateForm(Me, "", New Object() {mnuContextButtons})

        'Tooltips     
        ToolTipHelper.SetToolTips(ToolTip1, New System.Windows.Forms.Control() {cmdApply, cmdCancel, cmdHelp})
        ' Both copy buttons get tooltips built from the same four strings, with the last two
        ' swapped for the second button.
        ToolTip1.SetToolTip(cmdCopyData_1, DialogHelper.GetText(StringTable.GetString(11042), StringTable.GetString(11057), StringTable.GetString(11086), StringTable.GetString(11097)))
        ToolTip1.SetToolTip(cmdCopyData_2, DialogHelper.GetText(StringTable.GetString(11042), StringTable.GetString(11057), StringTable.GetString(11097), StringTable.GetString(11086)))

        'Copy Capitalisation-Menu without keyboard-shortcuts.
        mnuCapitalization.Text = Replace(AppState.MainForm.mnuRename04.Text, StringTable.GetString(11008), "")


        'Position Form.
        ToolTipHelper.PositionForm(Me, -1, -1)


        'ID3Data menu
        chkID3v1.BackColor = BackColor
        chkID3v2.BackColor = BackColor

        ' Every index from 1 to 1000 is read for two setting lists, with no early stop; an empty
        ' value means no entry, so gaps in the numbering are skipped.
        For i = 1 To 1000
            strSetting = DialogHelper.GetText(StringTable.GetString(6627), StringTable.GetString(6769) & i.ToString())
            If strSetting <> "" Then
                mnuItem1 = New System.Windows.Forms.ToolStripMenuItem()
                ' Each entry is split at the first separator string: the part after it becomes the
                ' caption and the part before it becomes the Tag. With separator ";", "X;Y" gives
                ' Tag "X" and Text "Y", so an entry must contain the separator.
                mnuItem1.Text = Mid(strSetting, InStr(strSetting, StringTable.GetString(6570)) + 1)
                mnuItem1.Tag = Strings.Left(strSetting, InStr(strSetting, StringTable.GetString(6570)) - 1)
                mnuID3Data.DropDownItems.Add(mnuItem1)
            End If
            ' The second list fills the capitalisation menu in the same way, from a different key
            ' prefix.
            strSetting = DialogHelper.GetText(StringTable.GetString(6627), StringTable.GetString(11108) & i.ToString())
            If strSetting <> "" Then
                mnuItem2 = New System.Windows.Forms.ToolStripMenuItem()
                mnuItem2.Text = Mid(strSetting, InStr(strSetting, StringTable.GetString(6570)) + 1)
                mnuItem2.Tag = Strings.Left(strSetting, InStr(strSetting, StringTable.GetString(6570)) - 1)
                mnuCapitalization.DropDownItems.Add(mnuItem2)
            End If
        Next i

        ' Runs after the menus are built.
        CollectTargetFiles()

    End Sub

	''' <summary>
	''' The clicked item's Tag is wrapped between fixed strings and appears twice in the text passed
	''' to ApplyContextText.
	''' </summary>
	Public Sub mnuCapitalizationItem_Click(ByVal eventSender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuCapitalization.DropDownItemClicked
		'Handles Menu Item Click Event
        Dim strTag As String = e.ClickedItem.Tag.ToString()

        ApplyContextText(StringTable.GetString(2172) & strTag & StringTable.GetString(11145) & strTag & StringTable.GetString(8360))
    End Sub

    Private Sub OnContextMenuOpening(ByVal eventSender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles mnuContextButtons.Opening
        'Store the Name of sourceControl in Tag of Menu.
        Try
            ' The source button's field key is kept in Tag so mnuNamePart_Click can pick the field to
            ' fill. If reading it throws, the exception is ignored and Tag keeps the key from the
            ' previous opening.
            mnuContextButtons.Tag = TargetKey(CType(eventSender, System.Windows.Forms.ContextMenuStrip).SourceControl)
        Catch ex2 As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' The item's own caption is wrapped in the same two strings (2172 and 8360) that the
    ''' capitalisation and keep commands use.
    ''' </summary>
    Public Sub mnuDelete_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click
        ApplyContextText(StringTable.GetString(2172) & mnuDelete.Text & StringTable.GetString(8360))
    End Sub

	''' <summary>
	''' ID3Data items pass their stored Tag text unchanged, which is the part before the separator
	''' in the settings entry.
	''' </summary>
	Public Sub mnuID3DataItem_Click(ByVal eventSender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuID3Data.DropDownItemClicked
		ApplyContextText(e.ClickedItem.Tag.ToString())
	End Sub
	
	''' <summary>
	''' Built the same way as the delete command, from this item's caption.
	''' </summary>
	Public Sub mnuKeep_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnuKeep.Click
		ApplyContextText(StringTable.GetString(2172) & mnuKeep.Text & StringTable.GetString(8360))
    End Sub

    ''' <summary>
    ''' Setting _isPopulated before the dialog opens means that when focus comes back,
    ''' OnFormActivated will not repopulate, even if the first activation has not yet filled the
    ''' form.
    ''' </summary>
    Public Sub mnuNamePart_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles mnuNamePart.Click
        'Lazy Call to Form.
        _isPopulated = True

        Dim Create_Control As New frmSelNamePart
        Create_Control.colFiles = _entryCollection

        ' The key was stored by OnContextMenuOpening. A key that matches no case leaves
        ' TargetControl unset, and the dialog still opens.
        Select Case mnuContextButtons.Tag.ToString()
            Case StringTable.GetString(9856)
                Create_Control.TargetControl = txtTrack_1
            Case StringTable.GetString(9823)
                Create_Control.TargetControl = txtArtist_1
            Case StringTable.GetString(9790)
                Create_Control.TargetControl = txtSongTitle_1
            Case StringTable.GetString(9757)
                Create_Control.TargetControl = txtAlbum_1
            Case StringTable.GetString(9724)
                Create_Control.TargetControl = txtYear_1
            Case StringTable.GetString(9691)
                Create_Control.TargetControl = txtComment_1

                ' Version 2
            Case StringTable.GetString(8998)
                Create_Control.TargetControl = txtTrack_2
            Case StringTable.GetString(8965)
                Create_Control.TargetControl = txtArtist_2
            Case StringTable.GetString(8932)
                Create_Control.TargetControl = txtSongTitle_2
            Case StringTable.GetString(8897)
                Create_Control.TargetControl = txtAlbum_2
            Case StringTable.GetString(8862)
                Create_Control.TargetControl = txtYear_2
            Case StringTable.GetString(8827)
                Create_Control.TargetControl = txtComment_2
            Case StringTable.GetString(8792)
                Create_Control.TargetControl = txtComposer_2
            Case StringTable.GetString(8757)
                Create_Control.TargetControl = txtLyricist_2
            Case StringTable.GetString(8722)
                Create_Control.TargetControl = txtOrgArtist_2
            Case StringTable.GetString(8687)
                Create_Control.TargetControl = txtOrgAlbum_2
            Case StringTable.GetString(8462)
                Create_Control.TargetControl = txtCopyright_2
        End Select


        'Show the Form.
        Create_Control.ShowDialog()

        'Free Resources.
        Create_Control.Dispose()
    End Sub

    ''' <summary>
    ''' In mode 2, changes are tracked field by field through ColorFieldOnChange, so the periodic
    ''' HasPendingChanges(False) check runs only in the other modes.
    ''' </summary>
    Private Sub CheckPendingChangesOnTick(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If intMode <> 2 Then _
            HasPendingChanges(False)
    End Sub


    ''' <summary>
    ''' Selecting the whole text on entry lets typing replace the old value instead of inserting
    ''' into it.
    ''' </summary>
    Private Sub SelectAllOnEnter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtCopyright_2.Enter, txtOrgAlbum_2.Enter, _
                                                                                                        txtOrgArtist_2.Enter, txtLyricist_2.Enter, txtComposer_2.Enter, txtTrack_2.Enter, txtArtist_2.Enter, _
                                                                                                        txtSongTitle_2.Enter, txtAlbum_2.Enter, txtComment_2.Enter, txtYear_2.Enter, txtYear_1.Enter, _
                                                                                                        txtComment_1.Enter, txtAlbum_1.Enter, txtSongTitle_1.Enter, txtArtist_1.Enter, txtTrack_1.Enter

        Dim objFocusedControl As System.Windows.Forms.TextBox = CType(eventSender, System.Windows.Forms.TextBox)

        'Select all text in the Control/Textbox that has focus.
        With objFocusedControl
            .SelectionStart = 0
            .SelectionLength = .Text.Length
        End With
    End Sub

    ''' <summary>
    ''' Fires for every v1 and v2 text box and both genre combos, but colours the sender only while
    ''' intMode is 2.
    ''' </summary>
    Private Sub ColorFieldOnChange(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles txtCopyright_2.TextChanged, txtOrgAlbum_2.TextChanged, _
                                                                                               txtOrgArtist_2.TextChanged, txtLyricist_2.TextChanged, txtComposer_2.TextChanged, txtTrack_2.TextChanged, txtArtist_2.TextChanged, txtSongTitle_2.TextChanged, _
                                                                                               txtAlbum_2.TextChanged, txtComment_2.TextChanged, txtYear_2.TextChanged, cmbGenre_2.SelectedIndexChanged, cmbGenre_1.SelectedIndexChanged, _
                                                                                               txtYear_1.TextChanged, txtComment_1.TextChanged, txtAlbum_1.TextChanged, txtSongTitle_1.TextChanged, txtArtist_1.TextChanged, txtTrack_1.TextChanged
        If intMode = 2 Then
            Dim objChangedControl As System.Windows.Forms.Control = CType(eventSender, System.Windows.Forms.Control)
            SetControlStateColor(objChangedControl)
        End If

    End Sub

    ''' <summary>
    ''' Only digits and Backspace are accepted in the track boxes. Keys.D0 to D9 are 48 to 57, the
    ''' same as the codes of "0" to "9", and Keys.Back is 8, the Backspace character.
    ''' </summary>
    Private Sub FilterNumericKeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTrack_2.KeyPress, txtTrack_1.KeyPress
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        Select Case KeyAscii
            Case System.Windows.Forms.Keys.D0 To System.Windows.Forms.Keys.D9, System.Windows.Forms.Keys.Back
            Case Else
                ' Any other key, such as "a" (97), is set to 0 here.
                KeyAscii = 0
        End Select

        ' A rejected key becomes Chr(0) and is marked Handled, so nothing reaches the text box.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

End Class
