' Drives a dialog that exports details of the files in the main window's list, in one of three
' modes selected by the form's Tag: a file list copied to the clipboard, or an audio-tag or EXIF
' table written to a delimited file. On first activation, frmFileList_Activated fills lstElements
' with the fields that can be chosen, restores the saved order and checks, and snapshots the
' target files from the main list into colApply. cmdOK_Click saves the settings and then calls
' CopyFileInfosToClipboard or ExportFileInfos, and both read colApply. The bIsInit flag, set in
' Load, makes sure that rebuilding runs only when needed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports App
Public Class frmFileList

	''' <summary>
	''' Help topic shown by the Help button and by F1; set in frmFileList_Activated according to the
	''' Tag mode.
	''' </summary>
	Dim strHelpTopic As String
	''' <summary>
	''' When True, the next Activated event rebuilds the dialog; set by Load and by ExportFileInfos
	''' after it has cleared the field list, cleared once initialization finishes.
	''' </summary>
	Dim bIsInit As Boolean
	''' <summary>
	''' Detached copies of the main list rows the export applies to; SubItems 1 to 5 hold directory,
	''' file name, size, and the main list's columns 4 and 5, and Text holds the item Name used as
	''' the full path.
	''' </summary>
	Dim colApply As List(Of ListViewItem)
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the whole clipboard text in one string, either RTF or plain, from colApply and the
    ''' output options, then closes the dialog and reports that the copy is done.
    ''' </summary>
    Private Sub CopyFileInfosToClipboard()
        Dim vOutput As String
        Dim vCurrDir As String = ""
        Dim bFormatted As Boolean
        Dim iFile As Integer
        Dim i, iMax As Integer

        My.Computer.Clipboard.Clear()

        'Retrieve options 
        bFormatted = optFormatFormattedText.Checked

        'Make header
        If bFormatted Then
            ' Header holds the product name and the current time formatted with strFILEDATEFORMAT;
            ' the RTF variant wraps them in the format's opening constants.
            vOutput = FileListConstants.strHtml_Start & My.Application.Info.ProductName & FileListConstants.strHtml_Start_2 & Format(Now, FileListConstants.strFILEDATEFORMAT) & FileListConstants.strHtml_End
        Else
            vOutput = My.Application.Info.ProductName & FileListConstants.strNEWLINE_HEADER & Format(Now, FileListConstants.strFILEDATEFORMAT) & FileListConstants.strNEWLINE
        End If

        'Sort array if path written once
        If optOutputPathOnce.Checked Then
            ' The directory header is written only when SubItems(1) differs from the previous
            ' item. Sorting by the folder (stable, so the list order stays within a folder) keeps
            ' each directory's files together so its header appears once.
            colApply = colApply.OrderBy(Function(o) o.SubItems(1).Text, StringComparer.Ordinal).ToList()
        End If

        'Add data lines
        With colApply
            ' Iterates over colApply by index so each row's SubItems can be read directly.
            i = 0
            iMax = colApply.Count - 1
            For iFile = i To iMax

                'Write out file information according to what user wanted
                If optOutputFileName.Checked Then
                    ' Names and paths are escaped for RTF in formatted output (see RtfText).
                    vOutput = vOutput & FileListConstants.strHtml_Tab & RtfText(.Item(iFile).SubItems(2).Text, bFormatted)
                ElseIf optOutputFullPath.Checked Then
                    vOutput = vOutput & FileListConstants.strHtml_Tab & RtfText(.Item(iFile).Text, bFormatted)
                ElseIf optOutputPathOnce.Checked Then
                    ' vCurrDir starts empty, so the first file always gets a header unless its
                    ' directory text is empty.
                    If Not vCurrDir = .Item(iFile).SubItems(1).Text Then
                        vOutput = vOutput & FileListConstants.strHtml_Path & RtfText(ControlHelper.OptimizePath(.Item(iFile).SubItems(1).Text), bFormatted)
                        vCurrDir = .Item(iFile).SubItems(1).Text
                    End If
                    vOutput = vOutput & FileListConstants.strHtml_Path_2 & RtfText(.Item(iFile).SubItems(2).Text, bFormatted)
                End If

                'Check if file details are wanted
                If chkOutputCDate.CheckState = System.Windows.Forms.CheckState.Checked Or chkOutputMDate.CheckState = System.Windows.Forms.CheckState.Checked Or chkOutputSize.CheckState = System.Windows.Forms.CheckState.Checked Then
                    'Add file details to export
                    vOutput = vOutput & FileListConstants.strHtml_Sub
                    If chkOutputSize.CheckState = System.Windows.Forms.CheckState.Checked Then
                        ' The label comes from the main list's column header (column 7 here, 4 and
                        ' 5 below), which matches the main list columns copied into SubItems 3, 4
                        ' and 5 in frmFileList_Activated.
                        vOutput &= AppState.MainForm.lstFiles.Columns.Item(7).Text & FileListConstants.strHtml_Sub_2 & .Item(iFile).SubItems(3).Text & FileListConstants.strHtml_Sub_Size
                    End If
                    If chkOutputCDate.CheckState = System.Windows.Forms.CheckState.Checked Then
                        vOutput &= AppState.MainForm.lstFiles.Columns.Item(4).Text & FileListConstants.strHtml_Sub_2 & .Item(iFile).SubItems(4).Text & FileListConstants.strHtml_Sub_3
                    End If
                    If chkOutputMDate.CheckState = System.Windows.Forms.CheckState.Checked Then
                        vOutput &= AppState.MainForm.lstFiles.Columns.Item(5).Text & FileListConstants.strHtml_Sub_2 & .Item(iFile).SubItems(5).Text & FileListConstants.strHtml_Sub_3
                    End If
                    ' Cuts the last two characters from the text built so far before appending the
                    ' closing detail marker, so the suffix constants appended above must stay in
                    ' step with that count.
                    vOutput = Microsoft.VisualBasic.Left(vOutput, vOutput.Length - 2) & FileListConstants.strHtml_Sub_4
                End If

            Next iFile
        End With

        'Close export
        If optFormatFormattedText.Checked Then
            ' Only the RTF branch appends the closing group and marks the clipboard data as RTF.
            vOutput = vOutput & FileListConstants.strHtml_Close
            My.Computer.Clipboard.SetText(vOutput, System.Windows.Forms.TextDataFormat.Rtf)
        Else
            ' In plain text the tab marker used before names and full paths becomes a newline,
            ' which puts each entry on its own line.
            vOutput = vOutput.Replace(FileListConstants.strHtml_Tab, FileListConstants.strNEWLINE)
            My.Computer.Clipboard.SetText(vOutput)
        End If

        ' The dialog closes before the message box; the message text includes the apply-to choice
        ' shown on the main toolbar.
        Me.Close()
        MsgBox(DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.MsgBoxCopy2Clipboard_Text, AppState.MainForm.tlsMain_lstApplyTo.Text), MsgBoxStyle.Information, DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.MsgBoxCopy2Clipboard_Title))

    End Sub
    ''' <summary>
    ''' A name or path for the formatted (RTF) output: "\", "{" and "}" escaped, characters past
    ''' ASCII as \uN?. Plain-text output takes the text as it is.
    ''' </summary>
    Private Function RtfText(ByVal strText As String, ByVal bFormatted As Boolean) As String
        ' Plain output is returned unchanged, so no escaping is applied to the plain-text
        ' clipboard.
        If Not bFormatted Then Return strText
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In strText
            If c = "\"c OrElse c = "{"c OrElse c = "}"c Then
                sb.Append("\"c).Append(c)
            ElseIf AscW(c) > 127 Then
                sb.Append("\u").Append(CShort(AscW(c) - If(AscW(c) > 32767, 65536, 0))).Append("?"c)
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

	Private Sub cmdDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.Click
		' Requires a selected item; lstElements_Click disables this button on the last row, so
		' Index + 1 stays within range. The call after it updates the Up/Down buttons for the new
		' position.
		ListViewHelper.MoveItem(lstElements, lstElements.SelectedItems.Item(0), lstElements.SelectedItems.Item(0).Index + 1)
		lstElements_Click(lstElements, New System.EventArgs())
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.showHelp(Me, strHelpTopic)
	End Sub
	
    ''' <summary>
    ''' Saves the dialog state and field choices, shows a wait cursor on the main window, and sends
    ''' the work to the handler for the current Tag mode.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        Dim oCollection As System.Windows.Forms.ListView.ListViewItemCollection
        Dim vOptions, vAudioInfos As String
        Dim i As Integer

        'Save Settings
        ControlHelper.SaveDialogState(Me, Me.Tag.ToString, 1)

        'Save columns order and widths
        oCollection = lstElements.Items
        ' Field order and checks are stored only for the two table modes; both use the same
        ' MP3INFO_* key names, kept apart by the Tag section.
        If Me.Tag.ToString = FileListConstants.strSECTION_MP3INFO Or Me.Tag.ToString = FileListConstants.strSECTION_EXIFINFO Then    'If user set MP3/Exif columns
            vOptions = ""
            vAudioInfos = ""
            With oCollection
                For i = 0 To .Count - 1
                    ' Order is stored as item Names joined by strKEY_SEPARATOR; the check states
                    ' go in a separate string with one character per item, in the same order,
                    ' which frmFileList_Activated reads back by position.
                    vOptions = vOptions & .Item(i).Name & FileListConstants.strKEY_SEPARATOR
                    vAudioInfos = vAudioInfos & CheckStateConverter.ToCheckState(.Item(i).Checked)
                Next i
                ' Drops the separator left after the last name; an empty list leaves an empty
                ' string.
                If vOptions.Length > 0 Then vOptions = Microsoft.VisualBasic.Left(vOptions, vOptions.Length - 1)
                IniFile.SaveValue(Me.Tag.ToString, FileListConstants.MP3INFO_KEY_OPTORDER, vOptions, AppState.SettingsFile)
                IniFile.SaveValue(Me.Tag.ToString, FileListConstants.MP3INFO_KEY_OPTINFO, vAudioInfos, AppState.SettingsFile)
            End With
        End If
        oCollection = Nothing

        'Refresh 
        Me.Visible = False
        AppState.MainForm.Cursor = System.Windows.Forms.Cursors.WaitCursor
        AppState.MainForm.Refresh()

        'Treating output and closing dialog according to what user asked
        Select Case Me.Tag.ToString

            'Treat list of files details
            Case FileListConstants.strSECTION_FILELIST
                CopyFileInfosToClipboard()

            'Otherwise user selected File properties or EXIF section
            Case FileListConstants.strSECTION_MP3INFO, FileListConstants.strSECTION_EXIFINFO
                ExportFileInfos()

        End Select

        ' Restored even when the chosen handler has already closed the dialog.
        AppState.MainForm.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes one column per checked field and one row per file in colApply to a delimited file,
    ''' reading audio-tag or EXIF properties by name for each file.
    ''' </summary>
    Private Sub ExportFileInfos()
        Dim iFile, j As Integer
        Dim m As clsMP3Infos
        Dim vFilePath, vValue As String
        Dim vExportData(,) As String
        Dim vFields() As String
        Dim res As Boolean
        Dim oExif As clsEXIF
        Dim oCollection As System.Windows.Forms.ListView.ListViewItemCollection = lstElements.Items

        'Removing unchecked elements
        For iFile = oCollection.Count - 1 To 0 Step -1
            ' Walks backward so that RemoveAt does not shift the indexes still to be visited; this
            ' edits lstElements itself, which is why the list is rebuilt before the user can
            ' continue.
            If Not oCollection.Item(iFile).Checked Then oCollection.RemoveAt(iFile)
        Next iFile

        If oCollection.Count = 0 Then
            MsgBox(DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.MsgBoxExportNoElement_Text, FileListConstants.MsgBoxExport2File_Param), MsgBoxStyle.Exclamation, DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.strMsgBoxExport2FileNoFilename_Title))
            ' With no fields left, the flag plus the direct Activated call reload the field list
            ' and saved checks so the dialog is usable again.
            bIsInit = True
            frmFileList_Activated(Me, New System.EventArgs())
        Else

            'Retrieving element names
            ReDim vFields(oCollection.Count - 1)
            For iFile = 0 To oCollection.Count - 1
                vFields(iFile) = oCollection.Item(iFile).Name
            Next iFile

            'Get export file name
            vFilePath = IniFile.fstrGetProfileString(Me.Tag.ToString, FileListConstants.EXPORTTABLE_KEY_FILENAME, AppState.SettingsFile)
            ' Falls back to the default table name and extension when no earlier export path is
            ' stored.
            If vFilePath = "" Then vFilePath = FileListConstants.strEXPORT_FILENAME_TABLES & FileListConstants.strEXPORT_EXTENSION_TABLE

            'Asking file name
            With AppState.MainForm.dlgSave
                .Filter = FileListConstants.strDIALOGEXPORTFILTER
                .FileName = vFilePath
                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    vFilePath = .FileName
                Else
                    vFilePath = ""
                End If
            End With
            If vFilePath = "" Then 'Cancelling if user pressed Cancel
                MsgBox(DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.strMsgBoxExport2FileNoFilename_Text, FileListConstants.MsgBoxExport2File_Param), MsgBoxStyle.Exclamation, DialogHelper.GetText(FileListConstants.strLANGSECTION_MSGBOX, FileListConstants.strMsgBoxExport2FileNoFilename_Title))
                ' Cancelling the save dialog also needs a rebuild, because the unchecked fields
                ' were already removed from the list.
                bIsInit = True
                frmFileList_Activated(Me, New System.EventArgs())
            Else

                'Refreshing UI
                AppState.MainForm.Refresh()
                Me.Refresh()

                'Exporting data
                ReDim vExportData(oCollection.Count - 1, colApply.Count - 1)
                For iFile = 0 To colApply.Count - 1

                    'Updating status bar
                    AppState.MainForm.stbMain.Items(FileListConstants.MAINFORM_STATUSBAR_S4).Text = ControlHelper.FormatText(AppState.ColumnTitles(6), (iFile + 1).ToString, CStr(colApply.Count))
                    AppState.MainForm.Refresh()
                    ' DoEvents lets the status bar text and the window repaint during a long run.
                    System.Windows.Forms.Application.DoEvents()

                    'Grabing MP3 details information
                    If Me.Tag.ToString = FileListConstants.strSECTION_MP3INFO Then
                        m = New clsMP3Infos()
                        m.FilePath = colApply.Item(iFile).Text
                        ' If reading the tags fails, every property field for that file stays
                        ' empty, while the directory, name and path fields are still filled.
                        res = m.getFileInfos()
                        For j = 0 To oCollection.Count - 1
                            vValue = ""
                            Select Case oCollection.Item(j).Name
                                Case FileListConstants.strSORTKEY_FILEDIRECTORY
                                    vValue = colApply.Item(iFile).SubItems(1).Text
                                Case FileListConstants.strSORTKEY_FILEFILENAME
                                    vValue = colApply.Item(iFile).SubItems(2).Text
                                Case FileListConstants.strSORTKEY_FILEFULLPATH
                                    vValue = colApply.Item(iFile).Text
                                Case Else
                                    Try
                                        ' The property name is the item Name without its first and
                                        ' last characters; e.g. a 7-character Name calls the
                                        ' 5-character property that starts at position 2. Any
                                        ' failure leaves the value empty.
                                        If res Then vValue = CallByName(m, Mid(oCollection.Item(j).Name, 2, oCollection.Item(j).Name.Length - 2), CallType.Get).ToString
                                    Catch ex As System.Exception
                                    End Try
                            End Select
                            vExportData(j, iFile) = vValue
                        Next j
                        m.Dispose()
                        m = Nothing

                    'Otherwise treating EXIF details grabbing
                    ElseIf Me.Tag.ToString = FileListConstants.strSECTION_EXIFINFO Then

                        'Loading EXIF information
                        oExif = New clsEXIF(colApply.Item(iFile).Text)
                        ' When the EXIF data does not load, every field for this file, path fields
                        ' included, keeps the array's default value.
                        If oExif.isLoaded Then

                            'Retrieving values
                            For j = 0 To oCollection.Count - 1
                                vValue = ""
                                Select Case oCollection.Item(j).Name
                                    Case FileListConstants.strSORTKEY_FILEDIRECTORY
                                        vValue = colApply.Item(iFile).SubItems(1).Text
                                    Case FileListConstants.strSORTKEY_FILEFILENAME
                                        vValue = colApply.Item(iFile).SubItems(2).Text
                                    Case FileListConstants.strSORTKEY_FILEFULLPATH
                                        vValue = colApply.Item(iFile).Text
                                    Case Else
                                        Try
                                            vValue = CallByName(oExif, Mid(oCollection.Item(j).Name, 2, oCollection.Item(j).Name.Length - 2), CallType.Get).ToString
                                        Catch ex As System.Exception
                                        End Try
                                End Select
                                vExportData(j, iFile) = vValue
                            Next j

                        End If
                        ' Each reader object is disposed per file before the next one is created.
                        oExif.Dispose()
                        oExif = Nothing

                    End If

                Next iFile

                'Exporting information
                vValue = cmbSeparator.Text
                ' The combo shows a resource label for tabs, which is turned into a real tab
                ' character before writing.
                If vValue = My.Resources.strSEPARATOR_TABS Then vValue = vbTab
                StructureFile.exportArray2CSVFile(vFilePath, vExportData, vFields, vValue)
                oCollection = Nothing

                'Saving settings
                IniFile.SaveValue(Me.Tag.ToString, FileListConstants.EXPORTTABLE_KEY_FILENAME, vFilePath, AppState.SettingsFile)

                'Updating UI
                AppState.MainForm.refreshPreview()
                Me.Close()

            End If
        End If

    End Sub


    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
		ListViewHelper.MoveItem(lstElements, lstElements.SelectedItems.Item(0), lstElements.SelectedItems.Item(0).Index - 1)
		lstElements_Click(lstElements, New System.EventArgs())
	End Sub
	
    ''' <summary>
    ''' Runs on every activation but rebuilds only while bIsInit is set: it translates and positions
    ''' the form, loads the field list for the Tag mode, restores saved order and checks, and
    ''' snapshots the target files.
    ''' </summary>
    Private Sub frmFileList_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim vData As String
        Dim vIndex As Integer
        Dim vArrSettings() As String
        Dim vFldKey As String
        Dim oItem As System.Windows.Forms.ListViewItem
        Dim oCollection As System.Windows.Forms.ListView.ListViewItemCollection

        Me.Visible = True
        If bIsInit Then

            'Display right title
            DialogHelper.TranslateForm(Me, Me.Tag.ToString)

            'Then, center form on main window
            ToolTipHelper.PositionForm(Me, -1, -1)

            'Adding tooltips to button
            ToolTipHelper.SetToolTips(Me.ToolTip1, New Control() {cmdCancel, cmdOK})

            'Initializing fields
            Visible = True
            oCollection = lstElements.Items
            oCollection.Clear()
            vIndex = 1
            ' Reads numbered field entries starting at 1 and stops at the first missing one. Each
            ' value is split at its first strKEY_SEPARATOR into the item Name (before) and the
            ' display text (after).
            Do
                vFldKey = My.Resources.KEYNAME_FIELD_ & vIndex.ToString
                vData = DialogHelper.GetText(My.Resources.KEYNAME_FIELD, vFldKey)
                If vData <> "" Then
                    oItem = oCollection.Add(Microsoft.VisualBasic.Left(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) - 1), Microsoft.VisualBasic.Mid(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) + 1), "")
                End If
                vIndex = vIndex + 1
            Loop While Not vData = ""

            'Set user preferences
            Select Case Me.Tag.ToString
                Case FileListConstants.strSECTION_FILELIST

                    'Setting help file
                    strHelpTopic = AppState.HelpPrefix & FileListConstants.strHELP_EXPORTFILEINFOS

                    'Initializing UI
                    ControlHelper.enableControlsInFrame(True, fraFileList)

                Case FileListConstants.strSECTION_MP3INFO

                    'Setting help file
                    strHelpTopic = AppState.HelpPrefix & FileListConstants.strHELP_MP3INFOS

                    'Initializing UI
                    ControlHelper.enableControlsInFrame(True, fraFileInfos)
                    ' Table modes scan a fixed range of 1 to 200 numbered keys, so gaps in the
                    ' numbering are allowed and entries above 200 are ignored.
                    For vIndex = 1 To 200
                        vFldKey = FileListConstants.MP3INFO_KEY & vIndex.ToString
                        vData = DialogHelper.GetText(My.Resources.KEYNAME_FIELD, vFldKey)
                        If vData <> "" Then
                            oItem = oCollection.Add(Microsoft.VisualBasic.Left(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) - 1), Microsoft.VisualBasic.Mid(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) + 1), "")
                        End If
                    Next vIndex

                    'Setting Exif help file
                Case FileListConstants.strSECTION_EXIFINFO

                    'Setting help file
                    strHelpTopic = AppState.HelpPrefix & FileListConstants.strHELP_EXIFINFOS

                    'Initializing UI
                    ControlHelper.enableControlsInFrame(True, fraFileInfos)
                    For vIndex = 1 To 200
                        vFldKey = FileListConstants.EXIFINFO_KEY & vIndex.ToString
                        vData = DialogHelper.GetText(My.Resources.KEYNAME_FIELD, vFldKey)
                        If vData <> "" Then
                            oItem = oCollection.Add(Microsoft.VisualBasic.Left(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) - 1), Microsoft.VisualBasic.Mid(vData, InStr(vData, FileListConstants.strKEY_SEPARATOR) + 1), "")
                        End If
                    Next vIndex
            End Select

            'Retrieve user initialization settings
            ControlHelper.LoadDialogState(Me, Me.Tag.ToString, 1)

            'Retrieving MP3/Exif columns order if needed
            If Me.Tag.ToString = FileListConstants.strSECTION_MP3INFO Or Me.Tag.ToString = FileListConstants.strSECTION_EXIFINFO Then
                vData = IniFile.fstrGetProfileString(Me.Tag.ToString, FileListConstants.MP3INFO_KEY_OPTORDER, AppState.SettingsFile)
                ' Moves each saved Name to its saved position in turn; Names that are no longer in
                ' the list make the lookup or move throw, and those are skipped.
                vArrSettings = Microsoft.VisualBasic.Split(vData, FileListConstants.strKEY_SEPARATOR)
                For vIndex = 0 To UBound(vArrSettings)
                    Try : ListViewHelper.MoveItem(lstElements, lstElements.Items.Item(vArrSettings(vIndex)), vIndex)
                    Catch ex As System.Exception : End Try
                Next vIndex
                vData = IniFile.fstrGetProfileString(Me.Tag.ToString, FileListConstants.MP3INFO_KEY_OPTINFO, AppState.SettingsFile)
                For vIndex = 1 To vData.Length
                    ' One digit per position sets the check state; extra characters beyond the
                    ' item count are ignored, and items past the string's end keep their default.
                    If vIndex <= oCollection.Count Then oCollection.Item(vIndex - 1).Checked = CheckStateConverter.ToBoolean(CInt(Microsoft.VisualBasic.Mid(vData, vIndex, 1)), False)
                Next vIndex
            End If

            'Preselecting first item and display right elements
            If oCollection.Count > 0 Then lstElements.Items.Item(0).Selected = True
            ' Passing the list as sender refreshes the Up/Down button state for the preselected
            ' first item.
            lstElements_Click(lstElements, New System.EventArgs())
            oCollection = Nothing
            colApply = New List(Of ListViewItem)
            For vIndex = 0 To AppState.MainForm.lstFiles.Items.Count - 1
                ' Apply-to index 0 takes every file, 1 only the selected rows, and 2 only the
                ' unselected rows of the main list.
                If AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0 Or (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And AppState.MainForm.lstFiles.Items(vIndex).Selected) Or (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not AppState.MainForm.lstFiles.Items(vIndex).Selected) Then
                    oItem = New ListViewItem
                    oItem.Name = AppState.MainForm.lstFiles.Items(vIndex).Name
                    ' Text is set from the item Name, and both outputs use it as the file's full
                    ' path.
                    oItem.Text = AppState.MainForm.lstFiles.Items(vIndex).Name
                    oItem.SubItems.Add(AppState.MainForm.lstFiles.Items(vIndex).SubItems(1).Text)
                    oItem.SubItems.Add(AppState.MainForm.lstFiles.Items(vIndex).SubItems(2).Text)
                    ' The order here defines colApply's layout: main columns 1 and 2, then 7, 4
                    ' and 5 become SubItems 1 to 5, as CopyFileInfosToClipboard expects.
                    oItem.SubItems.Add(AppState.MainForm.lstFiles.Items(vIndex).SubItems(7).Text)
                    oItem.SubItems.Add(AppState.MainForm.lstFiles.Items(vIndex).SubItems(4).Text)
                    oItem.SubItems.Add(AppState.MainForm.lstFiles.Items(vIndex).SubItems(5).Text)
                    colApply.Add(oItem)
                End If
            Next vIndex
            ' Later activations, such as returning from the save dialog, leave the user's edits
            ' alone.
            bIsInit = False

        End If

    End Sub


    ''
    ' Capture F1 key
    '
    ' @param eventSender
    ' @param eventArgs
    '/
    Private Sub frmFileList_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' Matches only a bare F1, since KeyData includes modifier keys.
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then ControlHelper.showHelp(Me, strHelpTopic)
    End Sub
	
    Private Sub frmFileList_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Makes the first Activated event perform the full initialization.
        bIsInit = True
        ControlHelper.FillComboBox(cmbSeparator, FileListConstants.strSEPARATOR_LISTARRAY, 1)
    End Sub

    ''' <summary>
    ''' Enables Up and Down unless the selected item is already first or last, and scrolls it into
    ''' view; it returns early when nothing is selected.
    ''' </summary>
    Private Sub lstElements_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstElements.Click
        If lstElements.Items.Count = 0 Then Exit Sub
        If lstElements.SelectedItems.Count = 0 Then Exit Sub
        If lstElements.SelectedItems.Item(0).Index = 0 Then : cmdUp.Enabled = False : Else : cmdUp.Enabled = True : End If
        If lstElements.SelectedItems.Item(0).Index = lstElements.Items.Count - 1 Then : cmdDown.Enabled = False : Else : cmdDown.Enabled = True : End If
        lstElements.SelectedItems.Item(0).EnsureVisible()
    End Sub
    Private Sub lstElements_CheckBoxClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ItemCheckEventArgs) Handles lstElements.ItemCheck
        ' Toggling a checkbox also selects that row, so the move buttons act on the item just
        ' changed.
        lstElements.Items.Item(eventArgs.Index).Selected = True
        lstElements_Click(Nothing, Nothing)
    End Sub

End Class
