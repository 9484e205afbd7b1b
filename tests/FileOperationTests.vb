Imports App

''' <summary>
''' Taking changes, undo, reject, history, copy/move, delete, attributes, duplicates and folder
''' synchronisation, each started from its main-window menu.
''' </summary>
<Collection("Program")>
Public Class FileOperationTests

    ''' <summary>Writes new (pending) names into column 3 as a rename dialog does, and refreshes.</summary>
    Private Sub SetNewNames(ParamArray names() As String)
        ' Names go to rows by position, so fewer names than rows leave the later rows' column 3 as
        ' it was, and more names than rows would fail at Items(i) with an out-of-range index.
        ' refreshPreview runs once, after all rows are written.
        Ui.Run(Sub()
                   For i = 0 To names.Length - 1
                       AppState.MainForm.lstFiles.Items(i).SubItems(3).Text = names(i)
                   Next
                   AppState.MainForm.refreshPreview()
               End Sub)
    End Sub

    ''' <summary>
    ''' Each test drives the form through a menu item's PerformClick, which runs the item's Click
    ''' handling as a user's click would.
    ''' </summary>
    Private Sub Click(item As ToolStripMenuItem)
        Ui.Run(Sub() item.PerformClick())
    End Sub

    <Fact>
    Public Sub TakeAllRenamesOnDiskAndUndoFromTheListRenamesBack()
        Dim dir = Ui.NewFolder("a.txt", "b.txt")
        Ui.LoadIntoList(dir)
        SetNewNames("a1.txt", "b1.txt")
        Click(AppState.MainForm.mnuTakeChanges1)
        Assert.True(File.Exists(Path.Combine(dir, "a1.txt")))
        Assert.True(File.Exists(Path.Combine(dir, "b1.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "a.txt")))
        ' After taking, column 2 holds the names now on disk, and the row's Name key follows the
        ' file to its new full path, which later lookups by path rely on.
        Assert.Equal({"a1.txt", "b1.txt"}, Ui.Column(2))
        Assert.Equal(Path.Combine(dir, "a1.txt"), Ui.Run(Function() AppState.MainForm.lstFiles.Items(0).Name))

        ' Undo puts the names one step back into the list; taking them renames the files back.
        Click(AppState.MainForm.mnuUndo)
        ' Undo only fills column 3 with the previous names; the files keep a1.txt and b1.txt until
        ' the next take renames them back.
        Assert.Equal({"a.txt", "b.txt"}, Ui.Column(3))
        Click(AppState.MainForm.mnuTakeChanges1)
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "a1.txt")))
    End Sub

    <Fact>
    Public Sub RejectAndRefusedRenamesLeaveTheFiles()
        Dim dir = Ui.NewFolder("a.txt", "b.txt", "c.txt")
        Ui.LoadIntoList(dir)

        ' Reject drops the pending names.
        SetNewNames("x.txt", "y.txt")
        Click(AppState.MainForm.mnuRejectChanges)
        ' All three rows fall back to their current names, including c.txt, which never got a
        ' pending name.
        Assert.Equal({"a.txt", "b.txt", "c.txt"}, Ui.Column(3))

        ' With "check existence" on, a rename onto an existing file is refused and listed.
        Dim listed As String() = Nothing
        ' The setting is shared by the tests of the collection, so its old value is kept here and
        ' put back in Finally, even if the take throws.
        Dim check = AppState.CheckTargetExists
        Try
            AppState.CheckTargetExists = True
            ' The answer is set up before the click that opens frmNotRenamed; it records the
            ' listed rows and presses Cancel.
            Ui.OnDialog(Of frmNotRenamed)(Sub(d)
                                              listed = d.lstNotRenamed.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                                              d.cmdCancel.PerformClick()
                                          End Sub)
            ' a.txt onto c.txt collides with an existing file and is refused, while b.txt onto
            ' b2.txt has no clash and goes through, so one path is listed.
            SetNewNames("c.txt", "b2.txt")
            Click(AppState.MainForm.mnuTakeChanges1)
        Finally
            AppState.CheckTargetExists = check
            Ui.ClearAnswers()
        End Try
        ' The list holds the refused file's full path, not just its name.
        Assert.Equal({Path.Combine(dir, "a.txt")}, listed)
        ' Each file made by NewFolder holds its own name as text, so matching content shows a.txt
        ' was left alone and c.txt was not overwritten.
        Assert.Equal("a.txt", File.ReadAllText(Path.Combine(dir, "a.txt")))
        Assert.Equal("c.txt", File.ReadAllText(Path.Combine(dir, "c.txt")))
        Assert.True(File.Exists(Path.Combine(dir, "b2.txt")))
        Assert.Equal({"a.txt", "b2.txt", "c.txt"}, Ui.Column(2))
    End Sub

    <Fact>
    Public Sub LoggedRenamesShowInHistoryNewestFirstAndTheTrialRefusesTheirUndo()
        Dim log = AppState.SettingsFolder & "History.txt"
        ' Deleting first makes the field check below read an entry written by this test;
        ' File.Delete does not throw when the file is absent.
        File.Delete(log)
        Dim dir = Ui.NewFolder("a.txt", "b.txt")
        Ui.LoadIntoList(dir)
        Dim keep = AppState.LogRenames
        Try
            AppState.LogRenames = True
            SetNewNames("a1.txt")
            Click(AppState.MainForm.mnuTakeChanges1)
            ' The timestamp has seconds: the second rename is logged a second later.
            Threading.Thread.Sleep(1000)
            ' Row 0 already carries a1.txt as its name, so this take renames only b.txt, giving
            ' two history entries in all.
            SetNewNames("a1.txt", "b1.txt")
            Click(AppState.MainForm.mnuTakeChanges1)
        Finally
            AppState.LogRenames = keep
        End Try
        ' A log line splits into four tab-separated fields.
        Assert.Equal(4, File.ReadAllLines(log)(0).Split(ControlChars.Tab).Length)

        Dim rows As String() = Nothing
        Dim row As String() = Nothing
        Dim black As Boolean
        Ui.OnDialog(Of frmHistory)(Sub(d)
                                       ' Each history row is reduced to its column 2 text plus
                                       ' whether its first column parses as a date, so the
                                       ' timestamps need not be matched exactly.
                                       rows = d.lstFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text & " " & IsDate(i.Text)).ToArray()
                                       ' Newest first puts the a.txt entry second, hence Items(1).
                                       Dim item = d.lstFiles.Items(1)
                                       row = {item.SubItems(2).Text, item.SubItems(3).Text}
                                       black = item.ForeColor = Color.Black
                                       ' Select the row as a click does, then undo (refused in the trial) and clear the log.
                                       item.Selected = True
                                       Ui.Raise(d.lstFiles, "OnClick", EventArgs.Empty)
                                       d.cmdUndoRenaming.PerformClick()
                                       ' Deleting the history empties the log file, which the last
                                       ' assertion checks as zero lines.
                                       d.cmdDeleteHistory.PerformClick()
                                       d.cmdClose.PerformClick()
                                   End Sub)
        Click(AppState.MainForm.mnuHistory)
        Assert.Equal({"b.txt True", "a.txt True"}, rows)
        Assert.Equal({"a.txt", "a1.txt"}, row)
        Assert.True(black)
        ' a1.txt still being there shows the undo from history renamed nothing.
        Assert.True(File.Exists(Path.Combine(dir, "a1.txt")))
        Assert.Equal(0, File.ReadAllLines(log).Length)
    End Sub

    <Fact>
    Public Sub CopyAndMoveTakeTheListFilesToTheTargetFolder()
        Dim dir = Ui.NewFolder("a.txt", "b.txt")
        Dim target = Ui.NewFolder()
        Ui.LoadIntoList(dir)
        ' Each call sets up a fresh frmSelAction answer before clicking, because each menu click
        ' opens the dialog anew and the answer must fill the target path and press OK.
        Dim copyOrMove = Sub(menu As ToolStripMenuItem, folder As String)
                             Ui.OnDialog(Of frmSelAction)(Sub(d)
                                                                 d.txtTargetPath.Text = folder
                                                                 d.cmdOK.PerformClick()
                                                             End Sub)
                             Click(menu)
                         End Sub
        copyOrMove(AppState.MainForm.mnuCopyFiles, target)
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.Equal("b.txt", File.ReadAllText(Path.Combine(target, "b.txt")))
        ' Copying leaves column 1 at the source folder; the column text ends in a separator, which
        ' TrimEnd removes before comparing.
        Assert.All(Ui.Column(1), Sub(folder) Assert.Equal(dir, folder.TrimEnd(Path.DirectorySeparatorChar)))

        ' Move into a second folder: the files leave, and the list follows them.
        Dim target2 = Ui.NewFolder()
        copyOrMove(AppState.MainForm.mnuMoveFiles, target2)
        Assert.False(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.Equal("a.txt", File.ReadAllText(Path.Combine(target2, "a.txt")))
        Assert.All(Ui.Column(1), Sub(folder) Assert.Equal(target2, folder.TrimEnd(Path.DirectorySeparatorChar)))
        ' After the move the rows are keyed by their new path, so the second row's Name points
        ' into target2.
        Assert.Equal(Path.Combine(target2, "b.txt"), Ui.Run(Function() AppState.MainForm.lstFiles.Items(1).Name))

        ' Take with options (rename as copies) is refused in the trial: nothing is copied.
        Dim target3 = Ui.NewFolder()
        ' Pending names give mnuTakeChanges2 changes to take; its dialog still opens, as shown
        ' records, yet target3 stays empty.
        SetNewNames("a1.txt", "b1.txt")
        Dim shown = False
        Ui.OnDialog(Of frmSelAction)(Sub(d)
                                            shown = True
                                            d.txtTargetPath.Text = target3
                                            d.cmdOK.PerformClick()
                                        End Sub)
        Click(AppState.MainForm.mnuTakeChanges2)
        Assert.True(shown)
        Assert.Empty(Directory.GetFiles(target3))
        ' The split button falls back to taking all changes.
        Assert.Equal(StringTable.GetString(14088), Ui.Run(Function() AppState.MainForm.tlsMain_TakeChanges.Tag.ToString()))
        ' The files in target2 keep their names, so the refused take renamed nothing.
        Assert.True(File.Exists(Path.Combine(target2, "a.txt")))
    End Sub

    <Fact>
    Public Sub DuplicatePairIsFoundAndTheCheckedFileDeleted()
        Dim dir = Ui.NewFolder()
        ' a.txt and b.txt have equal content; c.txt has the same length as them but other bytes,
        ' and d.txt differs in length, so one group of two is expected.
        File.WriteAllText(Path.Combine(dir, "a.txt"), "same")
        File.WriteAllText(Path.Combine(dir, "b.txt"), "same")
        File.WriteAllText(Path.Combine(dir, "c.txt"), "diff")
        File.WriteAllText(Path.Combine(dir, "d.txt"), "longer text")
        Ui.LoadIntoList(dir)
        Dim groups As String()() = Nothing
        Ui.OnDialog(Of frmFindDuplications)(Sub(d)
                                                   ' Each top-level node is one group; its child paths
                                                   ' are sorted so the comparison does not depend on
                                                   ' the order the scan added them.
                                                   groups = d.tvwIdentical.Nodes.Cast(Of TreeNode)().Select(Function(g) g.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).OrderBy(Function(t) t).ToArray()).ToArray()
                                                   ' Which of the pair comes first is not fixed, so the
                                                   ' check afterwards only counts that exactly one of
                                                   ' the two survives.
                                                   d.tvwIdentical.Nodes(0).Nodes(0).Checked = True
                                                   d.optDeleteMarked.Checked = True
                                                   d.cmdOK.PerformClick()
                                               End Sub)
        Click(AppState.MainForm.mnuFindDuplications)
        Assert.Equal({Path.Combine(dir, "a.txt"), Path.Combine(dir, "b.txt")}, Assert.Single(groups))
        Assert.Equal(1, {"a.txt", "b.txt"}.Count(Function(n) File.Exists(Path.Combine(dir, n))))
        ' The deleted file's row leaves the list, four rows becoming three.
        Assert.Equal(3, Ui.Column(2).Length)
    End Sub

    <Fact>
    Public Sub SyncCopiesTheNewerFileEachWayAndHonoursTheChosenActions()
        ' The scan's file pattern is a hidden string; the files carry the name its stand-in matches.
        Dim name = StringTable.GetString(33052)
        ' Folder 1 is on both sides and newer on the left, folder 2 newer on the right, folder 3
        ' only on the left, and folder 4 newer on the left but set to no action below.
        Dim left = Ui.NewFolder(Path.Combine("1", name), Path.Combine("2", name), Path.Combine("3", name), Path.Combine("4", name))
        Dim right = Ui.NewFolder(Path.Combine("1", name), Path.Combine("2", name), Path.Combine("4", name))
        File.WriteAllText(Path.Combine(left, "1", name), "left new")
        File.WriteAllText(Path.Combine(right, "2", name), "right new")
        File.WriteAllText(Path.Combine(left, "4", name), "left new")
        ' Backdating the older copies by one day makes the newer side plain from the last write
        ' time alone.
        For Each older In {Path.Combine(left, "2", name), Path.Combine(right, "1", name), Path.Combine(right, "4", name)}
            File.SetLastWriteTime(older, Now.AddDays(-1))
        Next
        Dim actions As String() = Nothing
        Ui.OnDialog(Of frmSynchronize)(Sub(d)
                                           d.txtPath_0.Text = left
                                           d.txtPath_1.Text = right
                                           d.chkIncludeSubFolders.Checked = True
                                           d.cmdNext.PerformClick()
                                           ' Sorting by Tag gives the row order, folder 1 to 4,
                                           ' that the indexes below and the expected actions use.
                                           Dim rows = d.lstResult.Items.Cast(Of ListViewItem)().OrderBy(Function(i) CStr(i.Tag)).ToArray()
                                           ' The user turns row 3 (missing on the right) to right-to-left, which is refused, and row 4 to no action.
                                           rows(2).Selected = True
                                           ' Right-to-left is refused for a file missing on the
                                           ' right, so row 3 keeps left-to-right, as actions(2)
                                           ' shows.
                                           d.mnuCopyR2L.PerformClick()
                                           rows(2).Selected = False
                                           rows(3).Selected = True
                                           d.mnuNoAction.PerformClick()
                                           ' The action column is matched against the menu
                                           ' captions, so the check does not depend on the caption
                                           ' text itself.
                                           actions = rows.Select(Function(i) If(i.SubItems(1).Text = d.mnuCopyL2R.Text, "L2R", If(i.SubItems(1).Text = d.mnuCopyR2L.Text, "R2L", "-"))).ToArray()
                                           ' The second Next runs the copies; Cancel then closes
                                           ' the dialog.
                                           d.cmdNext.PerformClick()
                                           d.cmdCancel.PerformClick()
                                       End Sub)
        Ui.Run(Sub() AppState.MainForm.mnuSyncFolders.PerformClick())
        Assert.Equal({"L2R", "R2L", "L2R", "-"}, actions)
        Assert.Equal("left new", File.ReadAllText(Path.Combine(right, "1", name)))
        Assert.Equal("right new", File.ReadAllText(Path.Combine(left, "2", name)))
        Assert.True(File.Exists(Path.Combine(right, "3", name)))
        ' Row 4 was set to no action, so the right copy keeps its older content.
        Assert.NotEqual("left new", File.ReadAllText(Path.Combine(right, "4", name)))
    End Sub

    <Fact>
    Public Sub AttributesAndDatesActOnTheFiles()
        Dim dir = Ui.NewFolder("a.txt")
        Dim file1 = Path.Combine(dir, "a.txt")
        Ui.LoadIntoList(dir)
        ' A value with whole seconds compares equal to the write time read back from the file.
        Dim fixedDate = New Date(2001, 2, 3, 4, 5, 6)
        Ui.OnDialog(Of frmFileAttributes)(Sub(d)
                                              ' optReadOnly_2 sets the read-only flag here and
                                              ' optReadOnly_3 clears it in the second pass, as the
                                              ' two attribute asserts show.
                                              d.optReadOnly_2.Checked = True
                                              ' Raising OnClick, rather than setting Checked, runs
                                              ' the checkbox's own click handling.
                                              Ui.Raise(d.chkDate_3, "OnClick", EventArgs.Empty)
                                              d.dtp_3.Value = fixedDate
                                              d.cmdOK.PerformClick()
                                          End Sub)
        Ui.Run(Sub() AppState.MainForm.mnuFileAttributes_Click(AppState.MainForm.mnuFileAttributes, EventArgs.Empty))
        Assert.Equal(fixedDate, File.GetLastWriteTime(file1))
        Assert.True(File.GetAttributes(file1).HasFlag(FileAttributes.ReadOnly))

        ' Last write date = its own value plus one day, set in frmOffset; opening frmOffset again
        ' and pressing OK keeps the offset. Read-only is cleared.
        Ui.OnDialog(Of frmOffset)(Sub(o) o.cmdOK.PerformClick())
        Ui.OnDialog(Of frmOffset)(Sub(o)
                                      o.nudOffset_3.Value = 1
                                      o.cmdOK.PerformClick()
                                  End Sub)
        Ui.OnDialog(Of frmFileAttributes)(Sub(d)
                                              d.optReadOnly_3.Checked = True
                                              Ui.Raise(d.chkDate_3, "OnClick", EventArgs.Empty)
                                              d.cmbDate_3.SelectedIndex = 3
                                              Ui.Raise(d.chkOffset_3, "OnClick", EventArgs.Empty)
                                              d.cmdOffsetSel_3.PerformClick()
                                              d.cmdOffsetSel_3.PerformClick()
                                              d.cmdOK.PerformClick()
                                          End Sub)
        Ui.Run(Sub() AppState.MainForm.mnuFileAttributes_Click(AppState.MainForm.mnuFileAttributes, EventArgs.Empty))
        ' The write time moved one day from the value set in the first pass, and read-only is
        ' gone.
        Assert.Equal(fixedDate.AddDays(1), File.GetLastWriteTime(file1))
        Assert.False(File.GetAttributes(file1).HasFlag(FileAttributes.ReadOnly))
        ' Column 5 of the row shows the new write time in this format.
        Assert.Equal(Format(fixedDate.AddDays(1), "yyyy-MM-dd HH:mm:ss"), Ui.Column(5)(0))
    End Sub

    <Fact>
    Public Sub DeleteFilesDeletesOnlyTheApplyToFiles()
        Dim dir = Ui.NewFolder("a.txt", "b.txt")
        Ui.LoadIntoList(dir)
        Ui.Run(Sub()
                   ' Only the second row selected, as a click on it leaves it.
                   AppState.MainForm.lstFiles.Items(0).Selected = False
                   AppState.MainForm.lstFiles.Items(1).Selected = True
                   ' Apply-to index 1 limits the delete to the selected row; Finally sets index 0
                   ' back so later tests start from it.
                   AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 1
                   Try
                       ' The handler is called directly, with the menu item as sender, instead of
                       ' through a click.
                       AppState.MainForm.mnuDeleteFiles2_Click(AppState.MainForm.mnuDeleteFiles2, EventArgs.Empty)
                   Finally
                       AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = 0
                   End Try
               End Sub)
        Assert.True(File.Exists(Path.Combine(dir, "a.txt")))
        Assert.False(File.Exists(Path.Combine(dir, "b.txt")))
        ' Only a.txt's row remains in the list.
        Assert.Equal({"a.txt"}, Ui.Column(2))
    End Sub
End Class
