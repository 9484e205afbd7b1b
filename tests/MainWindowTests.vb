Imports App

''' <summary>
''' The main window: start and close, the ways of loading files, the list operations and views.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests

    ''' <summary>
    ''' Read on each use, so it follows AppState.MainForm when a test replaces the main form.
    ''' </summary>
    Private Shared ReadOnly Property Main As frmMain
        Get
            Return AppState.MainForm
        End Get
    End Property

    ''' <summary>Waits for the list's background workers (thumbnails, EXIF dates) to finish.</summary>
    Private Shared Sub WaitForWorkers()
        ' Checks up to 100 times, 50 ms apart, about five seconds in all; on timeout it returns
        ' without error and the caller's assertions decide.
        For i = 1 To 100
            If Not Ui.Run(Function() Main.bgwPreview.IsBusy OrElse Main.bgwEXIFDates.IsBusy) Then Exit Sub
            Threading.Thread.Sleep(50)
        Next
    End Sub

    ''' <summary>Names (column 2) of the list rows in list order.</summary>
    Private Shared Function Names() As String
        ' An empty list gives an empty string.
        Return String.Join(",", Ui.Column(2))
    End Function

    <Fact>
    Public Sub StartCreatesMainWindowAndReadsSettingsSavedAtClose()
        Assert.True(Ui.Run(Function() Main.Visible))
        Assert.StartsWith(Ui.DataHome, AppState.SettingsFolder)
        Dim first = Main
        ' Grid lines and the large-icon view are on when the window closes.
        Ui.Run(Sub()
                   ' The assistant form is closed before the main window's closing runs.
                   AppState.AssistantForm.Close()
                   ' Grid lines are switched on only when off, so they are on at close whatever
                   ' the earlier state.
                   If Not first.mnuGridLines.Checked Then first.mnuGridLines.PerformClick()
                   first.mnuViewIcons.PerformClick()
                   ' Raising OnFormClosing runs the closing save while the first window stays open
                   ' for the rest of the test and later tests.
                   Ui.Raise(first, "OnFormClosing", New FormClosingEventArgs(CloseReason.UserClosing, False))
               End Sub)
        Assert.Equal("1", IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(21445), AppState.SettingsFile))

        ' The next start reads them, shows the trial notice with its countdown (its button waits),
        ' and its close the end-of-trial notice.
        Dim nag = False
        Dim endTag As Object = Nothing
        ' Returning False lets each form open normally; the answer only inspects frmInfo.
        Ui.Answer(Function(f)
                      Dim info = TryCast(f, frmInfo)
                      ' The notice counts as shown with its countdown when its timer runs while
                      ' the wait button is still disabled.
                      If info IsNot Nothing AndAlso info.timMain.Enabled AndAlso Not info.cmdWait.Enabled Then nag = True
                      Return False
                  End Function)
        Ui.OnDialog(Of frmEndTest)(Sub(d)
                                       endTag = d.Tag
                                       d.cmdClose.PerformClick()
                                   End Sub)
        ' A fault in the start fails the test (without a handler Mono ends the UI thread's loop).
        Dim fault As Threading.ThreadExceptionEventHandler = Sub(s, e) Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(e.Exception).Throw()
        AddHandler Application.ThreadException, fault
        Dim read() As Boolean
        Try
            read = Ui.Run(Function()
                              ' A new process starts with no column titles.
                              Array.Clear(AppState.ColumnTitles, 0, AppState.ColumnTitles.Length)
                              Dim nextStart As New frmMain
                              AppState.MainForm = nextStart
                              nextStart.Show()
                              ' The three values are read right after Show, before Close ends the
                              ' second window.
                              Dim r = {nextStart.lstFiles.GridLines, nextStart.mnuGridLines.Checked, nextStart.lstFiles.View = View.LargeIcon}
                              nextStart.Close()
                              Return r
                          End Function)
        Finally
            ' The first window becomes the main form again, and grid lines and the large-icon view
            ' are toggled back.
            Ui.Run(Sub()
                       AppState.MainForm = first
                       first.mnuGridLines.PerformClick()
                       first.mnuViewDetails.PerformClick()
                   End Sub)
            Ui.ClearAnswers()
            RemoveHandler Application.ThreadException, fault
        End Try
        Assert.Equal({True, True, True}, read)
        Assert.True(nag)
        Assert.Equal(StringTable.GetString(3230), endTag)
    End Sub

    <Fact>
    Public Sub LoadsFolderFilesOnceWithSubfoldersAndHiddenFilesAsSet()
        ' Files are created out of order; ".hidden" and the subfolder file appear only with the
        ' matching options.
        Dim dir = Ui.NewFolder("b.txt", "a.txt", ".hidden", "sub/c.txt")
        Ui.LoadIntoList(dir)
        ' Rows come back sorted by name, not in creation order.
        Assert.Equal("a.txt,b.txt", Names())
        ' Loading again with subfolders adds only c.txt.
        Ui.LoadIntoList(dir, True)
        Assert.Equal("a.txt,b.txt,c.txt", Names())
        ' Loading again adds no row twice; hidden files come when ShowHiddenFiles (show hidden) is on.
        Dim before = AppState.ShowHiddenFiles
        Try
            AppState.ShowHiddenFiles = True
            ' LoadFiles is called directly, so ShowHiddenFiles is read as set here.
            Ui.Run(Sub() FileList.LoadFiles(dir, True))
        Finally
            AppState.ShowHiddenFiles = before
        End Try
        ' Ordinal order puts ".hidden" before the letters, so the comparison does not depend on
        ' the list's own sort.
        Assert.Equal(".hidden,a.txt,b.txt,c.txt", String.Join(",", Ui.Column(2).OrderBy(Function(s) s, StringComparer.Ordinal)))
        ' Rows are keyed by full path.
        Dim row = Ui.Run(Function() Main.lstFiles.Items(Path.Combine(dir, "a.txt")))
        ' A row has 21 subitems.
        Assert.Equal(21, row.SubItems.Count)
        ' Column 1 holds the folder with a trailing separator.
        Assert.Equal(dir & Path.DirectorySeparatorChar, row.SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Empties the list, clicks item, lets answer (True when it handled the form) drive the modal
    ''' dialog that opens, and returns the names then listed.
    ''' </summary>
    Private Shared Function OpenWith(item As ToolStripItem, answer As Func(Of Form, Boolean)) As String
        ' Loading an empty new folder clears the list first, so only the files the dialog brings
        ' are counted.
        Ui.LoadIntoList(Ui.NewFolder())
        Ui.Answer(answer)
        Try
            Ui.Run(Sub() item.PerformClick())
        Finally
            Ui.ClearAnswers()
        End Try
        Return Names()
    End Function

    <Fact>
    Public Sub StandardOpenLoadsChosenFolderWithSubfolders()
        Dim dir = Ui.NewFolder("a.txt", "b.txt", "sub/c.txt")
        ' Entering a folder ticks All; with Subfolders its whole tree loads.
        Assert.Equal("a.txt,b.txt,c.txt", OpenWith(Main.tlsMain_OpenFile_Standard,
            Function(f)
                ' The standard dialog sits as a control inside the form that opens; other forms
                ' are left alone by returning False.
                Dim d = f.Controls.OfType(Of frmOpenStandard)().FirstOrDefault()
                If d Is Nothing Then Return False
                d.DlgFileName = dir
                f.AcceptButton.PerformClick()
                d.chkSubFolders.Checked = True
                f.AcceptButton.PerformClick()
                Return True
            End Function))
    End Sub

    <Fact>
    Public Sub PowerOpenLoadsFolderFilesWithOrWithoutSubfolders()
        Dim dir = Ui.NewFolder("a.txt", "b.txt", "sub/c.txt")
        ' Storing the folder as the last one used makes frmOpenPower open on it.
        IniFile.SaveValue("OpenPower", "LastFolder", dir, AppState.SettingsFile)
        Dim open = Function(subfolders As Boolean) OpenWith(Main.tlsMain_OpenFile_Power,
            Function(f)
                Dim d = TryCast(f, frmOpenPower)
                If d Is Nothing Then Return False
                d.chkAllFiles.Checked = True
                d.chkSubFolders.Checked = subfolders
                d.cmdOpen.PerformClick()
                Return True
            End Function)
        Assert.Equal("a.txt,b.txt", open(False))
        Assert.Equal("a.txt,b.txt,c.txt", open(True))
    End Sub

    <Fact>
    Public Sub OpenFromListLoadsListedPaths()
        Dim dir = Ui.NewFolder("a.txt", "b.txt", "c.txt")
        Dim list = Path.Combine(dir, "list.lst")
        ' The list holds a name relative to its own folder, a quoted full path and an empty line;
        ' the expected result shows both paths resolved and the empty line ignored, with b.txt
        ' left out.
        File.WriteAllLines(list, {"a.txt", """" & Path.Combine(dir, "c.txt") & """", ""})
        Assert.Equal("a.txt,c.txt", OpenWith(Main.mnuOpenFromList, Ui.FileDialogAnswer(list)))
    End Sub

    <Fact>
    Public Sub DropLoadsPathsAndCancelStopsIt()
        ' 150 files, named 000.txt to 149.txt.
        Dim many = Ui.NewFolder(Enumerable.Range(0, 150).Select(Function(i) i.ToString("000") & ".txt").ToArray())
        Dim other = Ui.NewFolder("z.txt")
        Ui.LoadIntoList(Ui.NewFolder())
        ' drop raises OnDragDrop with a FileDrop data object built from the given paths.
        Dim drop = Sub(paths() As String) Ui.Raise(Main.lstFiles, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
        ' One file plus a folder of 150 gives 151 rows.
        Ui.Run(Sub() drop({Path.Combine(other, "z.txt"), many}))
        Assert.Equal(151, Ui.Column(2).Length)
        ' The cancel button, pressed while the first folder loads, stops the drop.
        Ui.LoadIntoList(Ui.NewFolder())
        Ui.Run(Sub()
                   ' BeginInvoke queues the cancel click, which runs when the UI thread processes
                   ' messages while the drop is under way.
                   Main.BeginInvoke(New MethodInvoker(Sub() Main.tlsLeft_CancelAction.PerformClick()))
                   drop({many, other})
               End Sub)
        ' 100 of the 150 rows load before the cancel takes hold, the second path is not loaded,
        ' and the cancel flag is back at zero afterwards.
        Assert.Equal(100, Ui.Column(2).Length)
        Assert.Equal(0, AppState.CancelFlag)
    End Sub

    <Fact>
    Public Sub RemoveFromListByEachMode()
        Dim dir = Ui.NewFolder("a.txt", "b.txt", "c.txt", "d.txt")
        ' Rows b and d are selected, rows c and d have a pending new name.
        Dim prepare = Sub()
                          ' prepare reloads the same four files for each mode.
                          Ui.LoadIntoList(dir)
                          Ui.Run(Sub()
                                     For Each i In Main.lstFiles.Items.Cast(Of ListViewItem)()
                                         ' Odd indexes select b and d; indexes 2 and 3 give c and
                                         ' d a pending name.
                                         i.Selected = (i.Index Mod 2 = 1)
                                         If i.Index >= 2 Then i.SubItems(3).Text = "new" & i.Index
                                     Next
                                     Main.refreshPreview()
                                 End Sub)
                      End Sub
        Dim remove = Function(item As ToolStripMenuItem) As String
                         prepare()
                         Ui.Run(Sub() item.PerformClick())
                         Return Names()
                     End Function
        ' Any question during these removals is answered No; Finally puts Yes back for later
        ' tests.
        Ui.MessageAnswer = DialogResult.No
        Try
            ' mnuDelList1 removes every row, mnuDelList2 the selected b and d, the unselected mode
            ' a and c, mnuDelList4 the renamed c and d, and the unchanged mode a and b.
            Assert.Equal("", remove(Main.mnuDelList1))
            Assert.Equal("a.txt,c.txt", remove(Main.mnuDelList2))
            Assert.Equal("b.txt,d.txt", remove(Main.tlsMain_DelList_Unselected))
            Assert.Equal("a.txt,b.txt", remove(Main.mnuDelList4))
            Assert.Equal("c.txt,d.txt", remove(Main.tlsMain_DelList_Unchanged))
            ' The split button repeats the last mode chosen.
            prepare()
            ' After the unchanged mode, the split button's own click removes a and b again.
            Ui.Run(Sub() Main.tlsMain_DelList.PerformButtonClick())
            Assert.Equal("c.txt,d.txt", Names())
        Finally
            Ui.MessageAnswer = DialogResult.Yes
        End Try
    End Sub

    <Fact>
    Public Sub RemoveOneRowAsksWhenItsNameIsPending()
        Dim dir = Ui.NewFolder("a.txt", "b.txt")
        Ui.LoadIntoList(dir)
        Ui.Run(Sub()
                   ' Row 0 is focused and given a pending name, so the single-row removal has a
                   ' pending name to ask about.
                   Main.lstFiles.FocusedItem = Main.lstFiles.Items(0)
                   Main.lstFiles.Items(0).SubItems(3).Text = "x.txt"
                   Main.refreshPreview()
               End Sub)
        ' Cancel keeps the row (Mono's message box gives its No button the Cancel result).
        Ui.MessageAnswer = DialogResult.Cancel
        Try
            Ui.Run(Sub() Main.mnuContext_Del1File.PerformClick())
        Finally
            Ui.MessageAnswer = DialogResult.Yes
        End Try
        Assert.Equal("a.txt,b.txt", Names())
        ' With the answer back at Yes the row goes, while the file stays on disk.
        Ui.Run(Sub() Main.mnuContext_Del1File.PerformClick())
        Assert.Equal("b.txt", Names())
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
    End Sub

    <Fact>
    Public Sub EditNewNameByDialogAndInPlace()
        Ui.LoadIntoList(Ui.NewFolder("a.txt", "b.txt"))
        Ui.Run(Sub() Main.lstFiles.FocusedItem = Main.lstFiles.Items(1))
        Ui.OnDialog(Of frmEditMan)(Sub(d)
                                       ' The ? is dropped from the typed name, giving c.txt in
                                       ' column 3.
                                       d.txtNewName.Text = "c?.txt"
                                       d.cmdOK.PerformClick()
                                   End Sub)
        Ui.Run(Sub() Main.mnuEditMan.PerformClick())
        Assert.Equal("a.txt,c.txt", String.Join(",", Ui.Column(3)))
        ' In place, in the large-icon view: a cancelled edit keeps the name.
        Ui.Run(Sub()
                   Main.mnuViewIcons.PerformClick()
                   Main.lstFiles.FocusedItem = Main.lstFiles.Items(0)
                   ' A Nothing label is a cancelled edit and keeps the name; the second edit drops
                   ' * from d*.txt.
                   Ui.Raise(Main.lstFiles, "OnAfterLabelEdit", New LabelEditEventArgs(0, Nothing))
                   Ui.Raise(Main.lstFiles, "OnAfterLabelEdit", New LabelEditEventArgs(0, "d*.txt"))
                   Main.mnuViewDetails.PerformClick()
               End Sub)
        Assert.Equal("d.txt,c.txt", String.Join(",", Ui.Column(3)))
        ' Two rows now carry a name different from the current one: a to d and b to c.
        Assert.Equal(2, Ui.Run(Function() Main.ChangedNameCount))
    End Sub

    <Fact>
    Public Sub DragReorderDropsRowAtMarker()
        Ui.LoadIntoList(Ui.NewFolder("a.txt", "b.txt", "c.txt", "d.txt"))
        ' The mouse goes down 2 pixels inside the source row, moves to 2 pixels inside the target
        ' row's top or bottom edge, and is released there.
        Dim drag = Sub(from As Integer, onto As Integer, below As Boolean)
                       Ui.Run(Sub()
                                  Dim lst = Main.lstFiles
                                  Dim src = lst.Items(from).GetBounds(ItemBoundsPortion.Entire)
                                  Dim dst = lst.Items(onto).GetBounds(ItemBoundsPortion.Entire)
                                  Dim y = If(below, dst.Bottom - 2, dst.Top + 2)
                                  lst.FocusedItem = lst.Items(from)
                                  Ui.Raise(lst, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, src.Left + 5, src.Top + 2, 0))
                                  Ui.Raise(lst, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, src.Left + 5, y, 0))
                                  Ui.Raise(lst, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, src.Left + 5, y, 0))
                              End Sub)
                   End Sub
        ' a.txt dropped below c.txt gives b, c, a, d.
        drag(0, 2, True)
        Assert.Equal("b.txt,c.txt,a.txt,d.txt", Names())
        ' d.txt at index 3 dropped above index 1 (c.txt) gives b, d, c, a.
        drag(3, 1, False)
        Assert.Equal("b.txt,d.txt,c.txt,a.txt", Names())
    End Sub

    <Fact>
    Public Sub CopiesPathAndNamesOfFocusedRow()
        Dim dir = Ui.NewFolder("a.txt")
        Ui.LoadIntoList(dir)
        Dim copied = Ui.Run(Function()
                                Main.lstFiles.FocusedItem = Main.lstFiles.Items(0)
                                Main.lstFiles.Items(0).SubItems(3).Text = "n.txt"
                                Dim r As New List(Of String)
                                ' The three items copy the full path, the current name and the
                                ' pending name, each read from the clipboard straight after.
                                For Each m In {Main.mnuContext_CopyLink, Main.mnuContext_CopyName1, Main.mnuContext_CopyName2}
                                    m.PerformClick()
                                    r.Add(Clipboard.GetText())
                                Next
                                Return r
                            End Function)
        Assert.Equal({Path.Combine(dir, "a.txt"), "a.txt", "n.txt"}, copied)
    End Sub

    <Fact>
    Public Sub CtrlAAndCtrlTSelectAllAndInvert()
        Ui.LoadIntoList(Ui.NewFolder("a.txt", "b.txt", "c.txt"))
        Dim press = Function(k As Keys) As String
                       Return Ui.Run(Function()
                                         Ui.Raise(Main, "OnKeyDown", New KeyEventArgs(Keys.Control Or k))
                                         Return String.Join("", Main.lstFiles.Items.Cast(Of ListViewItem)().Select(Function(i) If(i.Selected, "1", "0")))
                                     End Function)
                   End Function
        ' Row 0 is deselected first, so the first Ctrl+A starts from no selection.
        Ui.Run(Sub() Main.lstFiles.Items(0).Selected = False)
        Assert.Equal("111", press(Windows.Forms.Keys.A))
        ' Clearing leaves the first row selected, as the details below the list always show one.
        Assert.Equal("100", press(Windows.Forms.Keys.A))
        ' With rows 0 and 1 selected, Ctrl+T inverts 110 to 001.
        Ui.Run(Sub() Main.lstFiles.Items(1).Selected = True)
        Assert.Equal("001", press(Windows.Forms.Keys.T))
    End Sub

    <Fact>
    Public Sub SortsByHeaderAndFromMenu()
        ' Sizes: a 5, bbb 7, cc 6 bytes.
        Ui.LoadIntoList(Ui.NewFolder("cc.txt", "a.txt", "bbb.txt"))
        ' header raises a column click for the given column index.
        Dim header = Sub(c As Integer) Ui.Run(Sub() Ui.Raise(Main.lstFiles, "OnColumnClick", New ColumnClickEventArgs(c)))
        header(2)
        Assert.Equal("a.txt,bbb.txt,cc.txt", Names())
        ' A second click on the same header reverses the order.
        header(2)
        Assert.Equal("cc.txt,bbb.txt,a.txt", Names())
        ' Entry 2n-1 sorts column n ascending (2n descending).
        Ui.Run(Sub() Main.mnuViewSorting.DropDownItems(13).PerformClick())
        ' This entry orders by size, smallest first: a 5, cc 6, bbb 7 bytes.
        Assert.Equal("a.txt,cc.txt,bbb.txt", Names())
        Assert.True(Ui.Run(Function() DirectCast(Main.mnuViewSorting.DropDownItems(13), ToolStripMenuItem).Checked))
        ' Unsorted keeps the order and newly loaded rows go to the end.
        Ui.Run(Sub() Main.mnuViewSortingUnsorted.PerformClick())
        Assert.True(Ui.Run(Function() Main.mnuViewSortingUnsorted.Checked))
        Ui.Run(Sub()
                   ' The new folder's row is appended after the unsorted rows.
                   FileList.LoadFiles(Ui.NewFolder("0.txt"), False)
                   Main.refreshPreview()
               End Sub)
        Assert.Equal("a.txt,cc.txt,bbb.txt,0.txt", Names())
        ' A date sort holds when the list is refreshed: a row loaded later goes to its place.
        Dim dated = Ui.NewFolder("x.txt", "y.txt")
        Dim later = Ui.NewFolder("z.txt")
        ' x.txt is newest, y.txt oldest, z.txt in between.
        File.SetLastWriteTime(Path.Combine(dated, "x.txt"), New Date(2020, 1, 3))
        File.SetLastWriteTime(Path.Combine(dated, "y.txt"), New Date(2020, 1, 1))
        File.SetLastWriteTime(Path.Combine(later, "z.txt"), New Date(2020, 1, 2))
        Ui.LoadIntoList(dated)
        ' Column 5 sorts by date, oldest first.
        header(5)
        Assert.Equal("y.txt,x.txt", Names())
        Ui.Run(Sub()
                   FileList.LoadFiles(later, False)
                   Main.refreshPreview()
               End Sub)
        Assert.Equal("y.txt,z.txt,x.txt", Names())
    End Sub

    <Fact>
    Public Sub ViewsColumnsThumbnailsAndIconSize()
        Dim dir = Ui.NewFolder("a.txt")
        ' A 40 by 20 JPEG, so the thumbnail has to be fitted into 48 by 48.
        Using bmp As New Bitmap(40, 20)
            bmp.Save(Path.Combine(dir, "p.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        ' Waiting before loading keeps workers from earlier tests out of this one.
        WaitForWorkers()
        Ui.LoadIntoList(dir)
        ' The icon sizes the language file offers fill the menu; choosing one is kept.
        Dim sizes = Ui.Run(Function() Main.mnuViewIconSizeMain.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray())
        Assert.Contains("48 x 48", sizes)
        Ui.Run(Sub()
                   Main.mnuViewIconSizeMain.DropDownItems(Array.IndexOf(sizes, "48 x 48")).PerformClick()
                   ' Switching to details with icons makes the list use the chosen size.
                   Main.mnuViewDetailsIcons.PerformClick()
               End Sub)
        Assert.Equal("48", IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(20957), AppState.SettingsFile))
        ' The thumbnail is made in the background.
        Dim thumb = Path.Combine(dir, "p.jpg")
        WaitForWorkers()
        Assert.Equal(New Size(48, 48), Ui.Run(Function() Main.imgListPreview.ImageSize))
        ' The image's thumbnail is keyed by its full path, while the text file gets a key from the
        ' string table.
        Assert.Equal(thumb, Ui.Run(Function() Main.lstFiles.Items(thumb).ImageKey))
        Assert.Equal(StringTable.GetString(20087), Ui.Run(Function() Main.lstFiles.Items(Path.Combine(dir, "a.txt")).ImageKey))
        ' Column 4 hidden and shown again; icons view shows the new name as the item text.
        Ui.Run(Sub() Main.mnuViewPreview.DropDownItems(3).PerformClick())
        Assert.Equal(0, Ui.Run(Function() Main.lstFiles.Columns(4).Width))
        Ui.Run(Sub() Main.mnuViewPreview.DropDownItems(3).PerformClick())
        Assert.Equal(200, Ui.Run(Function() Main.lstFiles.Columns(4).Width))
        Ui.Run(Sub() Main.mnuViewIcons.PerformClick())
        ' a.txt has no pending name, so the icon text equals the current name.
        Assert.Equal("a.txt", Ui.Run(Function() Main.lstFiles.Items(0).Text))
        Ui.Run(Sub()
                   Main.mnuViewDetails.PerformClick()
                   ' The script toolbar is hidden here and shown again just after, so later tests
                   ' see it.
                   Main.mnuShowTLSScript.PerformClick()
               End Sub)
        Assert.False(Ui.Run(Function() Main.tlsScript.Visible))
        Ui.Run(Sub() Main.mnuShowTLSScript.PerformClick())
    End Sub

    <Fact>
    Public Sub ExifDateColumnShowsDateTaken()
        Dim dir = Ui.NewFolder("a.txt")
        File.WriteAllBytes(Path.Combine(dir, "p.jpg"), JpegTaken("2021:05:06 07:08:09"))
        ' The first wait clears earlier workers; the second lets the EXIF worker fill column 6.
        WaitForWorkers()
        Ui.LoadIntoList(dir)
        WaitForWorkers()
        ' The text file's row shows a string table entry, and the JPEG's colon-separated stamp
        ' comes back with dashes between the date parts.
        Assert.Equal({StringTable.GetString(21163), "2021-05-06 07:08:09"}, Ui.Column(6))
    End Sub

    ''' <summary>A JPEG holding only an EXIF block with the date taken (little-endian TIFF).</summary>
    Private Shared Function JpegTaken(taken As String) As Byte()
        Dim tiff As New List(Of Byte)
        ' BitConverter writes in the machine's byte order, which matches the little-endian header
        ' on little-endian machines.
        Dim u16 = Sub(v As Integer) tiff.AddRange(BitConverter.GetBytes(CUShort(v)))
        Dim u32 = Sub(v As Integer) tiff.AddRange(BitConverter.GetBytes(CUInt(v)))
        ' After the 8-byte header, IFD0 at 8 takes 2 + 12 + 4 = 18 bytes (count, one entry, next
        ' offset), so the EXIF IFD starts at 26, and another 18 put the string at 44.
        tiff.AddRange({&H49, &H49, &H2A, 0}) : u32(8)
        ' IFD0 at 8: one entry pointing to the EXIF IFD at 26.
        u16(1) : u16(&H8769) : u16(4) : u32(1) : u32(26) : u32(0)
        ' EXIF IFD at 26: DateTimeOriginal, 20 ASCII bytes at 44.
        u16(1) : u16(&H9003) : u16(2) : u32(20) : u32(44) : u32(0)
        ' The stamp's 19 characters plus the closing zero make the 20 bytes the entry declares.
        tiff.AddRange(Text.Encoding.ASCII.GetBytes(taken & Chr(0)))
        ' The Exif identifier and two zero bytes come before the TIFF data; the offsets above
        ' count from the TIFF start.
        Dim app1 As New List(Of Byte)(Text.Encoding.ASCII.GetBytes("Exif" & Chr(0) & Chr(0)))
        app1.AddRange(tiff)
        ' The segment length counts its own two bytes and is written high byte first: TIFF 8 + 18
        ' + 18 + 20 = 64, app1 6 + 64 = 70, length 72.
        Dim jpg As New List(Of Byte)({&HFF, &HD8, &HFF, &HE1, CByte((app1.Count + 2) >> 8), CByte((app1.Count + 2) And &HFF)})
        jpg.AddRange(app1)
        ' The end-of-image marker closes the file with no image data.
        jpg.AddRange({&HFF, &HD9})
        Return jpg.ToArray()
    End Function
End Class
