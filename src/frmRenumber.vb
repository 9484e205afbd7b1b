' Renumbers the numeric prefix or suffix of the file names listed on the main form. Load copies
' the chosen lstFiles rows into the hidden list view lstTemp. It splits each name into leading
' digits, trailing digits and the text between, and offers a mode only when enough rows carry that
' kind of digits. Choosing a mode sorts lstTemp by that number and splits the files into an
' unsorted list and an ordered list, which the user rearranges with buttons or drag and drop. OK
' numbers the ordered files in list order, writes every name back to its lstFiles row through the
' index kept in each lstTemp row's Tag, and refreshes the main form's preview.
Option Strict On
Option Explicit On
Imports App
Public NotInheritable Class frmRenumber
    ''' <summary>
    ''' Help topic used by both the Help button and the F1 key.
    ''' </summary>
    Dim helpFile As String = AppState.HelpPrefix & StringTable.GetString(30574)
    ''' <summary>
    ''' Starts True; the Activated handler clears it before the replay handling, so that handling
    ''' runs on one activation only.
    ''' </summary>
    Dim firstActivation As Boolean = True
#Region " Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub
    ''' <summary>
    ''' Suffix counterpart of SetNextPrefix, reading column 5 instead of column 4; it runs after
    ''' lstTemp has been sorted by column 10.
    ''' </summary>
    Private Sub SetNextSuffix()
        optSuffix.Checked = True
        ' The first lstSuffix entry seeds the start value; a leading zero selects cmbAnzahl index
        ' 0, which cmdOK treats as automatic width, and CLng strips the zeros, so "007" becomes
        ' "7".
        txtInit.Text = lstSuffix.Items(0).ToString
        If Strings.Left(txtInit.Text, 1) = "0" Then
            cmbAnzahl.SelectedIndex = 0
            txtInit.Text = CLng(txtInit.Text).ToString
        End If
        ' The step is the difference between the suffixes of the last two lstTemp rows in their
        ' current order: suffixes 8 and 10 give 2. Load offers this mode only for two or more
        ' suffixes, so at least two rows exist.
        txtInc.Text = CStr(CLng(lstTemp.Items(lstTemp.Items.Count - 1).SubItems(5).Text) - CLng(lstTemp.Items(lstTemp.Items.Count - 2).SubItems(5).Text))
        ' The table string marks "not yet set": the first row with a suffix replaces it with that
        ' row's middle text (column 8), and the first later row with a different middle text ends
        ' the scan.
        txtRepName.Text = StringTable.GetString(30412)
        Dim allSame As Boolean = True
        For cpt As Integer = 0 To lstTemp.Items.Count - 1
            If lstTemp.Items(cpt).SubItems(5).Text <> "" Then
                If txtRepName.Text = StringTable.GetString(30412) Then
                    txtRepName.Text = lstTemp.Items(cpt).SubItems(8).Text
                End If
                If lstTemp.Items(cpt).SubItems(8).Text <> txtRepName.Text Then
                    allSame = False
                    Exit For
                End If
            End If
        Next cpt
        ' When every numbered row shares one middle text, Replace is pre-checked with that text;
        ' otherwise it is unchecked and the box is emptied, so cmdOK keeps each file's own middle
        ' text.
        If allSame Then
            chkReplace.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkReplace.CheckState = System.Windows.Forms.CheckState.Unchecked
            txtRepName.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Fills the numbering inputs for prefix mode from what Load gathered: the start value, the
    ''' step, and whether all prefixed files share one middle text.
    ''' </summary>
    Private Sub SetNextPrefix()
        optPrefix.Checked = True
        ' lstPrefix is sorted as text like lstSuffix. A leading zero switches to automatic width
        ' and is stripped.
        txtInit.Text = lstPrefix.Items(0).ToString
        If Strings.Left(txtInit.Text, 1) = "0" Then
            cmbAnzahl.SelectedIndex = 0
            txtInit.Text = CLng(txtInit.Text).ToString
        End If
        ' The step comes from the last two rows' prefixes in the column 9 order: prefixes 10 and
        ' 20 give 10.
        txtInc.Text = CStr(CLng(lstTemp.Items(lstTemp.Items.Count - 1).SubItems(4).Text) - CLng(lstTemp.Items(lstTemp.Items.Count - 2).SubItems(4).Text))
        txtRepName.Text = StringTable.GetString(30412)
        Dim allSame As Boolean = True
        For cpt As Integer = 0 To lstTemp.Items.Count - 1
            ' Only rows with a prefix take part in the shared-name check.
            If lstTemp.Items(cpt).SubItems(4).Text <> "" Then
                If txtRepName.Text = StringTable.GetString(30412) Then
                    txtRepName.Text = lstTemp.Items(cpt).SubItems(8).Text
                End If
                If lstTemp.Items(cpt).SubItems(8).Text <> txtRepName.Text Then
                    allSame = False
                    Exit For
                End If
            End If
        Next cpt
        If allSame Then
            chkReplace.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkReplace.CheckState = System.Windows.Forms.CheckState.Unchecked
            txtRepName.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds both file lists for the chosen mode; it also runs when Load sets SelectedIndex to
    ''' 0.
    ''' </summary>
    Private Sub cmbAvailableNumbering_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbAvailableNumbering.SelectedIndexChanged
        lstFilesUnsorted.Items.Clear()
        lstFilesSorted.Items.Clear()
        ' Entries are matched against the same translated texts Load added; the no-items entry
        ' matches neither case and leaves both lists empty.
        Select Case cmbAvailableNumbering.Text
            Case DialogHelper.GetText(StringTable.GetString(30389), StringTable.GetString(30433))
                lstTemp.Visible = True
                ' Column 9 holds each prefix as formatted by Load. The sorter is cleared after the
                ' sort, so lstTemp keeps this order until the next explicit sort.
                lstTemp.ListViewItemSorter = New clsListViewSorter(9, System.Windows.Forms.SortOrder.Ascending)
                lstTemp.Sort()
                lstTemp.ListViewItemSorter = Nothing
                lstTemp.Visible = False
                ' Files without a prefix go to the unsorted list and the rest enter the ordered
                ' list in sort order. ItemData is the lstFiles position parsed from column 1, the
                ' key that TempIndex later searches for.
                For cpt As Integer = 0 To lstTemp.Items.Count - 1
                    If lstTemp.Items(cpt).SubItems(4).Text = "" Then
                        lstFilesUnsorted.Items.Add(New clsListWithItemData(lstTemp.Items(cpt).SubItems(2).Text, CInt(lstTemp.Items(cpt).SubItems(1).Text)))
                    Else
                        lstFilesSorted.Items.Add(New clsListWithItemData(lstTemp.Items(cpt).SubItems(2).Text, CInt(lstTemp.Items(cpt).SubItems(1).Text)))
                    End If
                Next cpt
                SetNextPrefix()
            Case DialogHelper.GetText(StringTable.GetString(30389), StringTable.GetString(30452))
                lstTemp.Visible = True
                lstTemp.ListViewItemSorter = New clsListViewSorter(10, System.Windows.Forms.SortOrder.Ascending)
                lstTemp.Sort()
                lstTemp.ListViewItemSorter = Nothing
                lstTemp.Visible = False
                For cpt As Integer = 0 To lstTemp.Items.Count - 1
                    ' Same split as above, by whether the row has a suffix.
                    If lstTemp.Items(cpt).SubItems(5).Text = "" Then
                        lstFilesUnsorted.Items.Add(New clsListWithItemData(lstTemp.Items(cpt).SubItems(2).Text, CInt(lstTemp.Items(cpt).SubItems(1).Text)))
                    Else
                        lstFilesSorted.Items.Add(New clsListWithItemData(lstTemp.Items(cpt).SubItems(2).Text, CInt(lstTemp.Items(cpt).SubItems(1).Text)))
                    End If
                Next cpt
                SetNextSuffix()
        End Select

        'setCmdStates
        If lstFilesUnsorted.Items.Count > 0 Then lstFilesUnsorted.SelectedIndex = 0
        ' Selecting the first ordered entry raises lstFilesSorted_SelectedIndexChanged, which sets
        ' the move buttons.
        If lstFilesSorted.Items.Count > 0 Then lstFilesSorted.SelectedIndex = 0
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moves the selected ordered entry down one place by removing it and inserting a copy with the
    ''' same text and ItemData. cmdDown is disabled on the last entry, which keeps idx + 1 in range.
    ''' </summary>
    Private Sub cmdDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.Click
        Dim tempText As String = lstFilesSorted.Text
        Dim idx As Integer = lstFilesSorted.SelectedIndex
        Dim tempdata As Integer = CType(lstFilesSorted.SelectedItem, clsListWithItemData).ItemData
        lstFilesSorted.Items.RemoveAt(lstFilesSorted.SelectedIndex)
        lstFilesSorted.Items.Insert(idx + 1, New clsListWithItemData(tempText, tempdata))
        lstFilesSorted.SelectedIndex = idx + 1
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, helpFile)
    End Sub

    ''' <summary>
    ''' Moves the selected unsorted file into the ordered list: it is appended when nothing is
    ''' selected there, and otherwise inserted before the selected entry.
    ''' </summary>
    Private Sub cmdL2R_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdL2R.Click
        If lstFilesSorted.SelectedIndex < 0 Then
            lstFilesSorted.SelectedIndex = lstFilesSorted.Items.Add(lstFilesUnsorted.SelectedItem)
        Else
            lstFilesSorted.Items.Insert(lstFilesSorted.SelectedIndex, lstFilesUnsorted.SelectedItem)
            lstFilesSorted.SelectedIndex = lstFilesSorted.SelectedIndex - 1
        End If
        ' Inserting into the ordered list does not move the unsorted list's selection, so this
        ' removes the file just copied; the first remaining file is then selected as the next
        ' source.
        lstFilesUnsorted.Items.RemoveAt(lstFilesUnsorted.SelectedIndex)
        If lstFilesUnsorted.Items.Count > 0 Then lstFilesUnsorted.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim tmpNum() As String
        Dim i As Integer
        Dim dataIdx As Integer
        Dim digits As Integer
        Dim fw As String

        ' In recording mode the dialog's control values are saved before anything changes.
        If Scripts.Recording = 1 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If
        ' lstTemp is made visible only while it sorts and is hidden again afterwards.
        lstTemp.Visible = True
        ' Sorting by column 1 puts the rows back in lstFiles order. ItemData holds the lstFiles
        ' position, which TempIndex finds in column 1.
        lstTemp.ListViewItemSorter = New clsListViewSorter(1, System.Windows.Forms.SortOrder.Ascending)
        lstTemp.Sort()
        lstTemp.ListViewItemSorter = Nothing
        lstTemp.Visible = False

        'build numberList
        ReDim tmpNum(lstFilesSorted.Items.Count)
        ' Index 0 of cmbAnzahl means automatic width; any other index n pads each number with a
        ' format string of n zeros.
        digits = cmbAnzahl.SelectedIndex
        If digits = 0 Then
            ' Automatic width follows the number reached by the last file: start 1, step 1 and 12
            ' files give 12, so two digits and numbers "01" to "12".
            Dim highestNumber As Long = CLng(txtInit.Text) + (lstFilesSorted.Items.Count - 1) * CLng(txtInc.Text)
            digits = highestNumber.ToString.Length
        End If
        ' Format pads short numbers with zeros but never cuts longer ones, so 123 under "00" stays
        ' "123".
        fw = New String("0"c, digits)
        For i = 0 To lstFilesSorted.Items.Count - 1
            tmpNum(i) = Format(CLng(txtInit.Text) + i * CLng(txtInc.Text), fw)
        Next i

        'rename
        With lstTemp.Items
            For i = 0 To lstFilesSorted.Items.Count - 1
                ' TempIndex finds the lstTemp row from the lstFiles position stored in ItemData.
                dataIdx = TempIndex(CType(lstFilesSorted.Items(i), clsListWithItemData).ItemData)
                ' With Replace checked, the shared text replaces column 8 before the number is
                ' added, so every ordered file gets the same base name.
                If chkReplace.CheckState = System.Windows.Forms.CheckState.Checked Then .Item(dataIdx).SubItems(8).Text = txtRepName.Text
                ' The new number is joined to column 8, the text that lay between the old prefix
                ' and suffix, on the side the chosen mode names.
                If optPrefix.Checked = True Then
                    .Item(dataIdx).SubItems(8).Text = tmpNum(i) & .Item(dataIdx).SubItems(8).Text
                Else
                    .Item(dataIdx).SubItems(8).Text = .Item(dataIdx).SubItems(8).Text & tmpNum(i)
                End If
            Next i
            ' Unsorted files have no number on the chosen side, so adding back the digits from the
            ' other side rebuilds the original name. In prefix mode, "abc12" has middle "abc" and
            ' suffix "12" and is rebuilt as "abc12".
            For i = 0 To lstFilesUnsorted.Items.Count - 1
                dataIdx = TempIndex(CType(lstFilesUnsorted.Items(i), clsListWithItemData).ItemData)
                If optPrefix.Checked = True Then
                    .Item(dataIdx).SubItems(8).Text = .Item(dataIdx).SubItems(8).Text & .Item(dataIdx).SubItems(5).Text
                Else
                    .Item(dataIdx).SubItems(8).Text = .Item(dataIdx).SubItems(4).Text & .Item(dataIdx).SubItems(8).Text
                End If
            Next i
            ' Row i of lstTemp is written to the lstFiles row kept in its Tag, with the extension
            ' from column 3 appended.
            For i = 0 To lstTemp.Items.Count - 1
                AppState.MainForm.lstFiles.Items.Item(CInt(.Item(i).Tag)).SubItems(3).Text = .Item(i).SubItems(8).Text & .Item(i).SubItems(3).Text
            Next i
        End With

        ' The main form redraws its preview from the rewritten lstFiles names.
        AppState.MainForm.refreshPreview()

        Me.Close()
    End Sub

    ''' <summary>The lstTemp row that holds lstFiles row fileIndex (column 1).</summary>
    Private Function TempIndex(ByVal fileIndex As Integer) As Integer
        ' Linear search, so renaming n files takes on the order of n squared comparisons; it
        ' returns -1 when no row carries that position.
        For i As Integer = 0 To lstTemp.Items.Count - 1
            If CInt(lstTemp.Items(i).SubItems(1).Text) = fileIndex Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The selected ordered entry is appended to the unsorted list and selected there. It is then
    ''' removed from the ordered list at the selection that is still in place.
    ''' </summary>
    Private Sub cmdR2L_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdR2L.Click
        lstFilesUnsorted.Items.Add(lstFilesSorted.SelectedItem)
        lstFilesUnsorted.SelectedIndex = lstFilesUnsorted.Items.Count - 1
        lstFilesSorted.Items.RemoveAt(lstFilesSorted.SelectedIndex)
        If lstFilesSorted.Items.Count > 0 Then lstFilesSorted.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Mirror of cmdDown_Click; cmdUp is disabled at index 0, which keeps idx - 1 at zero or above.
    ''' </summary>
    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        Dim tempText As String = lstFilesSorted.Text
        Dim idx As Integer = lstFilesSorted.SelectedIndex
        Dim tempdata As Integer = CType(lstFilesSorted.SelectedItem, clsListWithItemData).ItemData
        lstFilesSorted.Items.RemoveAt(lstFilesSorted.SelectedIndex)
        lstFilesSorted.Items.Insert(idx - 1, New clsListWithItemData(tempText, tempdata))
        lstFilesSorted.SelectedIndex = idx - 1
    End Sub

    ''' <summary>
    ''' The replacement text is editable only while Replace is checked, the only case in which cmdOK
    ''' uses it.
    ''' </summary>
    Private Sub chkReplace_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReplace.CheckStateChanged
        txtRepName.Enabled = (chkReplace.CheckState = System.Windows.Forms.CheckState.Checked)
    End Sub

    Private Sub frmRenumber_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Load adds the no-items entry, after its warning, when neither mode qualifies; the form
        ' then closes here as soon as it is activated.
        If cmbAvailableNumbering.Text = StringTable.GetString(30471) Then 'no items for renumbering
            Me.Close()
        ElseIf firstActivation Then
            ' The caption prefix and the automatic OK belong to the first activation only.
            firstActivation = False
            Select Case Scripts.ReplayMode
                Case 1, 2
                    ' The caption gains a translated prefix so a replayed dialog can be told
                    ' apart.
                    Me.Text = DialogHelper.GetText(StringTable.GetString(30482), StringTable.GetString(30501)) & StringTable.GetString(2146) & Me.Text
                    cmdOK.Focus()
                    ' With ReplayMode 1, the dialog confirms itself without user input.
                    If Scripts.ReplayMode = 1 Then cmdOK_Click(cmdOK, New EventArgs)
            End Select
        End If
    End Sub

    Private Sub frmRenumber_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If eventArgs.KeyData = Keys.F1 Then ControlHelper.ShowHelp(Me, helpFile)
    End Sub

    ''' <summary>
    ''' Builds one lstTemp row for each lstFiles entry that the apply-to setting covers. Column 0
    ''' holds the full name, 1 the formatted lstFiles position, 2 the name without extension and 3
    ''' the extension. Columns 4 and 5 hold the leading and trailing digits, 8 the text between
    ''' them, and 9 and 10 the digits as sort keys; 6 and 7 stay empty.
    ''' </summary>
    Private Sub frmRenumber_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim newLvItem As ListViewItem
        Dim tempString As String
        Dim somethingLeft As Boolean

        DialogHelper.TranslateForm(Me, "")
        'set button tips
        ToolTipHelper.SetToolTips(ToolTip1, cmdCancel, cmdHelp, cmdOK)

        ToolTipHelper.PositionForm(Me, -1, -1)

        'empty all controls
        lstTemp.Items.Clear()
        lstPrefix.Items.Clear()
        lstSuffix.Items.Clear()
        cmbAvailableNumbering.Items.Clear()
        ControlHelper.FillComboBox(cmbAnzahl, StringTable.GetString(25067), 1)
        'fill lstTemp with filenames
        For entry As Integer = 0 To AppState.MainForm.lstFiles.Items.Count - 1
            ' Apply-to index 0 takes every file, 1 only selected files, 2 only unselected files.
            If (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0) Or _
                    (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1 And AppState.MainForm.lstFiles.Items.Item(entry).Selected) Or _
                    (AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 2 And Not AppState.MainForm.lstFiles.Items.Item(entry).Selected) Then
                newLvItem = New ListViewItem
                tempString = AppState.MainForm.lstFiles.Items.Item(entry).SubItems(3).Text
                'new entry
                newLvItem.Text = tempString
                newLvItem.SubItems.Add(Format(entry, StringTable.GetString(30528)))   'position in lstFiles
                ' The Tag keeps the plain lstFiles index, whatever the number format of column 1.
                newLvItem.Tag = entry
                newLvItem.SubItems.Add(FileRenamer.WithoutExtension(tempString))  'path and filename without extension
                newLvItem.SubItems.Add(FileRenamer.GetFileExtension(tempString, True))   'just the extension (".???")
                newLvItem.SubItems.Add("")  'prefix
                newLvItem.SubItems.Add("")  'suffix
                newLvItem.SubItems.Add("")
                newLvItem.SubItems.Add("")
                newLvItem.SubItems.Add("")  'new filename before
                newLvItem.SubItems.Add("")  'prefix numeric
                newLvItem.SubItems.Add("")  'suffix numeric

                ' Leading digits are peeled off one character at a time into column 4: "12report7"
                ' gives prefix "12" and leaves "report7".
                tempString = newLvItem.SubItems(2).Text
                somethingLeft = (tempString <> "")
                'let's first find a possible prefix
                Do While somethingLeft
                    'detect prefix
                    If Asc(Strings.Left(tempString, 1)) >= Asc("0") And Asc(Strings.Left(tempString, 1)) <= Asc("9") Then
                        'numbers
                        newLvItem.SubItems(4).Text = newLvItem.SubItems(4).Text & Strings.Left(tempString, 1)
                        tempString = Mid(tempString, 2)
                        If tempString = "" Then somethingLeft = False
                    Else
                        'break here
                        somethingLeft = False
                    End If
                Loop
                If newLvItem.SubItems(4).Text <> "" Then
                    lstPrefix.Items.Add(newLvItem.SubItems(4).Text)
                    newLvItem.SubItems(9).Text = Format(CLng(newLvItem.SubItems(4).Text), StringTable.GetString(30528))
                    ' A name made only of digits counts as both prefix and suffix, and the suffix
                    ' scan is skipped because nothing is left.
                    If tempString = "" Then newLvItem.SubItems(5).Text = newLvItem.SubItems(4).Text
                End If

                'let's now find a suffix
                If tempString <> "" Then somethingLeft = True
                ' Trailing digits are collected right to left into column 5: "report7" gives
                ' suffix "7" and leaves "report".
                Do While somethingLeft
                    'detect suffix
                    If Asc(Strings.Right(tempString, 1)) >= Asc("0") And Asc(Strings.Right(tempString, 1)) <= Asc("9") Then
                        'numbers
                        newLvItem.SubItems(5).Text = Strings.Right(tempString, 1) & newLvItem.SubItems(5).Text
                        tempString = Strings.Left(tempString, tempString.Length - 1)
                        If tempString = "" Then somethingLeft = False
                    Else
                        'break here
                        somethingLeft = False
                    End If
                Loop
                If newLvItem.SubItems(5).Text <> "" Then
                    lstSuffix.Items.Add(newLvItem.SubItems(5).Text)
                    newLvItem.SubItems(10).Text = Format(CLng(newLvItem.SubItems(5).Text), StringTable.GetString(30528))
                End If

                ' Column 8 is the text between prefix and suffix; cmdOK builds the new name from
                ' it.
                newLvItem.SubItems(8).Text = tempString
                lstTemp.Items.Add(newLvItem)
            End If
        Next entry

        ' A mode is offered only when at least two files carry that kind of number and they make
        ' up at least half of the files. CInt rounds half to even, so 5 files need 2 and 7 files
        ' need 4.
        If lstPrefix.Items.Count >= CInt(lstTemp.Items.Count / 2) And lstPrefix.Items.Count >= 2 Then
            cmbAvailableNumbering.Items.Add(DialogHelper.GetText(StringTable.GetString(30389), StringTable.GetString(30433)))
        End If
        If lstSuffix.Items.Count >= CInt(lstTemp.Items.Count / 2) And lstSuffix.Items.Count >= 2 Then
            cmbAvailableNumbering.Items.Add(DialogHelper.GetText(StringTable.GetString(30389), StringTable.GetString(30452)))
        End If
        If cmbAvailableNumbering.Items.Count = 0 Then
            MsgBox(DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(30545)), MsgBoxStyle.Exclamation, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(6318)))
            cmbAvailableNumbering.Items.Add(StringTable.GetString(30471)) 'no items for renumbering
        End If
        ' Selecting the first mode raises cmbAvailableNumbering_SelectedIndexChanged, which fills
        ' the lists and defaults before any replayed state is applied.
        cmbAvailableNumbering.SelectedIndex = 0

        Select Case Scripts.ReplayMode
            Case 1, 2
                ' Replayed control values are loaded after the defaults, so they override them.
                ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Shared drop handler for both lists: the entry is taken out of whichever list holds it and
    ''' placed in the list it was dropped on.
    ''' </summary>
    Private Sub lstFilesSorted_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstFilesUnsorted.DragDrop, lstFilesSorted.DragDrop
        Dim destination As ListBox = CType(sender, ListBox)
        Dim idx As Integer
        Dim itm As clsListWithItemData
        If e.Data.GetDataPresent(GetType(clsListWithItemData)) Then
            'add to target
            itm = CType(e.Data.GetData(GetType(clsListWithItemData)), clsListWithItemData)
            Try
                ' Removing from both lists avoids tracking the source list; Remove leaves a list
                ' unchanged when the item is not in it.
                lstFilesSorted.Items.Remove(itm)
                lstFilesUnsorted.Items.Remove(itm)
            Catch ex As Exception
            End Try
            ' The drop point is converted from screen to form coordinates, then to list
            ' coordinates by subtracting the frame and list offsets; x is fixed at 1 so only the
            ' row counts. The index is computed after the removal, so within one list it refers to
            ' the shortened list.
            idx = destination.IndexFromPoint(1, CType(Me.PointToClient(New Point(e.X, e.Y)).Y - fraFiles.Top - destination.Top, Integer))
            ' IndexFromPoint gives -1 below the last row, and the item is then appended.
            If idx >= 0 Then
                'insert at calculated position
                destination.Items.Insert(idx, itm)
                destination.SelectedIndex = idx
            Else
                'insert at end
                destination.Items.Add(itm)
                destination.SelectedIndex = destination.Items.Count - 1
            End If
        End If
    End Sub
    Private Sub lstFilesSorted_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstFilesUnsorted.DragEnter, lstFilesSorted.DragEnter
        ' Only list entries are accepted; any other data leaves the effect at None and the drop is
        ' refused.
        If e.Data.GetDataPresent(GetType(clsListWithItemData)) Then
            e.Effect = DragDropEffects.Move
        End If
    End Sub
    Private Sub lstFilesSorted_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFilesUnsorted.MouseDown, lstFilesSorted.MouseDown
        Dim sourceListbox As ListBox = CType(sender, ListBox)
        'mouse was pressed over a valid entry
        If e.Button = System.Windows.Forms.MouseButtons.Left And sourceListbox.SelectedIndex <> -1 Then
            ' Any left press on a list with a selection starts a move drag of the selected entry,
            ' and DoDragDrop returns only when the drag ends.
            sourceListbox.DoDragDrop(sourceListbox.Items.Item(sourceListbox.SelectedIndex), DragDropEffects.Move)
        End If
    End Sub

    Private Sub lstFilesSorted_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFilesSorted.SelectedIndexChanged
        ' Up is off at the top and Down at the last entry, also on an empty list where both sides
        ' are -1. Each transfer button needs a non-empty source list, and all four states are
        ' refreshed only when the ordered list's selection changes.
        cmdUp.Enabled = lstFilesSorted.SelectedIndex > 0
        cmdDown.Enabled = Not lstFilesSorted.SelectedIndex = lstFilesSorted.Items.Count - 1
        cmdR2L.Enabled = Not lstFilesSorted.Items.Count = 0
        cmdL2R.Enabled = Not lstFilesUnsorted.Items.Count = 0
    End Sub
    ''' <summary>
    ''' Entering any of the three boxes selects its whole text, so typing replaces it; the KeyPress
    ''' handlers use that full selection to decide what a minus sign does.
    ''' </summary>
    Private Sub txtRepName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRepName.Enter, txtInit.Enter, txtInc.Enter
        Dim ctrl As TextBox = CType(eventSender, TextBox)
        ctrl.SelectionStart = 0
        ctrl.SelectionLength = ctrl.Text.Length
    End Sub
    Private Sub txtInc_KeyPress(ByVal eventSender As System.Object, ByVal eventargs As System.Windows.Forms.KeyPressEventArgs) Handles txtInc.KeyPress
        'only allow a negative sign if it is followed by a number and only at the beginning
        Dim KeyAscii As Integer = Asc(eventargs.KeyChar)
        ' Digits and backspace pass through; every other key, minus included, is cancelled by
        ' setting KeyChar to Chr(0) and Handled.
        Select Case KeyAscii
            Case Asc("0") To Asc("9"), 8
                'numbers and backspace
            Case 45
                'minus sign
                Try
                    ' Minus with the whole text selected replaces the text with the table string;
                    ' otherwise it flips the sign, so "5" becomes "-5" and back. IIf evaluates
                    ' both branches, so when CInt cannot parse the text, as with an empty box, the
                    ' exception leaves the text unchanged.
                    txtInc.Text = IIf(txtInc.SelectionLength = txtInc.Text.Length, StringTable.GetString(10828), CStr(CInt(txtInc.Text) * -1)).ToString
                    txtInc.SelectionStart = txtInc.Text.Length
                Catch ex As Exception
                    'could not parse the number - cancel
                End Try
                KeyAscii = 0
            Case Else
                KeyAscii = 0
        End Select
        eventargs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventargs.Handled = True
    End Sub

    Private Sub txtInc_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInc.Leave
        ' On leaving, an empty box or one holding only the table string becomes "0".
        If txtInc.Text = "" Or txtInc.Text = StringTable.GetString(10828) Then txtInc.Text = "0"
        ' From two characters on, the first character is kept and every later occurrence of the
        ' table string is removed.
        If txtInc.Text.Length >= 2 Then txtInc.Text = Strings.Left(txtInc.Text, 1) & Replace(Mid$(txtInc.Text, 2), StringTable.GetString(10828), "")
    End Sub

    ''' <summary>
    ''' Same key filter as txtInc_KeyPress, applied to the start value.
    ''' </summary>
    Private Sub txtInit_KeyPress(ByVal eventSender As System.Object, ByVal eventargs As System.Windows.Forms.KeyPressEventArgs) Handles txtInit.KeyPress
        'only allow a negative sign if it is followed by a number and only at the beginning
        Dim KeyAscii As Integer = Asc(eventargs.KeyChar)
        Select Case KeyAscii
            Case Asc("0") To Asc("9"), 8
                'numbers and backspace
            Case 45
                'minus sign
                Try
                    txtInit.Text = IIf(txtInit.SelectionLength = txtInit.Text.Length, StringTable.GetString(10828), CStr(CInt(txtInit.Text) * -1)).ToString
                    txtInit.SelectionStart = txtInit.Text.Length
                Catch ex As Exception
                    'could not parse the number - cancel
                End Try
                KeyAscii = 0
            Case Else
                KeyAscii = 0
        End Select
        eventargs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then eventargs.Handled = True
    End Sub

    Private Sub txtInit_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtInit.Leave
        ' Same normalisation on leaving as txtInc_Leave.
        If txtInit.Text = "" Or txtInit.Text = StringTable.GetString(10828) Then txtInit.Text = "0"
        If txtInit.Text.Length >= 2 Then txtInit.Text = Strings.Left(txtInit.Text, 1) & Replace(Mid$(txtInit.Text, 2), StringTable.GetString(10828), "")
    End Sub

    ''' <summary>
    ''' Typed characters found in table string 2266 are swallowed, so typing cannot put them into
    ''' the replacement name.
    ''' </summary>
    Private Sub txtRepName_KeyPress(ByVal eventSender As System.Object, ByVal eventargs As System.Windows.Forms.KeyPressEventArgs) Handles txtRepName.KeyPress
        'remove all invalid characters
        If InStr(StringTable.GetString(2266), CStr(eventargs.KeyChar)) > 0 Then
            'not allowed 
            eventargs.KeyChar = Chr(0)
            eventargs.Handled = True
        End If
    End Sub
End Class
