' Sets up and maintains the file list of the main form: its column and sorting menus, icon sizes,
' tooltips, thumbnails, EXIF dates, removal of entries and the set of items an action applies to.
' additionalSettings rebuilds the localized menus and can be run more than once, so handlers are
' removed before they are added and existing menu entries are reused. LoadPreviewImages and
' LoadExifDates fill list data one item at a time and call Application.DoEvents, so the form keeps
' responding while they run. ApplyDeleteAction and fillFilesSelected both treat an item as changed
' when its subitems 2 and 3 differ, or read the "apply to" combo filled by additionalSettings.
Option Explicit On
Option Strict On

Imports App
Imports System.IO, System.Text
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Partial Public Class frmMain
    Inherits Form

#Region "Declarations Main"
    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on this form's methods can bind to their events.
    ''' </summary>
    Public WithEvents tlsMain_Options As clsExtToolStripButton
    Public WithEvents tlsMain_OpenFile As clsExtToolStripSplitButton
    Public WithEvents mnuLineShowBtnBars1 As ToolStripSeparator
    Public WithEvents mnuShowLargeIcons As ToolStripMenuItem
    Public WithEvents tlsMain_OpenFile_Standard As ToolStripMenuItem
    Public WithEvents tlsMain_OpenFile_Power As ToolStripMenuItem
    Friend intAddedFilesCounter As Integer
#End Region 'Declarations Main

    Public Sub additionalSettings()
        Dim i As Integer
        Dim j As Integer = 0
        Dim k As Integer = 0
        Dim strTMP As String
        ' The three caption labels take the titles of columns 1 to 3, and the three value labels
        ' are lined up to the right of them further down.
        Dim lblCaptions() As Label = {lbl1_1, lbl1_2, lbl1_3}, lblValues() As Label = {lbl2_1, lbl2_2, lbl2_3}
        For i = 0 To Me.lstFiles.Columns.Count - 1
            Me.lstFiles.Columns(i).Text = DialogHelper.GetText(StringTable.GetString(10590), "Column " & i.ToString)
            If i < 7 Then
                ' Removed first, so a second run (from frmOptions) does not add the handler twice.
                RemoveHandler mnuViewPreview.DropDownItems(i).Click, AddressOf Me.ToggleColumnVisibility
                AddHandler mnuViewPreview.DropDownItems(i).Click, AddressOf Me.ToggleColumnVisibility
                ' Entry i toggles column i + 1; ToggleColumnVisibility reads the number back
                ' from the name.
                mnuViewPreview.DropDownItems(i).Name = StringTable.GetString(22338) + CStr(i + 1)
                mnuViewPreview.DropDownItems(i).Enabled = True
                mnuViewPreview.DropDownItems(i).Text = DialogHelper.GetText(StringTable.GetString(10590), "Column " & CStr(i + 1))
                Dim varMenuItems As ToolStripItemCollection = mnuViewSorting.DropDownItems
                ' Grows the sorting menu to i*2+3 entries, so the ascending (odd) and descending
                ' (even) entries of column i + 1 are the last two; e.g. i = 2 needs 7 entries and
                ' uses indexes 5 and 6.
                Do While varMenuItems.Count < i * 2 + 3
                    varMenuItems.Add(New ToolStripMenuItem(Chr(45), Nothing, AddressOf Me.SortByMenuEntry))
                    varMenuItems.Item(varMenuItems.Count - 1).Name = (StringTable.GetString(20767) + CStr((varMenuItems.Count - 1)))
                Loop
                varMenuItems.Item(varMenuItems.Count - 2).Text = (mnuViewPreview.DropDownItems(i).Text + " " + DialogHelper.GetText(StringTable.GetString(10590), "ascending"))
                varMenuItems.Item(varMenuItems.Count - 1).Text = (mnuViewPreview.DropDownItems(i).Text + " " + DialogHelper.GetText(StringTable.GetString(10590), "descending"))
                varMenuItems = Nothing
                ' For columns 1 to 3 the caption label takes the header text, and j keeps the
                ' widest label. The preview entry before the current one is disabled, and no later
                ' pass turns it back on, so entries 0 to 2 stay disabled and entries 3 to 6 stay
                ' enabled.
                If i > 0 And i <= 3 Then
                    With lblCaptions(i - 1)
                        .Text = Me.lstFiles.Columns(i).Text
                        If .Width > j Then j = .Width
                    End With
                    Me.mnuViewPreview.DropDownItems(i - 1).Enabled = False
                End If
            End If
        Next

        ' fill list of icon sizes
        k = 1
        ' Scans size indexes 1 to 255 and skips any index that has no localized text. Entry k - 1
        ' is named from the index i and not from k, so a gap in the numbering leaves the names and
        ' positions of the entries apart.
        For i = 1 To Byte.MaxValue
            strTMP = DialogHelper.GetText(Me.Name, "Custom.IconSize." + i.ToString)
            If strTMP <> "" Then
                ' k counts the sizes found so far; an entry is added only when the menu holds
                ' fewer than k entries, so a second run reuses the entries.
                If Me.mnuViewIconSizeMain.DropDownItems.Count < k Then Me.mnuViewIconSizeMain.DropDownItems.Add(New ToolStripMenuItem(Chr(45)))
                With CType(Me.mnuViewIconSizeMain.DropDownItems.Item(k - 1), ToolStripMenuItem)
                    .Name = StringTable.GetString(20924) + i.ToString
                    RemoveHandler .Click, AddressOf Me.SetIconSize
                    AddHandler .Click, AddressOf Me.SetIconSize
                    .Text = strTMP
                    .Checked = False
                    ' Only the entry whose index matches the value saved in the settings file is
                    ' applied, through the same handler a click would use.
                    If i = IniFile.ReadIntKey(StringTable.GetString(12017), StringTable.GetString(20957), AppState.SettingsFile) Then SetIconSize(Me.mnuViewIconSizeMain.DropDownItems.Item(k - 1), New EventArgs)
                End With

                k += 1
            End If
        Next i

        ' Falls back to the first size when the scan applied no size and at least one entry
        ' exists.
        If CurrentIconSize = 0 And Me.mnuViewIconSizeMain.DropDownItems.Count > 0 Then Me.SetIconSize(mnuViewIconSizeMain.DropDownItems.Item(0), New EventArgs)
        ' fill column header names with titles
        For i = 1 To UBound(AppState.ColumnTitles)
            ' Index 0 of ColumnTitles is not filled by this loop. Each header title comes from a
            ' key built by formatting the index with a format string from the string table.
            AppState.ColumnTitles(i) = DialogHelper.GetText(StringTable.GetString(1524), "Column.Header." + Format(i, StringTable.GetString(21005)))
        Next i

        ' set left position of listview column headers
        For i = 1 To 3
            ' Places each value label 10 pixels past the widest caption. For example, caption
            ' widths of 60, 85 and 70 give j = 85 and a Left of 95.
            lblValues(i - 1).Left = j + 10
        Next i
        Me.mnuEditMan.Text = tlsLeft_EditMan.ToolTipText
        Me.mnuID3Data1.Text = Me.mnuContext_ID3Data.Text
        ' Each tooltip joins the menu text, the localized text of the button's Tag and one more
        ' string, then drops every occurrence of the string under key 11008. ApplyDeleteAction
        ' stores the chosen action in tlsMain_DelList.Tag, so the delete tooltip follows that
        ' action.
        Me.tlsMain_OpenFile.ToolTipText = Replace(Me.mnuOpenFile.Text + " " + DialogHelper.GetText(StringTable.GetString(10590), Me.tlsMain_OpenFile.Tag.ToString) + StringTable.GetString(21026), StringTable.GetString(11008), "", 1, -1, CompareMethod.Binary)
        Me.tlsMain_DelList.ToolTipText = Replace(Me.mnuDelList.Text + " " + DialogHelper.GetText(StringTable.GetString(10590), Me.tlsMain_DelList.Tag.ToString) + StringTable.GetString(21026), StringTable.GetString(11008), "", 1, -1, CompareMethod.Binary)
        Me.tlsMain_TakeChanges.ToolTipText = Replace(Me.mnuTakeChanges.Text + " " + DialogHelper.GetText(StringTable.GetString(10590), Me.tlsMain_TakeChanges.Tag.ToString) + StringTable.GetString(21026), StringTable.GetString(11008), "", 1, -1, CompareMethod.Binary)

        Me.tlsMain_lstApplyTo.ToolTipText = DialogHelper.GetText(StringTable.GetString(21029), "Apply.To.ToolTip")
        ' fillFilesSelected reads the selected index of this combo as 0 for every item, 1 for
        ' selected items and 2 for unselected items, so the three entries must stay in this order.
        ControlHelper.FillComboBox((Me.tlsMain_lstApplyTo), Replace(mnuDelList1.Text + " or " + mnuDelList2.Text + " or " + mnuDelList3.Text, StringTable.GetString(11008), "", 1, -1, CompareMethod.Binary), 1)

        Me.hlpProvider1.HelpNamespace = (AppState.ApplicationFolder + StringTable.GetString(21065) + AppState.HelpPrefix + StringTable.GetString(21076))
        ' The status text is rebuilt from the title template each time, so the placeholders are
        ' present again before the counts are filled in.
        Me.stbMain.Items(StringTable.GetString(6457)).Text = AppState.ColumnTitles(1)
        ' The three values are passed in this order, as refreshPreview does: items in the list,
        ' folders and changed names.
        Me.stbMain.Items(StringTable.GetString(6457)).Text = ControlHelper.FormatText(Me.stbMain.Items(StringTable.GetString(6457)).Text, New Object() {CStr(Me.lstFiles.Items.Count), Me.FolderCount.ToString, Me.ChangedNameCount.ToString})
    End Sub

    ''' <summary>
    ''' Thumbnails are cached in imgListPreview under each item's Name, so a file is only read the
    ''' first time it is seen. On a later call, only items missing from the cache load a thumbnail.
    ''' </summary>
    Private Sub LoadPreviewImages()
        Dim i As Integer = 0
        Dim blnError As Boolean
        Dim strKey As String
        Dim imgPreview As Image
        For i = 0 To Me.lstFiles.Items.Count - 1
            blnError = False
            strKey = Me.lstFiles.Items(i).Name

            ' If a thumbnail fails, blnError is set and the item gets the placeholder key instead
            ' of a key with no image.
            If Not Me.imgListPreview.Images.ContainsKey(strKey) Then
                Application.DoEvents()
                Try
                    imgPreview = ImageScaler.GetThumbnail(strKey, CurrentIconSize)
                    ' Not disposed: an image list whose handle is not made yet keeps the image
                    ' itself and reads it when it is first drawn.
                    Me.imgListPreview.Images.Add(strKey, imgPreview)
                Catch ex As Exception
                    blnError = True
                End Try
            End If
            ' In details view, or with no icon size, the dummy list is attached so every item's
            ' key can be set to the placeholder (key 20087), column 0 is collapsed, and then both
            ' lists are detached. This runs only while a large image list is attached.
            If mnuViewDetails.Checked = True Or CurrentIconSize = 0 Then
                ' Runs once per call at most, because the first pass detaches LargeImageList and
                ' later passes find it empty.
                If Not IsNothing(Me.lstFiles.LargeImageList) Then
                    Dim k As Integer
                    Me.lstFiles.SmallImageList = Me.imgListPreviewDummy
                    Me.lstFiles.LargeImageList = Me.imgListPreviewDummy
                    For k = 0 To Me.lstFiles.Items.Count - 1
                        Me.lstFiles.Items(k).ImageKey = StringTable.GetString(20087)
                    Next k
                    Me.lstFiles.Columns(0).Width = 0
                    Me.lstFiles.SmallImageList = Nothing
                    Me.lstFiles.LargeImageList = Nothing
                End If

            Else
                ' The image lists are attached only once at least one thumbnail exists and none is
                ' attached yet, so an attached list is not replaced each pass.
                If Me.imgListPreview.Images.Count > 0 And (Me.lstFiles.LargeImageList Is Nothing) Then
                    Me.lstFiles.SmallImageList = Me.imgListPreview
                    Me.lstFiles.LargeImageList = Me.imgListPreview
                End If
                Me.lstFiles.Items(i).ImageKey = CStr(IIf(blnError = False, strKey, StringTable.GetString(20087)))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Takes an action key either as a String sender, when called from code, or from a clicked menu
    ''' item. A menu item's Tag is preferred over its Name. A missing Tag makes ToString fail, and
    ''' the empty Catch then keeps the Name.
    ''' </summary>
    Private Sub ApplyDeleteAction(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    mnuDelList1.Click, mnuDelList2.Click, mnuDelList3.Click, mnuDelList4.Click, mnuDelList5.Click, _
    tlsMain_DelList_All.Click, tlsMain_DelList_Selected.Click, tlsMain_DelList_Unselected.Click,
    tlsMain_DelList_Changed.Click, tlsMain_DelList_Unchanged.Click
        Dim dlgMsg As MsgBoxResult
        Dim blnRemoveSelected As Boolean
        Dim i As Integer
        Dim strDelListAction As String = ""
        If TypeOf sender Is String Then
            strDelListAction = sender.ToString
        Else
            strDelListAction = (CType(sender, ToolStripMenuItem).Name)
            Try
                strDelListAction = (CType(sender, ToolStripMenuItem).Tag.ToString)
            Catch
            End Try
            Me.tlsMain_DelList.ToolTipText = Replace(Me.mnuDelList.Text + " " + CType(sender, ToolStripMenuItem).Text + StringTable.GetString(21026), StringTable.GetString(11008), "", 1, -1, CompareMethod.Binary)
        End If

        Me.tlsMain_DelList.Tag = strDelListAction
        Select Case strDelListAction
            Case StringTable.GetString(13500)
                ' With no changed names, no prompt is shown and dlgMsg keeps its default, which is
                ' neither Cancel nor Yes. The list is then cleared and nothing is committed.
                If Me.ChangedNameCount > 0 Then dlgMsg = CType(MsgBox(DialogHelper.GetText(StringTable.GetString(1524), "One.ormore.recordings.from.your.list.will.be.deleted" + vbNewLine + "Do.you.really.want.to.take.these.changes.now." + vbNewLine + vbNewLine + vbNewLine + "Click.No.to.delete.the.single.items.one.by.one"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(21128))), MsgBoxResult)
                If dlgMsg = MsgBoxResult.Cancel Then Exit Sub
                If dlgMsg = MsgBoxResult.Yes Then ChangeHistory.Commit(-1)
                Me.lstFiles.Items.Clear()

            ' One branch serves both selected and unselected removal: blnRemoveSelected is True
            ' only for key 13540. The prompt appears once, and only if at least one item to be
            ' removed has a changed name. Answering No removes items without committing them.
            Case StringTable.GetString(13540), StringTable.GetString(13580)
                blnRemoveSelected = strDelListAction = StringTable.GetString(13540)
                dlgMsg = MsgBoxResult.No
                For i = 0 To Me.lstFiles.Items.Count - 1
                    If Me.lstFiles.Items(i).Selected = blnRemoveSelected And Me.lstFiles.Items(i).SubItems(2).Text <> Me.lstFiles.Items(i).SubItems(3).Text Then
                        dlgMsg = CType(MsgBox(DialogHelper.GetText(StringTable.GetString(1524), "One.ormore.recordings.from.your.list.will.be.deleted" + vbNewLine + "Do.you.really.want.to.take.these.changes.now." + vbNewLine + vbNewLine + vbNewLine + "Click.No.to.delete.the.single.items.one.by.one"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(21128))), MsgBoxResult)
                        If dlgMsg = MsgBoxResult.Cancel Then Exit Sub
                        Exit For
                    End If
                Next i
                i = 0
                Me.lstFiles.BeginUpdate()
                ' i only advances when an item is kept, because RemoveAt shifts the next item into
                ' slot i. For example, with A and B selected and C not, i stays 0 while A and B
                ' go, and then C moves it to 1. Commit(i) gets the index of the item as it stands
                ' after the earlier removals.
                Do While i < Me.lstFiles.Items.Count
                    If Me.lstFiles.Items(i).Selected = blnRemoveSelected Then
                        If dlgMsg = MsgBoxResult.Yes Then ChangeHistory.Commit(i)
                        Me.lstFiles.Items.RemoveAt(i)
                    Else
                        i += 1
                    End If
                Loop
                Me.lstFiles.EndUpdate()

            Case StringTable.GetString(13620)
                ' Removing the changed items does nothing unless ChangedNameCount is above zero.
                If Me.ChangedNameCount > 0 Then dlgMsg = CType(MsgBox(DialogHelper.GetText(StringTable.GetString(1524), "One.ormore.recordings.from.your.list.will.be.deleted" + vbNewLine + "Do.you.really.want.to.take.these.changes.now." + vbNewLine + vbNewLine + vbNewLine + "Click.No.to.delete.the.single.items.one.by.one"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.DefaultButton3, DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(21128))), MsgBoxResult) Else Exit Sub
                If dlgMsg = MsgBoxResult.Cancel Then Exit Sub
                i = 0
                Do While i < Me.lstFiles.Items.Count
                    If Me.lstFiles.Items(i).SubItems(2).Text <> Me.lstFiles.Items(i).SubItems(3).Text Then
                        If dlgMsg = MsgBoxResult.Yes Then ChangeHistory.Commit(i)
                        Me.lstFiles.Items.RemoveAt(i)
                    Else
                        i += 1
                    End If
                Loop

            ' Unchanged items are removed without a prompt, since they hold no pending name
            ' change.
            Case StringTable.GetString(13660)
                i = 0
                Do While i < Me.lstFiles.Items.Count
                    If Me.lstFiles.Items(i).SubItems(2).Text = Me.lstFiles.Items(i).SubItems(3).Text Then Me.lstFiles.Items.RemoveAt(i) Else i += 1
                Loop

        End Select

        Me.lbl2_1.Text = ""
        ' Runs after every action, including a cancelled prompt that returns early. refreshPreview
        ' refreshes the view after the list has changed.
        Me.refreshPreview()
    End Sub

    Private Sub HideExtraColumns()
        ' Columns 0 to 7 keep their widths. Every column from index 8 on is collapsed to width 0.
        Dim intCounter As Integer = 8
        Dim i As Integer
        For i = intCounter To Me.lstFiles.Columns.Count - 1
            Me.lstFiles.Columns(i).Width = 0
        Next i
    End Sub

    Private Sub LoadExifDates()
        Dim i As Integer = 0
        For i = 0 To Me.lstFiles.Items.Count - 1
            ' Waits while _isBusy2 is set, pumping messages so the other work can finish. Nothing
            ' in this loop ever clears the flag.
            Do While _isBusy2
                Application.DoEvents()
            Loop
            ' An empty EXIF column is not loaded yet; Resolve writes the date, or key 21163's text
            ' when the file has none.
            If Me.lstFiles.Items(i).SubItems(6).Text = "" Then
                ExifDates.ReadDateTaken(i)
            End If
            Application.DoEvents()
        Next i
    End Sub

    ''' <summary>
    ''' Rebuilds aodFilesSelected and _nameIndex from scratch, covering only the items chosen by the
    ''' "apply to" combo. _nameIndex maps each sort key to its list index. Because it is a
    ''' SortedList, walking it yields the items ordered by their key.
    ''' </summary>
    Public Sub fillFilesSelected(Optional ByVal intColumn As Integer = -1)
        Dim strName As String = ""

        aodFilesSelected = New Collection
        _nameIndex = New SortedList
        Dim i As Integer = 0
        Dim lviTMP As ListViewItem
        For i = 0 To Me.lstFiles.Items.Count - 1
            lviTMP = Me.lstFiles.Items(i)
            If Me.tlsMain_lstApplyTo.SelectedIndex = 0 Or (Me.tlsMain_lstApplyTo.SelectedIndex = 1 And lviTMP.Selected = True) Or (Me.tlsMain_lstApplyTo.SelectedIndex = 2 And lviTMP.Selected = False) Then
                Select Case intColumn
                    Case -1
                        strName = lviTMP.Name
                    Case -2
                        ' The list index is added as four digits, so i = 7 gives "0007". This
                        ' keeps keys for equal names distinct, which SortedList.Add needs, and
                        ' keeps them in list order.
                        strName = lviTMP.Name + Format(CType(i, Decimal), "0000")
                    Case 4, 5, 6
                        ' An empty EXIF column is filled on demand, so sorting by date does not
                        ' depend on LoadExifDates having reached this item.
                        If intColumn = 6 And lviTMP.SubItems(intColumn).Text.Trim = "" Then lviTMP.SubItems(6).Text = ExifDates.ReadDateTaken(i)
                        ' Text matching the pattern under key 21180 is stripped from the column
                        ' text, and a space and the four-digit index are appended. Items with
                        ' equal text still get distinct keys that sort in list order.
                        strName = Regex.Replace(lviTMP.SubItems(intColumn).Text, StringTable.GetString(21180), "") + Chr(32)
                        strName = strName + Format(CType(i, Decimal), "0000")
                End Select
                _nameIndex.Add(strName, i)
                CollectionBuilder.AddItem(aodFilesSelected, strName, (i.ToString))
            End If

            lviTMP = Nothing
        Next i
    End Sub

    ''' <summary>
    ''' mnuDelList's text starts every delete tooltip. mnuViewDetails being checked makes
    ''' LoadPreviewImages drop the image lists.
    ''' </summary>
    Public WithEvents mnuDelList As ToolStripMenuItem
    Public WithEvents mnuViewDetails As ToolStripMenuItem
    Public WithEvents mnuEditMan As ToolStripMenuItem

End Class 'frmMain
