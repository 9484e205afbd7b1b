Imports App

''' <summary>
''' The rename dialogs, each opened through its frmMain menu handler on files loaded in the main
''' list, filled in as a user would; the new names (column 3) are checked.
''' </summary>
<Collection("Program")>
Public Class RenameTests

    ''' <summary>
    ''' Loads files into the main list, sets the Apply-to scope (the given rows selected), opens a
    ''' rename dialog through its menu handler, lets use fill it in and press its buttons, presses
    ''' OK if the dialog is still open, and returns the new names (column 3).
    ''' </summary>
    Private Function Open(Of T As Form)(files() As String, scope As Integer, selected() As Integer, handler As Action(Of frmMain), use As Action(Of T)) As String()
        ' The files go into a new folder that is then loaded into the main list, so the names
        ' Ui.Column(3) returns at the end belong to this call's files only.
        Ui.LoadIntoList(Ui.NewFolder(files))
        Ui.Run(Sub()
                   ' The scope index is borne out by the tests below: 0 renames every row, 1 only
                   ' the selected rows and 2 only the unselected ones.
                   AppState.MainForm.tlsMain_lstApplyTo.SelectedIndex = scope
                   For Each item As ListViewItem In AppState.MainForm.lstFiles.Items
                       ' Every row is set here, not only the listed ones, so no earlier selection
                       ' survives; passing Nothing leaves all rows unselected.
                       item.Selected = selected IsNot Nothing AndAlso selected.Contains(item.Index)
                   Next
               End Sub)
        ' The callback is registered before the handler runs, because the handler is what opens
        ' the dialog.
        Ui.OnDialog(Of T)(Sub(d)
                              use(d)
                              ' use may already have closed the dialog by pressing cmdOK or
                              ' cmdCancel itself; the Visible check keeps OK from being pressed a
                              ' second time.
                              If d.Visible Then Press(d, "cmdOK")
                              ' If OK left the dialog open, closing it lets the handler return.
                              If d.Visible Then d.Close()
                          End Sub)
        Try
            Ui.Run(Sub() handler(AppState.MainForm))
        Finally
            ' Clearing answers here, even when the handler throws, keeps a queued file-dialog
            ' answer from reaching a later Open or test.
            Ui.ClearAnswers()
        End Try
        ' This is read after the handler has returned, so it shows the names left once the dialog
        ' is done.
        Return Ui.Column(3)
    End Function

    Private Shared Sub Press(d As Form, name As String)
        ' First throws when no control of that name exists, and DirectCast throws when the control
        ' is not a Button.
        DirectCast(Ui.AllControls(d).First(Function(c) c.Name = name), Button).PerformClick()
    End Sub

    ''' <summary>What a test noted along the way (xunit makes a new instance for each test).</summary>
    Private ReadOnly steps As New List(Of String)

    ''' <summary>Presses a button of the dialog and notes the first row's new name.</summary>
    Private Sub Note(d As Form, name As String)
        Press(d, name)
        ' Recording after each press lets a test check the intermediate results of Apply as well
        ' as the final OK.
        steps.Add(AppState.MainForm.lstFiles.Items(0).SubItems(3).Text)
    End Sub

    <Fact>
    Public Sub NumberingPutsNumbersBeforeSelectedNames()
        ' Scope 1 with rows 0 and 2 selected: row 0 gets the start 5, row 2 gets 5 + 2 = 7, and
        ' b.txt is skipped without using up a number; separator entry 1 yields "-" before the
        ' name.
        Assert.Equal({"5-a.txt", "b.txt", "7-c.txt"}, Open(Of frmNumber)({"a.txt", "b.txt", "c.txt"}, 1, {0, 2}, Sub(m) m.mnuRename01_Click(m.mnuRename01, EventArgs.Empty),
            Sub(d)
                d.txtInit.Text = "5"
                d.txtInc.Text = "2"
                d.optPrefix.Checked = True
                d.chkIntChr.Checked = True
                d.cmbIChr.SelectedIndex = 1
            End Sub))
    End Sub

    <Fact>
    Public Sub RenumberingRenumbersTheSuffixesOfSelectedRows()
        ' Only rows 1 and 2 are selected, so x2 becomes x10, x3 becomes x10 + 5 = x15, and x1
        ' keeps its number.
        Assert.Equal({"x1.txt", "x10.txt", "x15.txt"}, Open(Of frmRenumber)({"x1.txt", "x2.txt", "x3.txt"}, 1, {1, 2}, Sub(m) m.mnuRename02_Click(m.mnuRename02, EventArgs.Empty),
            Sub(d)
                Assert.True(d.optSuffix.Checked)
                d.txtInit.Text = "10"
                d.txtInc.Text = "5"
            End Sub))
        ' With every entry moved to the unassigned list, Up is off.
        Open(Of frmRenumber)({"x1.txt", "x2.txt"}, 0, Nothing, Sub(m) m.mnuRename02_Click(m.mnuRename02, EventArgs.Empty),
            Sub(d)
                For i = 1 To 2
                    ' One press per entry moves both rows to the unassigned side.
                    Press(d, "cmdR2L")
                Next
                steps.Add(d.cmdUp.Enabled.ToString())
                ' Cancel closes the dialog, so Open presses no OK and no file is renamed.
                Press(d, "cmdCancel")
            End Sub)
        Assert.Equal({"False"}, steps)
    End Sub

    <Fact>
    Public Sub DateTimeStampsTheModifiedDateAndReplacesTheName()
        Open(Of frmDateTime)({"a.txt"}, 0, Nothing, Sub(m)
                                                       ' The date is set before the menu handler runs, so
                                                       ' the dialog sees it; column 1 holds the folder path
                                                       ' that is joined with the name.
                                                       File.SetLastWriteTime(m.lstFiles.Items(0).SubItems(1).Text & "a.txt", New Date(2020, 1, 2))
                                                       m.mnuRename09_Click(m.mnuRename09, EventArgs.Empty)
                                                   End Sub,
            Sub(d)
                d.cmbSource.SelectedIndex = 1
                d.txtFormat.Text = "yyyy-MM-dd"
                d.optPrefix.Checked = True
                d.chkIntChr.Checked = True
                d.cmbIntChr.SelectedIndex = 0
                ' Entry 0 of the separator list puts a space between stamp and name: "2020-01-02
                ' a.txt".
                Note(d, "cmdApply")
                d.optSuffix.Checked = True
                d.chkIntChr.Checked = False
                d.chkReplace.Checked = True
                d.txtRepName.Text = "n"
                ' As a suffix with no separator and the name replaced by "n", the result is
                ' "n2020-01-02.txt".
                Note(d, "cmdOK")
            End Sub)
        Assert.Equal({"2020-01-02 a.txt", "n2020-01-02.txt"}, steps)
    End Sub

    <Fact>
    Public Sub ExtensionIsReplacedKeptOrRemoved()
        Open(Of frmFileExtension)({"a.txt"}, 0, Nothing, Sub(m) m.mnuRename03_Click(m.mnuRename03, EventArgs.Empty),
            Sub(d)
                d.txtFE.Text = "bak"
                Note(d, "cmdApply")
                d.chkAddOldFE.Checked = True
                d.txtFE.Text = "md"
                ' The old extension is kept in front of the new one, and the result "a.bak.md"
                ' shows that Apply started from the earlier result a.bak, not from a.txt.
                Note(d, "cmdApply")
                d._optFE_2.Checked = True
                ' Option 2 drops the last extension, so a.bak.md goes back to a.bak.
                Note(d, "cmdOK")
            End Sub)
        Assert.Equal({"a.bak", "a.bak.md", "a.bak"}, steps)
    End Sub

    <Fact>
    Public Sub CaseChangesNameExtensionOrBoth()
        Open(Of frmULCase)({"ab cd.Txt"}, 0, Nothing, Sub(m) m.mnuRename04_Click(m.mnuRename04, EventArgs.Empty),
            Sub(d)
                d.optOption_4.Checked = True
                d.optApplyTo_1.Checked = True
                ' Option 4 with scope 1 capitalises each word of the name and leaves ".Txt" as it
                ' is.
                Note(d, "cmdApply")
                d.optOption_1.Checked = True
                d.optApplyTo_2.Checked = True
                ' Option 1 with scope 2 lowers only the extension.
                Note(d, "cmdApply")
                d.optOption_2.Checked = True
                d.optApplyTo_3.Checked = True
                ' Option 2 with scope 3 upper-cases the name and the extension together.
                Note(d, "cmdOK")
            End Sub)
        Assert.Equal({"Ab Cd.Txt", "Ab Cd.txt", "AB CD.TXT"}, steps)
    End Sub

    <Fact>
    Public Sub PrefixAndSuffixGoToUnselectedNames()
        ' Scope 2 with row 1 selected: rows 0 and 2 get both texts and b.txt is left alone.
        Assert.Equal({"P-a-S.txt", "b.txt", "P-c-S.txt"}, Open(Of frmPrefixSuffix)({"a.txt", "b.txt", "c.txt"}, 2, {1}, Sub(m) m.mnuRename05_Click(m.mnuRename05, EventArgs.Empty),
            Sub(d)
                d.txtPrefix.Text = "P-"
                d.txtSuffix.Text = "-S"
            End Sub))
    End Sub

    <Fact>
    Public Sub ApplyToBoxOnTheToolbarLimitsARenameToTheSelectedRows()
        ' The user clicks the apply-to box where it shows on the toolbar, picks "selected" and renames from the toolbar.
        Assert.Equal({"P-a.txt", "b.txt", "P-c.txt"}, Open(Of frmPrefixSuffix)({"a.txt", "b.txt", "c.txt"}, 0, {0, 2},
            Sub(m)
                Dim box = m.tlsMain_lstApplyTo.Bounds
                ' The box is hit at its centre through GetItemAt, as a click would find it; entry
                ' 1 means selected rows and overrides the scope 0 that Open set.
                DirectCast(m.tlsMain.GetItemAt(box.X + box.Width \ 2, box.Y + box.Height \ 2), ToolStripComboBox).SelectedIndex = 1
                m.tlsMain_Rename05.PerformClick()
            End Sub,
            Sub(d) d.txtPrefix.Text = "P-"))
    End Sub

    <Fact>
    Public Sub ReplaceChangesTextThenRemovesARange()
        Open(Of frmReplace)({"abcabc.txt"}, 0, Nothing, Sub(m) m.mnuRename06_Click(m.mnuRename06, EventArgs.Empty),
            Sub(d)
                d.txtToRep.Text = "b"
                d.txtRepBy.Text = "X"
                ' Every "b" is replaced, giving aXcaXc.
                Note(d, "cmdApply")
                d.optChr2Repl.Checked = True
                d.optChrFromTo.Checked = True
                d.nudFrom.Value = 2
                d.nudTo.Value = 3
                d.optRemove.Checked = True
                ' Positions 2 to 3 count from 1 and include both ends, so "Xc" is removed from
                ' aXcaXc, leaving "aaXc".
                Note(d, "cmdOK")
            End Sub)
        Assert.Equal({"aXcaXc.txt", "aaXc.txt"}, steps)
    End Sub

    <Fact>
    Public Sub InsertPutsTextAtEachPosition()
        Open(Of frmInsert)({"ab_cd.txt"}, 0, Nothing, Sub(m) m.mnuRename07_Click(m.mnuRename07, EventArgs.Empty),
            Sub(d)
                ' Each call sets the text, picks the position option, applies, and notes the
                ' result, which the next call builds on.
                Dim insert = Sub(text As String, opt As RadioButton)
                                 d.txtIns.Text = text
                                 opt.Checked = True
                                 Note(d, "cmdApply")
                             End Sub
                d.nudPos.Value = 1
                insert("1", d.opt1_1)
                d.cmbAlign.SelectedIndex = 1
                ' Align entry 1 counts the position from the end, so "2" lands one character
                ' before the last: a1b_c2d.
                insert("2", d.opt1_1)
                d.lstBeforeAfter.ClearSelected()
                d.lstBeforeAfter.SetSelected(1, True)
                ' With list entry 1 selected, opt1_3 puts "3" after the underscore, and the next
                ' line's opt1_2 puts "4" before it.
                insert("3", d.opt1_3)
                insert("4", d.opt1_2)
                insert("5", d.opt1_4)
                ' opt1_4 inserted at the very start and opt1_5 inserts at the end of the name.
                insert("6", d.opt1_5)
            End Sub)
        Assert.Equal({"a1b_cd.txt", "a1b_c2d.txt", "a1b_3c2d.txt", "a1b4_3c2d.txt", "5a1b4_3c2d.txt", "5a1b4_3c2d6.txt"}, steps)
    End Sub

    <Fact>
    Public Sub MoveShiftsTheSelectedCharactersInAllNames()
        Assert.Equal({"abefcd.txt", "uvyzwx.txt"}, Open(Of frmMove)({"abcdef.txt", "uvwxyz.txt"}, 0, Nothing, Sub(m) m.mnuRename08_Click(m.mnuRename08, EventArgs.Empty),
            Sub(d)
                d.txtFileName.Select(2, 2)
                ' Raising the mouse-up event makes the form take the selection "cd" as the
                ' characters to move.
                Ui.Raise(d.txtFileName, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                ' A move of 2 shifts "cd" two places right, giving abefcd; uvwxyz gets the same
                ' shift at the same places: uvyzwx.
                d.HScrollMove.Value = 2
                Assert.Equal("abefcd", d.txtPreview.Text)
            End Sub))
    End Sub

    <Fact>
    Public Sub TrimCutsEachWay()
        Open(Of frmTrim)({"ab+cdéfgh.txt"}, 0, Nothing, Sub(m) m.mnuRename10_Click(m.mnuRename10, EventArgs.Empty),
            Sub(d)
                Dim trim = Sub(opt As RadioButton)
                               opt.Checked = True
                               Note(d, "cmdApply")
                           End Sub
                ' The short-name option drops "+" and "é": abcdfgh.
                trim(d.optDosName)
                d.nudPos_0.Value = 2
                trim(d.optChrFirst)
                d.nudPos_1.Value = 1
                trim(d.optChrLast)
                d.nudFrom.Value = 2
                d.nudTo.Value = 3
                trim(d.optChrFromTo)
                ' The limit is the folder path length plus 5, exactly room for "c.txt", so the
                ' name shrinks to "c".
                d.nudMaxPath.Value = AppState.MainForm.lstFiles.Items(0).SubItems(1).Text.Length + 5
                trim(d.optMaxPath)
            End Sub)
        Assert.Equal({"abcdfgh.txt", "cdfgh.txt", "cdfg.txt", "cg.txt", "c.txt"}, steps)
    End Sub

    <Fact>
    Public Sub NameStructureBuildsNamesFromCounterAndName()
        Assert.Equal({"01_a.txt", "02_b.txt"}, Open(Of frmNameStructure)({"a.txt", "b.txt"}, 0, Nothing, Sub(m) m.mnuRename99_Click(m.mnuRenameStructure, EventArgs.Empty),
            Sub(d)
                ' With no structure left, one started and cancelled is not kept either.
                While d.lstStructures.Items.Count > 0
                    ' All structures are removed first, so only the one added below can apply.
                    Press(d, "cmdStructureRemove")
                End While
                Press(d, "cmdStructureAdd")
                d.txtStructure.Text = "(Name)x"
                Press(d, "cmdStructureCancel")
                ' Cancel discards the text typed after Add.
                Assert.Equal("", d.txtStructure.Text)
                Press(d, "cmdStructureAdd")
                d.txtStructure.Text = "(Counter)01(/Counter)_(Name)"
                Press(d, "cmdStructureOK")
                ' The counter starts at 01 and keeps two digits, so the preview for a.txt is
                ' 01_a.txt and b.txt becomes 02_b.txt.
                Assert.Equal("01_a.txt", d.txtResult.Text)
                ' A structure started and cancelled is not applied.
                Press(d, "cmdStructureAdd")
                d.txtStructure.Text = "(Name)x"
                Press(d, "cmdStructureCancel")
            End Sub))
    End Sub

    <Fact>
    Public Sub NewNamesComeFromADelimitedFile()
        Dim list = Path.Combine(Ui.NewFolder(), "names.csv")
        ' Separator entry 1 splits on commas; with the old names in column 0, "<1>-<2>" joins the
        ' new name and the tag into "y-2", and only selected b.txt changes.
        File.WriteAllText(list, "old,new,tag" & vbLf & "a.txt,x,1" & vbLf & "b.txt,y,2" & vbLf)
        Assert.Equal({"a.txt", "y-2.txt"}, Open(Of frmNewNamesFromFile)({"a.txt", "b.txt"}, 1, {1}, Sub(m) m.mnuNewNamesFromFile_Click(m.mnuNewNamesFromFile, EventArgs.Empty),
            Sub(d)
                d.txtFile.Text = list
                d.cmbSeparator.SelectedIndex = 1
                d.cmbOldFN.SelectedIndex = 0
                d.cmbNewFN.SelectedIndex = 1
                d.cmbNewFNopt_1.SelectedIndex = 2
                d.txtStructure.Text = "<1>-<2>"
                d.chkKeepFileExtension.Checked = True
            End Sub))
        ' A second file with the same separator is read anew; its row without the old-name column
        ' matches no file.
        Dim other = Path.Combine(Path.GetDirectoryName(list), "other.csv")
        ' The columns are swapped compared with names.csv, and the row "r" has no old name.
        File.WriteAllText(other, "new,old" & vbLf & "q,a.txt" & vbLf & "r" & vbLf)
        Assert.Equal({"q.txt", "b.txt"}, Open(Of frmNewNamesFromFile)({"a.txt", "b.txt"}, 0, Nothing, Sub(m) m.mnuNewNamesFromFile_Click(m.mnuNewNamesFromFile, EventArgs.Empty),
            Sub(d)
                d.txtFile.Text = list
                d.cmbSeparator.SelectedIndex = 1
                ' The answer is queued just before the button that opens the file dialog, so
                ' cmdSelFile picks other.csv in place of the path typed above.
                Ui.Answer(Ui.FileDialogAnswer(other))
                Press(d, "cmdSelFile")
                d.cmbOldFN.SelectedIndex = 1
                d.cmbNewFN.SelectedIndex = 0
                d.txtStructure.Text = "<1>"
                ' Old names come from column 1 now, so a.txt becomes q.txt while b.txt matches no
                ' row.
                d.chkKeepFileExtension.Checked = True
            End Sub))
    End Sub

    <Fact>
    Public Sub GetPosPicksARangeForTrimAndACaretForInsert()
        Open(Of frmTrim)({"abcdef.txt"}, 0, Nothing, Sub(m) m.mnuRename10_Click(m.mnuRename10, EventArgs.Empty),
            Sub(d)
                d.optChrFromTo.Checked = True
                Ui.OnDialog(Of frmGetPos)(Sub(p)
                                              p.txtName.Select(1, 3)
                                              Press(p, "cmdOK")
                                          End Sub)
                Press(d, "cmdGetPos")
                ' Selecting 3 characters from offset 1 ("bcd") gives From 2 and To 4, counted from
                ' 1.
                steps.Add(d.nudFrom.Value & "-" & d.nudTo.Value)
                Press(d, "cmdCancel")
            End Sub)
        Open(Of frmInsert)({"abcdef.txt"}, 0, Nothing, Sub(m) m.mnuRename07_Click(m.mnuRename07, EventArgs.Empty),
            Sub(d)
                d.cmbAlign.SelectedIndex = 1
                Ui.OnDialog(Of frmGetPos)(Sub(p)
                                              p.txtName.Select(2, 0)
                                              Press(p, "cmdOK")
                                          End Sub)
                Press(d, "cmdGetPos")
                ' With align entry 1 the caret at offset 2 of the six-letter "abcdef" becomes
                ' position 6 - 2 = 4.
                steps.Add(CStr(d.nudPos.Value))
                Press(d, "cmdCancel")
            End Sub)
        Assert.Equal({"2-4", "4"}, steps)
    End Sub
End Class
