' Shows the rename log kept in History.txt in the settings folder and lets the user undo selected
' renames or clear the log. DisplayHistoryFile fills lstFiles from the tab-separated file and
' colours each row by whether its renamed file still exists. Undo moves selected black rows back
' to their old names and updates the main form's list. It then rewrites the log from the rows left
' in lstFiles through DeleteHistoryFile and reloads it. DeleteHistoryFile saves whatever the list
' holds, so the list must already contain exactly the rows that should survive.
Imports System.IO
Imports App

Public Class frmHistory

#Region "Functions"
    Private Sub DisplayHistoryFile()
        Dim intFile As Integer
        Dim strLine As String
        Dim strParts() As String

        Dim objCurrent As System.Windows.Forms.ListView
        Dim intColumn As Integer
        intFile = FreeFile()

        ' Input mode does not create the file; before the first logged rename the list is empty.
        If Not File.Exists(AppState.SettingsFolder & "History.txt") Then
            lstFiles.Items.Clear()
            cmdDeleteHistory.Enabled = False
            Exit Sub
        End If
        ' The file is read with the legacy numbered-file API; the handle from FreeFile is closed
        ' at the end of the method.
        FileOpen(intFile, AppState.SettingsFolder & "History.txt", OpenMode.Input)

        'Loop through all files in history file
        objCurrent = lstFiles
        objCurrent.Items.Clear()
        Do Until EOF(intFile)
            strLine = LineInput(intFile)
            ' Fields are tab-separated: 0 is kept raw in Tag and shown through DisplayText, 1
            ' gives the folder, 2 the name before renaming and 3 the name after it.
            strParts = Split(strLine, Chr(9))
            ' Lines with fewer than four fields are skipped.
            If UBound(strParts) < 3 Then Continue Do
            For intColumn = 0 To UBound(strParts)
                If intColumn = 0 Then
                    objCurrent.Items.Add(ControlHelper.DisplayText(strParts(intColumn)))
                    objCurrent.Items(objCurrent.Items.Count - 1).Tag = strParts(intColumn)
                    objCurrent.Items(objCurrent.Items.Count - 1).Selected = False
                Else
                    ' Fields beyond the listview's column count are dropped.
                    If intColumn < objCurrent.Columns.Count Then
                        ' A fresh item has only one subitem (the item text), so for column 1 the
                        ' count is 1 and the subitem is inserted rather than overwritten.
                        If objCurrent.Items(objCurrent.Items.Count - 1).SubItems.Count > intColumn Then
                            objCurrent.Items(objCurrent.Items.Count - 1).SubItems.Item(intColumn).Text = strParts(intColumn)
                        Else
                            objCurrent.Items(objCurrent.Items.Count - 1).SubItems.Insert(intColumn, New ListViewItem.ListViewSubItem(Nothing, strParts(intColumn)))
                        End If
                    End If
                End If
            Next intColumn

            ' This colour is state, not just display: undo reads it to skip missing files.
            If File.Exists(ControlHelper.GetFolderName(strParts(1)) & strParts(3)) Then
                objCurrent.Items(objCurrent.Items.Count - 1).ForeColor = Color.Black
            Else
                objCurrent.Items(objCurrent.Items.Count - 1).ForeColor = Color.Red
            End If
        Loop
        ' The delete button stays disabled when every line was skipped.
        cmdDeleteHistory.Enabled = objCurrent.Items.Count > 0

        objCurrent = Nothing
        Dim intFiles() As Integer = {intFile}
        FileClose(intFiles)
    End Sub

    ''' <summary>
    ''' Rewrites the log from the current list rather than deleting it. Clearing lstFiles first
    ''' gives an empty file, while calling it after undo keeps the remaining rows.
    ''' </summary>
    Private Sub DeleteHistoryFile()
        Dim intFile As Integer
        Dim intIndex As Integer
        Dim strLine As String

        Dim objCurrent As System.Windows.Forms.ListView.ListViewItemCollection
        intFile = FreeFile()
        ' Writes to a side file first, so History.txt is replaced only after every row has been
        ' written.
        FileOpen(intFile, AppState.SettingsFolder & "History_New.txt", OpenMode.Output)
        'Loop through all files in history file
        objCurrent = lstFiles.Items
        For intIndex = 0 To objCurrent.Count - 1
            ' Tag holds the raw first field, not the displayed text, so the line round-trips to
            ' what DisplayHistoryFile read.
            strLine = objCurrent(intIndex).Tag.ToString & Chr(9)
            strLine = strLine & objCurrent(intIndex).SubItems(1).Text & Chr(9)
            strLine = strLine & objCurrent(intIndex).SubItems(2).Text & Chr(9)
            strLine = strLine & objCurrent(intIndex).SubItems(3).Text
            PrintLine(intFile, strLine)
        Next intIndex
        objCurrent = Nothing

        Dim intFiles() As Integer = {intFile}
        FileClose(intFiles)

        Try
            ' If the delete or the move fails, the message box is the only report and
            ' History_New.txt may be left behind.
            File.Delete(AppState.SettingsFolder & "History.txt")
            File.Move(AppState.SettingsFolder & "History_New.txt", AppState.SettingsFolder & "History.txt")
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation)
        End Try
    End Sub

    ''' <summary>
    ''' A main-list row that shows the file renamed back by undo is pointed at its original name.
    ''' </summary>
    Private Sub UpdateMainList(ByVal strRenamedPath As String, ByVal strRestoredPath As String)
        ' Find matches on the item Name key, which the main list forms as folder plus current file
        ' name.
        For Each objItem As ListViewItem In AppState.MainForm.lstFiles.Items.Find(strRenamedPath, False)
            If objItem.Name = strRenamedPath Then
                ' When the new-name column equals the old-name column, it is updated too, so both
                ' show the restored name.
                If objItem.SubItems(3).Text = objItem.SubItems(2).Text Then objItem.SubItems(3).Text = Path.GetFileName(strRestoredPath)
                objItem.SubItems(2).Text = Path.GetFileName(strRestoredPath)
                ' The key is rebuilt from folder and restored name, so a later lookup by the
                ' restored path finds this row.
                objItem.Name = objItem.SubItems(1).Text & objItem.SubItems(2).Text
            End If
        Next
    End Sub

    Private Sub SortListview(ByRef column As Integer, Optional ByVal SortOrder As SortOrder = Windows.Forms.SortOrder.None)
        ' Static, so the last sorted column survives between calls and a second click on the same
        ' column toggles the direction.
        Static Listbox_SortColumn As Integer
        Dim intColIndex As Integer

        Me.Cursor = Cursors.WaitCursor
        ' -1 keeps the current Sorting and column and only refreshes the header markers and sort.
        If column = -1 Then
        ElseIf SortOrder = SortOrder.None Then
            If column = Listbox_SortColumn And lstFiles.Sorting = SortOrder.Ascending Then
                lstFiles.Sorting = SortOrder.Descending
                Listbox_SortColumn = column
            Else
                lstFiles.Sorting = SortOrder.Ascending
                Listbox_SortColumn = column
            End If
        Else
            lstFiles.Sorting = SortOrder
            Listbox_SortColumn = column
        End If

        With lstFiles
            For intColIndex = 0 To .Columns.Count - 1
                'Move arrows to appropriate column
                .Columns(intColIndex).Text = LTrim(Replace(Replace(.Columns(intColIndex).Text, " >>", ""), "<< ", ""))
                If intColIndex = Listbox_SortColumn Then
                    If .Sorting = SortOrder.Ascending Then
                        .Columns(intColIndex).Text = " >>" & .Columns(intColIndex).Text
                    Else
                        .Columns(intColIndex).Text = "<< " & .Columns(intColIndex).Text
                    End If
                End If
            Next intColIndex

            If .Sorting <> SortOrder.None Then
                .ListViewItemSorter = New clsListViewSorter(column, .Sorting)
                .Sort()
                ' Cleared after sorting so the listview does not keep re-sorting itself when items
                ' are added or removed later.
                .ListViewItemSorter = Nothing
            End If
        End With

        Me.Cursor = Cursors.Default
    End Sub
#End Region

#Region "Control events"
    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDeleteHistory_Click(sender As System.Object, e As System.EventArgs) Handles cmdDeleteHistory.Click
        Dim strText As String = DialogHelper.GetText("Messages", "Are you sure you want to delete the history file?")
        Dim strMessage As String = ControlHelper.FormatText(strText, "Title")
        Dim objAnswer As MsgBoxResult = MsgBox(strMessage, vbExclamation + vbYesNo + vbDefaultButton2, DialogHelper.GetText("Messages", "Title"))
        If objAnswer = vbYes Then
            lstFiles.Items.Clear()
            DeleteHistoryFile()
            cmdDeleteHistory.Enabled = False
        End If
    End Sub

    Private Sub cmdUndoRenaming_Click(sender As System.Object, e As System.EventArgs) Handles cmdUndoRenaming.Click
        Dim intIndex As Integer
        Dim strRenamedPath As String
        Dim strRestoredPath As String
        Dim strText As String

        ' A ProcessedCount of -1 is the state in which the user is asked to pick a preset first,
        ' and undo is refused.
        If SessionState.ProcessedCount = -1 Then
            MsgBox(
                DialogHelper.GetText("Messages", "Please select a preset first!"),
                vbInformation,
                DialogHelper.GetText("Messages", "Title")
            )
            Exit Sub
        End If

        Dim blnAlreadyMessageShown As Boolean = False
        If MsgBox(
            ControlHelper.FormatText(
                DialogHelper.GetText("Messages", "Undo renaming by renaming the files back to the original names (like they were before scanning)?"), "Title"
            ), vbExclamation + vbYesNo + vbDefaultButton2, DialogHelper.GetText("Messages", "Title")) = vbYes Then
            On Error GoTo ErrorMessage
            With lstFiles.Items
                'Loop through all items and undo renaming
                For intIndex = 0 To .Count - 1
                    ' The For bound is fixed at the start while rows are removed inside the loop,
                    ' so this guard stops indexing past the shrunken collection.
                    If intIndex < .Count Then
                        ' Red rows, whose renamed file was missing at load, are skipped.
                        If .Item(intIndex).Selected And .Item(intIndex).ForeColor = Color.Black Then
                            strRenamedPath = ControlHelper.GetFolderName(.Item(intIndex).SubItems(1).Text) & .Item(intIndex).SubItems(3).Text
                            strRestoredPath = ControlHelper.GetFolderName(.Item(intIndex).SubItems(1).Text) & .Item(intIndex).SubItems(2).Text
                            File.Move(strRenamedPath, strRestoredPath)
                            ' After a failed move the handler sets the flag and resumes here, so
                            ' the row is kept and the flag is reset for the next row. Only
                            ' successful moves update the main list and leave the history.
                            If Not blnAlreadyMessageShown Then
                                UpdateMainList(strRenamedPath, strRestoredPath)
                                .RemoveAt(intIndex)
                                ' Steps back so the row that slid into the removed slot is not
                                ' skipped.
                                intIndex -= 1
                            Else
                                blnAlreadyMessageShown = False
                            End If
                        End If
                    End If
                Next intIndex
            End With
            AppState.MainForm.refreshPreview()
            ' Saves only the rows that were not undone, then reloads them so their colours reflect
            ' the files now on disk.
            DeleteHistoryFile()
            DisplayHistoryFile()
            SortListview(0, Windows.Forms.SortOrder.Descending)
            On Error GoTo 0
        End If

        Exit Sub
ErrorMessage:
        Select Case Err.Number
            ' Errors 58 and 75 get their own texts, and any other error shows its description.
            Case 58
                strText = DialogHelper.GetText("Messages", "Error: Target file already exists.")
            Case 75
                strText = DialogHelper.GetText("Messages", "Error: This file can not be accessed by the system.")
            Case Else
                strText = DialogHelper.GetText("Messages", "Error while renaming:") & vbCrLf & Err.Description
        End Select
        ' Both paths are passed tab-wrapped to FormatText to fill the message.
        strText = ControlHelper.FormatText(strText, Chr(9) & strRenamedPath & Chr(9), Chr(9) & strRestoredPath & Chr(9))
        MsgBox(strText, vbExclamation)
        Err.Clear()
        blnAlreadyMessageShown = True
        ' Continues with the statement after the failing one, so the loop goes on with the
        ' remaining rows.
        Resume Next
    End Sub

    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim intIndex As Integer

        ' The window takes the main form's size and position.
        Me.Width = AppState.MainForm.Width
        Me.Left = AppState.MainForm.Left
        Me.Height = AppState.MainForm.Height
        Me.Top = AppState.MainForm.Top
        DialogHelper.TranslateForm(Me, "")

        'Display history file in listview
        Call DisplayHistoryFile()

        'Sort history file by time stamp descending
        Call SortListview(intIndex, Windows.Forms.SortOrder.Descending)
    End Sub

    Private Sub lstFiles_Click(sender As Object, e As EventArgs) Handles lstFiles.Click
        Dim intIndex As Integer

        cmdUndoRenaming.Enabled = False
        For intIndex = 0 To lstFiles.Items.Count - 1
            ' Enables undo as soon as one selected row is found.
            If lstFiles.Items(intIndex).Selected = True And cmdUndoRenaming.Enabled = False Then
                cmdUndoRenaming.Enabled = True
                Exit For
            End If
        Next

    End Sub

    Private Sub lstFiles_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstFiles.ColumnClick
        ' No order is passed, so clicking the same column again toggles between ascending and
        ' descending.
        SortListview(lstFiles.Columns.Item(e.Column).Index)
    End Sub
#End Region
End Class
