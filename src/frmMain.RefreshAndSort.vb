' Keeps the main file list's state in line with its rows after every change. refreshPreview
' colours rows whose names differ and counts them, counts distinct folders, and shifts every row's
' name history when a new name was entered. It resets the menu and toolbar enabled states,
' re-sorts through SortByColumn and restarts the preview and EXIF loaders. SortByColumn fills
' hidden helper column 8 with sort keys and cycles a column through ascending, descending and
' unsorted on repeated requests. Both background workers only Invoke back to the UI thread.
' takeChanges commits the changes and calls refreshPreview again.
Imports App.StringTable


Partial Public NotInheritable Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Number of distinct subitem 1 texts over all rows, recomputed by refreshPreview.
    ''' </summary>
    Friend FolderCount As Integer
    ''' <summary>
    ''' Column currently sorted on. 20 is set when the cycle returns to unsorted. The initial 0, and
    ''' any value outside 1 to 7 and 20, makes SortByColumn return without sorting.
    ''' </summary>
    Private SortColumn As Integer

#Region "Methods"

    ''' <summary>
    ''' Rebuilds all derived state from the rows. ChangedNameCount, FolderCount and UndoStepCount
    ''' are recalculated from scratch, so it can be called after any edit, load or commit.
    ''' </summary>
    Public Sub refreshPreview()

        Dim blnRecordHistory As Boolean
        Dim stepIndex, i, j As Integer
        Dim flNames As New Collections.Generic.List(Of String)

        blnRecordHistory = False

        HideExtraColumns()

        Me.stbMain.Items(GetString(6457)).Text = App.DialogHelper.GetText(GetString(10590), GetString(21196))
        Me.stbMain.Refresh()

        'enable/disable the most important menu items and toolbar buttons based on the list content
        If Me.lstFiles.Items.Count = 0 Then
            Me.FolderCount = 0
        End If
        Me.ChangedNameCount = 0
        App.AppState.UndoStepCount = 0

        ' Everything starts disabled. The blocks below re-enable items only when the list has rows
        ' or changes are pending, so an empty list leaves them off.
        App.ControlHelper.SetEnabled(False, Me.tlsScript_cmbSelected, Me.tlsScript_RunSelected, _
                       Me.tlsScript_StartRecord, Me.tlsScript_StartRun, Me.tlsMain_lstApplyTo, _
                       Me.mnuDelList, Me.mnuEdit, Me.mnuFindDuplications, Me.mnuSpecial, _
                       Me.mnuRejectChanges, Me.mnuRename, Me.mnuScript, Me.mnuTakeChanges, Me.mnuUndo)

        ' Toolbar items with an empty name or one of the three listed names keep their current
        ' state; all others are switched off.
        For i = 0 To Me.tlsMain.Items.Count - 1
            Select Case Me.tlsMain.Items(i).Name
                Case "", GetString(17727), GetString(19395), GetString(19337)
                Case Else
                    Me.tlsMain.Items(i).Enabled = False
            End Select
        Next

        'get the current file names
        App.FileList.CurrentFilePaths.Clear()
        For i = 0 To Me.lstFiles.Items.Count - 1
            'get the current file names to get the original file names for the script
            App.FileList.CurrentFilePaths.Add(Me.lstFiles.Items(i).Name)

            ' Only LargeIcon view shows subitem 3 as the item text; other views clear it so column
            ' 0 holds just the image.
            If Me.lstFiles.View = View.LargeIcon Then
                Me.lstFiles.Items(i).Text = Me.lstFiles.Items(i).SubItems(3).Text
            Else
                Me.lstFiles.Items(i).Text = ""
            End If

            'and get the number of different folders
            If Not flNames.Contains(Me.lstFiles.Items(i).SubItems(1).Text) Then
                flNames.Add(Me.lstFiles.Items(i).SubItems(1).Text)
            End If
            ' A row whose subitem 2 and 3 texts differ is a pending change. It is drawn dark red
            ' and counted in ChangedNameCount, which later enables take/reject.
            If Not Me.lstFiles.Items(i).SubItems(2).Text = Me.lstFiles.Items(i).SubItems(3).Text Then
                Me.lstFiles.Items(i).ForeColor = Color.DarkRed
                Me.lstFiles.Items(i).SubItems(0).ForeColor = Color.DarkRed
                Me.ChangedNameCount = Me.ChangedNameCount + 1

                'get the original file name if the name is changing
                If Not Me.lstFiles.Items(i).SubItems(3).Text = Me.lstFiles.Items(i).SubItems(9).Text Then
                    blnRecordHistory = True
                End If

            Else
                Me.lstFiles.Items(i).ForeColor = Color.Black
                Me.lstFiles.Items(i).SubItems(0).ForeColor = Color.Black
            End If
            ' Stores the row's current position. Sorting on column 20 uses it to restore this
            ' order after the cycle reaches unsorted.
            Me.lstFiles.Items(i).SubItems(20).Text = Format(i, GetString(7080))
        Next
        Me.FolderCount = flNames.Count
        flNames = Nothing

        If blnRecordHistory Then
            For j = 0 To Me.lstFiles.Items.Count - 1

                ' Shifts the history from the top down, so each value is copied before it is
                ' overwritten. For example, 19 gets 18, then 18 gets 17, down to 10 getting 9. The
                ' value in 19 is dropped, and 9 then takes the current subitem 3.
                For i = 11 To 2 Step -1
                    Me.lstFiles.Items(j).SubItems(8 + i).Text = Me.lstFiles.Items(j).SubItems(8 + i - 1).Text
                Next
                Me.lstFiles.Items(j).SubItems(9).Text = Me.lstFiles.Items(j).SubItems(3).Text
            Next
        End If

        If Me.ChangedNameCount > 0 Then
            App.ControlHelper.SetEnabled(True, Me.mnuTakeChanges, Me.mnuRejectChanges, Me.tlsMain_TakeChanges, Me.tlsMain_RejectChanges)
        End If

        If Me.lstFiles.Items.Count > 0 Then
            ' -1 reapplies the stored SortColumn and order without toggling them, because
            ' SortByColumn skips its toggle logic for negative indexes.
            Me.SortByColumn(-1)
            UpdateSelectedFileInfo(Nothing, Nothing)
            UpdatePreviewImages()

            ' Starts the EXIF worker only when it is idle and the EXIF setting is on;
            ' RunWorkerAsync on a busy worker would throw.
            If Me.bgwEXIFDates.IsBusy = False And App.AppState.LoadExifDates = True Then
                Me.bgwEXIFDates.RunWorkerAsync()
            End If

            App.ControlHelper.SetEnabled(True, Me.tlsMain_lstApplyTo, Me.mnuDelList, Me.mnuEdit, Me.mnuFindDuplications, Me.mnuSpecial, Me.mnuScript, Me.mnuRename, Me.tlsScript_cmbSelected, Me.tlsScript_StartRun)
            If App.Scripts.Recording = 0 Then Me.tlsScript_StartRecord.Enabled = True
            If Me.tlsScript_cmbSelected.SelectedIndex > 0 Then Me.tlsScript_RunSelected.Enabled = True

            ' Counts the non-empty history subitems 10 to 19 of the first row only, giving 0 to 10
            ' undo steps. The shift above always moves every row together, so row 0 stands for the
            ' whole list.
            For stepIndex = 2 To 11
                'count how many steps can be undone
                If Not Me.lstFiles.Items(0).SubItems(8 + stepIndex).Text = "" Then
                    App.AppState.UndoStepCount = App.AppState.UndoStepCount + 1
                End If
            Next
            If App.AppState.UndoStepCount > 0 Then Me.mnuUndo.Enabled = True
            Me.tlsMain_Undo.Enabled = Me.mnuUndo.Enabled

            For i = 0 To Me.tlsMain.Items.Count - 1
                Select Case Me.tlsMain.Items(i).Name
                    ' The To range compares item names as strings, so every toolbar item whose
                    ' name sorts between the two bounds is re-enabled.
                    Case GetString(17915), GetString(18461) To GetString(19152)
                        Me.tlsMain.Items(i).Enabled = True
                End Select
            Next

        Else
            ' An empty list resets the script selection to its first entry, which keeps
            ' RunSelected from being re-enabled.
            Me.tlsScript_cmbSelected.SelectedIndex = 0
        End If

        'if Assistant is shown switch back to step x with copy/rename action
        If App.AppState.AssistantForm.FormMode = GetString(21225) Then
            If Me.mnuTakeChanges.Enabled = True Then
                App.AppState.AssistantForm.setStep(App.AppState.AssistantForm.intCurrentStep)
            Else
                App.AppState.AssistantForm.setStep(1)
            End If
        Else
            App.AppState.AssistantForm.Close()
        End If

        Me.stbMain.Items(GetString(6457)).Tag = 0
        Me.stbMain.Items(GetString(6457)).Text = App.AppState.ColumnTitles(1)
        ' The status text is the ColumnTitles(1) template filled with the row, folder and
        ' changed-name counts.
        Me.stbMain.Items(GetString(6457)).Text = App.ControlHelper.FormatText(Me.stbMain.Items(GetString(6457)).Text, CStr(Me.lstFiles.Items.Count), CStr(Me.FolderCount), CStr(Me.ChangedNameCount))

        ' Activation failures are ignored so the refresh always finishes.
        Try
            Me.Activate()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub resizeForm()

        ' Skipped while minimized. Otherwise Picture1 is sized to the form width minus 60, the
        ' status panel matches it, and tlsLeft is pinned to the bottom of the client area.
        If Not Me.WindowState = FormWindowState.Minimized Then
            Me.Picture1.Width = Me.Width - 60
            Me.stbMain.Items(GetString(6457)).Width = Me.Picture1.Width
            Me.tlsLeft.Top = Me.ClientRectangle.Height - Me.tlsLeft.Height
        End If

    End Sub

    Public Sub setExpertMode()

        ' The two delete menus and the file attributes menu are usable only in expert mode.
        App.ControlHelper.SetEnabled(App.AppState.ExpertMode, Me.mnuDeleteFiles1, Me.mnuDeleteFiles2, Me.mnuFileAttributes)

    End Sub

    ''' <summary>
    ''' Assigns preview images to the rows and restarts bgwPreview to load them. Rows without a
    ''' loaded image get the placeholder key.
    ''' </summary>
    Private Sub UpdatePreviewImages()

        Dim bmp As Bitmap
        Dim g As Graphics
        Dim i, j As Integer

        ' Details view or icon size 0 hides the image column and detaches the image lists. Size 0
        ' stops here; details view with a non-zero size still goes on to start the loader.
        If Me.mnuViewDetails.Checked Or Me.CurrentIconSize = 0 Then
            Me.lstFiles.SmallImageList = Me.imgListPreviewDummy
            Me.lstFiles.LargeImageList = Me.imgListPreviewDummy
            For i = 0 To Me.lstFiles.Items.Count - 1
                Me.lstFiles.Items(i).ImageKey = GetString(20087)
            Next
            Me.lstFiles.Columns(0).Width = 0
            Me.lstFiles.SmallImageList = Nothing
            Me.lstFiles.LargeImageList = Nothing
            If Me.CurrentIconSize = 0 Then Exit Sub
        End If

        If Me.bgwPreview.IsBusy Then
            Me.bgwPreview.CancelAsync()
        End If

        ' ImageList needs one size for all its images. A size change therefore detaches the lists
        ' and clears the old images before resizing.
        If Not Me.CurrentIconSize = Me.imgListPreview.ImageSize.Height Then
            Me.lstFiles.SmallImageList = Nothing
            Me.lstFiles.LargeImageList = Nothing
            Me.imgListPreview.Images.Clear()
            Me.imgListPreview.ImageSize = New Size(Me.CurrentIconSize, Me.CurrentIconSize)
        End If

        ' The placeholder is a button-face square of the current icon size, crossed by two
        ' diagonal lines.
        If Not Me.imgListPreview.Images.ContainsKey(GetString(20087)) Then
            bmp = New Bitmap(Me.CurrentIconSize, Me.CurrentIconSize, Me.CreateGraphics)
            g = Graphics.FromImage(bmp)
            g.Clear(SystemColors.ButtonFace)
            g.DrawLine(New System.Drawing.Pen(System.Drawing.SystemColors.WindowText, 2), 0, 0, Me.CurrentIconSize, Me.CurrentIconSize)
            g.DrawLine(New System.Drawing.Pen(System.Drawing.SystemColors.WindowText, 2), Me.CurrentIconSize, 0, 0, Me.CurrentIconSize)
            Me.imgListPreview.Images.Add(GetString(20087), bmp)
            g = Nothing
            bmp = Nothing
        End If

        If Not Me.mnuViewDetails.Checked Then
            Me.lstFiles.Columns(0).Width = Me.CurrentIconSize

            If Me.imgListPreview.Images.Count > 0 And Me.lstFiles.LargeImageList Is Nothing Then
                Me.lstFiles.SmallImageList = Me.imgListPreview
                Me.lstFiles.LargeImageList = Me.imgListPreview
            End If

            For j = 0 To Me.lstFiles.Items.Count - 1
                ' A row uses the image stored under its own Name once loaded, else the
                ' placeholder.
                Me.lstFiles.Items(j).ImageKey = IIf(Me.imgListPreview.Images.ContainsKey(Me.lstFiles.Items(j).Name), Me.lstFiles.Items(j).Name, GetString(20087)).ToString
            Next

            Me.lstFiles.Refresh()
            Me.Refresh()
        End If

        If Me.lstFiles.View = View.LargeIcon Then
            Me.lstFiles.ArrangeIcons(ListViewAlignment.SnapToGrid)
        End If

        If Not Me.bgwPreview.IsBusy Then
            Me.bgwPreview.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' columnIndex is ByRef and is rewritten to the column the sorter actually uses (8 for
    ''' helper-key columns). With no requested order, the same column cycles: ascending, then
    ''' descending, then unsorted with SortColumn 20, then ascending again. A requested order, or
    ''' column 20, is applied directly.
    ''' </summary>
    Private Sub SortByColumn(ByRef columnIndex As Integer, Optional ByVal requestedOrder As SortOrder = SortOrder.None)

        Dim itm As clsExtListView
        Dim i, j As Integer
        Dim Ascending, isSorted As Boolean

        Me.Cursor = Cursors.WaitCursor

        HideExtraColumns()

        If columnIndex > -1 Then
            ' True means toggle mode, not ascending order: only an unspecified order on a column
            ' other than 20 toggles.
            Ascending = requestedOrder = SortOrder.None And Not columnIndex = 20

            If Ascending Then
                isSorted = columnIndex = Me.SortColumn And Me.lstFiles.Sorting = SortOrder.Ascending
                If isSorted Then
                    Me.lstFiles.Sorting = SortOrder.Descending
                    Me.SortColumn = columnIndex
                Else
                    isSorted = columnIndex = Me.SortColumn And Me.lstFiles.Sorting = SortOrder.Descending
                    If isSorted Then
                        Me.lstFiles.Sorting = SortOrder.None
                        Me.SortColumn = 20 'clear column tag if sort order is none
                    Else
                        Me.lstFiles.Sorting = SortOrder.Ascending
                        Me.SortColumn = columnIndex
                    End If
                End If
            Else
                Me.lstFiles.Sorting = requestedOrder
                Me.SortColumn = columnIndex
            End If
        End If

        'fill the helper column - the helper columns are hidden and have no name
        itm = Me.lstFiles
        Select Case Me.SortColumn
            Case 1 To 3
                'load list items by each items column sort value

                itm.BeginUpdate()

                For j = 0 To itm.Items.Count - 1
                    ' Columns 1 to 3 are sorted through a natural-sort key written into helper
                    ' subitem 8.
                    itm.Items.Item(j).SubItems(8).Text = App.FileRenamer.NaturalSortKey(itm.Items.Item(j).SubItems(Me.SortColumn).Text)
                Next

                itm.EndUpdate()

                columnIndex = 8

            Case 7
                'load list items by each items column sort value

                itm.BeginUpdate()

                For j = 0 To itm.Items.Count - 1
                    ' Column 7 sorts by its subitem's Tag; every row needs that Tag set, or
                    ' ToString on Nothing throws.
                    itm.Items.Item(j).SubItems(8).Text = itm.Items.Item(j).SubItems(Me.SortColumn).Tag.ToString
                Next

                itm.EndUpdate()

                columnIndex = 8

            Case 4 To 6, 20
                ' These columns sort by their own text. A refresh passes -1, so the column is
                ' taken from SortColumn.
                columnIndex = Me.SortColumn
            ' No sort applies, so headers, menu checks and the row order stay as they are.
            Case Else
                Me.Cursor = Cursors.Default
                Exit Sub
        End Select

        For i = 1 To itm.Columns.Count - 1
            ' Removes both sort markers from every header; only the sorted column gets one back
            ' below.
            itm.Columns.Item(i).Text = LTrim(Replace(Replace(itm.Columns.Item(i).Text, GetString(8050), ""), GetString(8053), ""))
            If i * 2 <= Me.mnuViewSorting.DropDownItems.Count Then
                CType(Me.mnuViewSorting.DropDownItems.Item(i * 2 - 1), ToolStripMenuItem).Checked = False
                CType(Me.mnuViewSorting.DropDownItems.Item(i * 2), ToolStripMenuItem).Checked = False
            End If
            If i = Me.SortColumn Then
                If i * 2 <= Me.mnuViewSorting.DropDownItems.Count Then
                    ' Menu items come in pairs per column, 2i-1 for ascending and 2i for
                    ' descending. Adding Sorting (Ascending 1, Descending 2) to (i-1)*2 picks one;
                    ' for example column 3 descending checks item 6.
                    CType(Me.mnuViewSorting.DropDownItems.Item((i - 1) * 2 + itm.Sorting), ToolStripMenuItem).Checked = True
                End If
                If itm.Sorting = SortOrder.Ascending Then
                    itm.Columns.Item(i).Text = GetString(8056) & itm.Columns.Item(i).Text
                Else
                    itm.Columns.Item(i).Text = GetString(8061) & itm.Columns.Item(i).Text
                End If
            End If
        Next

        For j = 1 To Me.mnuViewSorting.DropDownItems.Count - 1
            If CType(Me.mnuViewSorting.DropDownItems.Item(j), ToolStripMenuItem).Checked Then Exit For
        Next j
        ' j reaches Count only if the loop found no checked entry, so Unsorted is checked exactly
        ' when no column entry is.
        Me.mnuViewSortingUnsorted.Checked = (j = Me.mnuViewSorting.DropDownItems.Count)

        If Not itm.Sorting = SortOrder.None Then
            ' The sorter is attached only for this sort and removed afterwards, so it is not kept
            ' for later list changes.
            itm.ListViewItemSorter = New clsListViewSorter(columnIndex, itm.Sorting)
            itm.Sort()
            itm.ListViewItemSorter = Nothing
        End If
        itm = Nothing

        Me.Cursor = Cursors.Default

    End Sub

    Public Sub takeChanges()

        ' The tooltip combines the menu text with a text chosen by the button's Tag, and the same
        ' Tag selects the action below.
        Me.tlsMain_TakeChanges.ToolTipText = Replace(Me.mnuTakeChanges.Text & GetString(21021) & App.DialogHelper.GetText(GetString(10590), Me.tlsMain_TakeChanges.Tag.ToString) & GetString(21026), GetString(11008), "")
        Select Case Me.tlsMain_TakeChanges.Tag.ToString
            Case GetString(14088) 'rename files in the list
                ' When the confirmation option is on, the commit runs only after Yes. Otherwise it
                ' runs at once, and the refresh rebuilds counts and colours from the committed
                ' rows.
                If App.AppState.ConfirmationPrompts(2) Then
                    If MsgBox(App.DialogHelper.GetText(GetString(1524), GetString(21238)), MsgBoxStyle.Question + MsgBoxStyle.YesNo, App.DialogHelper.GetText(GetString(1524), GetString(21128))) = MsgBoxResult.Yes Then
                        App.ChangeHistory.Commit(-1)
                        Me.refreshPreview()
                    End If
                Else
                    App.ChangeHistory.Commit(-1)
                    Me.refreshPreview()
                End If
            Case GetString(14144)
                Dim f As New frmSelAction
                ' The other action opens frmSelAction modally with a mode string in its Tag and
                ' disposes it afterwards.
                f.Tag = GetString(21267)
                f.ShowDialog()
                f.Dispose()
        End Select

    End Sub

#End Region

#Region "Events Form and Controls"

    ''' <summary>
    ''' This handles bgwEXIFDates and runs LoadExifDates on the UI thread through Invoke. The
    ''' worker thread only waits, and errors are ignored.
    ''' </summary>
    Private Sub ExifWorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwEXIFDates.DoWork

        Try
            Me.Invoke(New ExifCallback(AddressOf Me.LoadExifDates))
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This handles bgwPreview and runs LoadPreviewImages on the UI thread through Invoke. The
    ''' worker thread only waits, and errors are ignored.
    ''' </summary>
    Private Sub PreviewWorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwPreview.DoWork

        Try
            Me.Invoke(New PreviewCallback(AddressOf Me.LoadPreviewImages))
        Catch ex As Exception
        End Try

    End Sub

    Private Sub RunStartupCheck(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Runs on every Activated event, not only the first one.
        clsAppManager.checkIfPirateCopy()

    End Sub

    Private Overloads Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Requests cancellation of both workers before the owned assistant and preview forms are
        ' closed.
        Me.bgwEXIFDates.CancelAsync()
        Me.bgwPreview.CancelAsync()

        If Not App.AppState.AssistantForm Is Nothing Then
            App.AppState.AssistantForm.Close()
        End If

        If Not App.AppState.PreviewForm Is Nothing Then
            App.AppState.PreviewForm.Close()
        End If

        ' Both conditions are always evaluated because And does not short-circuit. frmEndTest is
        ' shown only when ChangedNameCount is not -1 and ProcessedCount is -1.
        If Not App.AppState.MainForm.ChangedNameCount = -1 And App.SessionState.ProcessedCount = -1 Then
            Dim f As New frmEndTest
            f.Tag = GetString(3230)
            f.ShowDialog()
            f.Dispose()
        End If

    End Sub

#End Region

End Class
