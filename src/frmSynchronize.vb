' Compares two folders and copies files between them in a two-step wizard form. On the first Next,
' ScanFolders reads both folders into sorted lists keyed by relative path and sorts each key into
' missing, newer/older or bigger/smaller buckets. FillResultList then turns those buckets into
' list rows whose middle column holds the proposed copy action. The user can change actions
' through the context menu, and a second Next runs CopyFiles, which turns each row's Tag and
' action back into a source path and a target path. Long loops call DoEvents and check OpCanceled,
' so Cancel can stop the work midway.
Imports System.IO
Imports App

Public Class frmSynchronize
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Help topic key shared by the F1 handler and the Help button.
    ''' </summary>
    Private helpIndex As String = AppState.HelpPrefix & StringTable.GetString(33348)

    ''' <summary>
    ''' Set only by cmdCancel_Click. It is passed to FolderScanner.GetDirInfo and checked after each
    ''' DoEvents in the scan and list loops, so a Cancel click processed during DoEvents ends the
    ''' current loop.
    ''' </summary>
    Dim OpCanceled As Boolean = False

    ''' <summary>
    ''' Filled in Load from the controls whose names start with txtPath_. The code reads entry 0 as
    ''' the first (left) folder and entry 1 as the second (right) folder.
    ''' </summary>
    Private DirCollection() As TextBox
    ''' <summary>
    ''' Dir(0) holds the files found under DirCollection(0) and Dir(1) those under DirCollection(1),
    ''' keyed by relative path. ScanFolders removes each entry as it classifies it.
    ''' </summary>
    Private Dir(1) As SortedList(Of String, FileInfo)

    ''' <summary>
    ''' Keys whose length and last write time match on both sides. ScanFolders fills it, and
    ''' FillResultList makes no row for these keys.
    ''' </summary>
    Dim Identical As SortedList(Of String, FileInfo)
    ''' <summary>
    ''' Both entries of each array are rebuilt in ScanFolders on every scan, so results from an earlier
    ''' run do not carry over.
    ''' </summary>
    Dim Missing(1) As SortedList(Of String, FileInfo) 'Key: Relative Dateipfad=existiert nur in diesem Verzeichnis
    ''' <summary>
    ''' For each index i, a key in DiffDateLenBigger(i) is also in DiffDateLenSmaller(1 - i),
    ''' because ScanFolders adds both at once. FillResultList relies on this pairing when it looks
    ''' up the other side's file with Item, which would throw if the partner were absent.
    ''' </summary>
    Dim DiffDateLenBigger(1) As SortedList(Of String, FileInfo) 'Key: Relative Dateipfad=gleicher Pfad, größere Datei
    Dim DiffDateLenSmaller(1) As SortedList(Of String, FileInfo) 'Key: Relative Dateipfad=gleicher Pfad, kleinere Datei
    ''' <summary>
    ''' The same pairing holds here: a key in DiffDateNewer(i) is always also in DiffDateOlder(1 -
    ''' i).
    ''' </summary>
    Dim DiffDateNewer(1) As SortedList(Of String, FileInfo) 'Key: Relative Dateipfad=gleicher Pfad, neuere Datei
    Dim DiffDateOlder(1) As SortedList(Of String, FileInfo) 'Key: Relative Dateipfad=gleicher Pfad, ältere Datei

    Private Sub frmSynchronize_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the dialog state under the form name so that Load can restore it with
        ' LoadDialogState.
        ControlHelper.SaveDialogState(Me, Me.Name, 1)
    End Sub

    Private Sub frmSynchronize_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If eventArgs.KeyData = System.Windows.Forms.Keys.F1 Then ControlHelper.ShowHelp(Me, helpIndex)
    End Sub

    Private Sub frmSynchronize_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Collects the path text boxes into an array, so the handlers can address them by index
        ' instead of by name.
        DirCollection = CType(clsControlArrays.getControlArray(Me, "txtPath_"), TextBox())

        DialogHelper.TranslateForm(Me, "")

        ToolTipHelper.SetToolTips(ToolTip1, cmdBack, cmdCancel, cmdHelp, cmdNext)
        ToolTipHelper.PositionForm(Me, -1, -1)

        ' Column 1 is the action column. Columns 0 and 2 get the two folder paths as headers in
        ' FillResultList.
        lstResult.Columns.Item(1).Text = DialogHelper.GetText(Me.Name, StringTable.GetString(33313))

        '--- Antextung vervollständigen
        ' CopyFiles tells the directions apart by these texts, so a caption without the placeholder
        ' gets it appended.
        If InStr(actionCopy.Text, StringTable.GetString(7133)) = 0 Then actionCopy.Text = actionCopy.Text & " " & StringTable.GetString(7133)
        ' Example: if actionCopy.Text is "Copy" plus the placeholder, each direction menu replaces
        ' the placeholder with its own direction text. This gives three distinct captions, which
        ' the action column stores and CopyFiles compares against.
        mnuCopyL2R.Text = Replace(actionCopy.Text, StringTable.GetString(7133), StringTable.GetString(33338))
        mnuCopyR2L.Text = Replace(actionCopy.Text, StringTable.GetString(7133), StringTable.GetString(33343))
        ' The no-action menu reuses actionNo's caption, so the text in the action column matches
        ' whatever that control shows.
        mnuNoAction.Text = actionNo.Text

        With Me
            ' Sizes the form to fit just the folder-selection frame, plus the right button panel,
            ' the bottom panel and the status bar. The same formula returns in cmdBack_Click and
            ' in the copy step of cmdNext_Click.
            .Width = (.fraFolderSelect.Width + .fraFolderSelect.Left + panRight.Width + 10)
            .Height = (.fraFolderSelect.Height + .fraFolderSelect.Top + panBottom.Height + stbMain.Height + 40)
        End With

        ' Runs after the computed size, so whatever state it applies comes on top of that size.
        ControlHelper.LoadDialogState(Me, Me.Name, 1)

        '--- Zentrieren des Überschriftentextes für Spalte 2
        lstResult.Columns(1).TextAlign = HorizontalAlignment.Center
    End Sub

    Private Sub frmSynchronize_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Stretches the results frame into the space left of panRight and above panBottom and the
        ' status bar. The list then fills the frame minus an 8-pixel margin.
        fraResults.Width = Me.Width - fraResults.Left - panRight.Width - 5 '--- Sicherheitsabstand rechts
        lstResult.Width = fraResults.Width - lstResult.Left - 8

        fraResults.Height = Me.Height - fraResults.Top - panBottom.Height - stbMain.Height - 40 '--- Sicherheitsabstand unten

        lstResult.Height = fraResults.Height - lstResult.Top - 8

        '--- Panel Bitte warten
        lblPleaseWait.Width = fraFolderSelect.Width
        ' The wait label covers the same area as the folder frame, which is hidden whenever the
        ' label is shown.
        lblPleaseWait.Height = fraFolderSelect.Height

    End Sub

    Private Sub lstResult_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstResult.MouseUp
        ' The context menu opens only on a right click over an actual row, so mnuSetAction_Click
        ' always has a clicked row behind it.
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right And lstResult.GetItemAt(eventArgs.X, eventArgs.Y) IsNot Nothing Then
            mnuContextLst.Show(lstResult, New System.Drawing.Point(eventArgs.X, eventArgs.Y))
        End If
    End Sub

    Public Sub mnuSetAction_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCopyL2R.Click, mnuCopyR2L.Click, mnuNoAction.Click
        ' The action is identified by the menu item text. CopyFiles reads the same text back from
        ' sub-item 1, so the three menu texts must all differ.
        Dim sAction As String = CType(eventSender, ToolStripMenuItem).Text
        ' The chosen action is applied to every selected row, each one checked on its own.
        For i As Integer = 0 To lstResult.SelectedItems.Count - 1
            With lstResult.SelectedItems(i)
                ' A copy direction is accepted only when the source column does not hold the "not
                ' present" marker, so a file is never copied from the side where it is missing.
                ' The marker must be built exactly as in FillResultList, from StringTable.GetString(2172),
                ' stateNA.Text and StringTable.GetString(8360), or this check stops matching.
                If sAction = mnuNoAction.Text Or (sAction = mnuCopyL2R.Text And .SubItems(0).Text <> StringTable.GetString(2172) & stateNA.Text & StringTable.GetString(8360)) Or (sAction = mnuCopyR2L.Text And .SubItems(2).Text <> StringTable.GetString(2172) & stateNA.Text & StringTable.GetString(8360)) Then .SubItems(1).Text = sAction
            End With
        Next

    End Sub

    ''' <summary>
    ''' Scans both folders and sorts every relative path into exactly one bucket: Identical,
    ''' Missing, DiffDateNewer/Older or DiffDateLenBigger/Smaller. It consumes Dir(0) and Dir(1) in
    ''' the process.
    ''' </summary>
    Private Sub ScanFolders()
        '--- Liste(n) mit den Dateien befüllen
        Dim i As Integer
        Dim miFiles(1) As FileInfo
        Dim siKey As String

        Dim strCountText As String

        ' Process1 shows which folder is being read, and GetDirInfo reports its own progress
        ' through the Process2 status item.
        stbMain.Items.Item("Process1").Text = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33033), lblDir_1.Text)

        ' Both calls receive the subfolder checkbox state, so with subfolders off only top-level
        ' files are compared. If either scan leaves OpCanceled set, the buckets are not rebuilt
        ' and FillResultList also exits at its first check.
        FolderScanner.GetDirInfo(Dir(0), DirCollection(0).Text, CheckStateConverter.ToBoolean(chkIncludeSubFolders.CheckState, False), StringTable.GetString(33052), stbMain.Items.Item("Process2"), OpCanceled)
        If OpCanceled Then Exit Sub

        stbMain.Items.Item("Process1").Text = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33033), lblDir_2.Text)
        FolderScanner.GetDirInfo(Dir(1), DirCollection(1).Text, CheckStateConverter.ToBoolean(chkIncludeSubFolders.CheckState, False), StringTable.GetString(33052), stbMain.Items.Item("Process2"), OpCanceled)
        If OpCanceled Then Exit Sub

        ' Fresh buckets on every scan, so Back followed by Next does not mix results from two
        ' runs.
        Identical = New SortedList(Of String, FileInfo)

        '--- Die Listen der betroffenen Dateien erzeugen (je Verzeichnis)
        For i = 0 To 1
            Missing(i) = New SortedList(Of String, FileInfo)
            DiffDateNewer(i) = New SortedList(Of String, FileInfo)
            DiffDateOlder(i) = New SortedList(Of String, FileInfo)
            DiffDateLenBigger(i) = New SortedList(Of String, FileInfo)
            DiffDateLenSmaller(i) = New SortedList(Of String, FileInfo)
        Next

        stbMain.Items.Item("Process1").Text = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33059))

        ' Count text with a placeholder, which the loops below replace with the number of entries
        ' still to examine.
        strCountText = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33078))

        '--- Dir(0) auswerten (von hinten nach vorne)

        For i = Dir(0).Count - 1 To 0 Step -1
            ' The remaining count is the unvisited Dir(0) entries plus the current Dir(1) size.
            ' Example: with 3 left and 5 right files, the first pass shows 2 + 5 = 7. The number
            ' drops as matched keys are removed from Dir(1).
            stbMain.Items.Item("Process2").Text = Replace(strCountText, StringTable.GetString(7133), CStr(i + Dir(1).Count))
            System.Windows.Forms.Application.DoEvents()

            ' The loop runs backwards because the current key is removed at the end of each pass.
            ' Removing index i leaves indices 0 to i - 1 unchanged, so the next Keys(i) is still
            ' valid.
            siKey = Dir(0).Keys(i)
            If Dir(1).ContainsKey(siKey) Then
                miFiles(0) = Dir(0).Item(siKey)
                miFiles(1) = Dir(1).Item(siKey)
                ' Example: a.txt with 100 bytes on both sides and the same write time goes to
                ' Identical. If the write times are equal but the left file has 200 bytes and the
                ' right 100, the key goes to DiffDateLenBigger(0) and DiffDateLenSmaller(1).
                If miFiles(0).Length = miFiles(1).Length And miFiles(0).LastWriteTime = miFiles(1).LastWriteTime Then
                    '--- Größe und letzte Änderungszeit sind identisch
                    Identical.Add(siKey, miFiles(0))
                Else
                    ' The write time decides first. Size is compared only when the times are equal
                    ' and the lengths differ, so a newer but smaller file still counts as newer.
                    If miFiles(0).LastWriteTime > miFiles(1).LastWriteTime Then
                        '--- Datei in Verzeichnis 1 ist neuer: Kopieraktion nach Verzeichnis 2
                        DiffDateNewer(0).Add(siKey, miFiles(0))
                        DiffDateOlder(1).Add(siKey, miFiles(1))
                    ElseIf miFiles(0).LastWriteTime < miFiles(1).LastWriteTime Then
                        '--- Datei in Verzeichnis 2 ist nueher: Kopieraktion nach Verzeichnis 1
                        DiffDateNewer(1).Add(siKey, miFiles(1))
                        DiffDateOlder(0).Add(siKey, miFiles(0))
                    Else
                        '--- Datei in Verzeichnis 1 ist größer: Kopieraktion nach Verzeichnis 2
                        If miFiles(0).Length > miFiles(1).Length Then
                            DiffDateLenBigger(0).Add(siKey, miFiles(0))
                            DiffDateLenSmaller(1).Add(siKey, miFiles(1))
                        Else
                            '--- Datei in Verzeichnis 2 ist größer: Kopieraktion nach Verzeichnis 1
                            DiffDateLenBigger(1).Add(siKey, miFiles(1))
                            DiffDateLenSmaller(0).Add(siKey, miFiles(0))
                        End If
                    End If
                End If
                '--- Einträge aus beiden Listen löschen
                Dir(0).Remove(siKey)
                ' Removing matched keys from Dir(1) leaves only the right-only files for the
                ' second loop.
                Dir(1).Remove(siKey)
            Else
                '--- Datei -> Nicht in Verzeichnis 2, nur in Verzeichnis 1
                miFiles(0) = Dir(0).Item(siKey)
                Missing(0).Add(siKey, miFiles(0))
                ' Key exists only on the left. Removing it keeps the backward index walk valid, as
                ' above.
                Dir(0).Remove(siKey)
            End If
            ' Every 100th entry lets a Cancel click get through, beyond the DoEvents already done
            ' at the top of each pass.
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If

        Next
        If OpCanceled Then Exit Sub

        '--- Dir(1) auswerten (von hinten nach vorne)
        For i = Dir(1).Count - 1 To 0 Step -1
            ' Only right-only entries remain here, so the count is simply the index still to
            ' visit.
            stbMain.Items.Item("Process2").Text = Replace(strCountText, StringTable.GetString(7133), i.ToString)
            System.Windows.Forms.Application.DoEvents()

            ' After the first loop, every key left in Dir(1) has no partner in Dir(0), so no
            ' lookup is needed.
            siKey = Dir(1).Keys(i)
            miFiles(1) = Dir(1).Item(siKey)

            '--- Datei -> Nicht in Verzeichnis 1
            Missing(1).Add(siKey, miFiles(1))
            Dir(1).Remove(siKey)
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        ' Clearing the status items is reached only when both loops finish without a cancel.
        stbMain.Items.Item("Process1").Text = ""
        stbMain.Items.Item("Process2").Text = ""

    End Sub

    ''' <summary>
    ''' Builds one list row per differing or missing file from the buckets that ScanFolders filled.
    ''' Rows come in six groups: left-only, left newer, left bigger, then right-only, right newer,
    ''' right bigger. Each row shows the left file in column 0, the proposed action in column 1 and
    ''' the right file in column 2, and its Tag holds the relative path for CopyFiles.
    ''' </summary>
    Private Sub FillResultList()
        '--- Erzeugen der richtigen Anzeigekonstrukte

        Dim miFile As FileInfo
        Dim iPfadStatus As Integer = 0

        ' Old rows are removed first, so a rescan after Back replaces the list instead of
        ' appending to it.
        lstResult.Items.Clear()
        lstResult.BeginUpdate()
        ' Finally ends the update on every way out, a cancel included.
        Try

        Dim siKey As String
        Dim i As Integer
        Dim j As Integer
        Dim lvI As ListViewItem
        Dim tmpTranslatedText As String
        ' A cancel during ScanFolders leaves the buckets partly filled, so the list is not built
        ' from them. The Exit Sub still passes through Finally.
        If OpCanceled Then Exit Sub

        stbMain.Items.Item("Process1").Text = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33097))
        ' Count text whose placeholder takes iPfadStatus, a running total across all six groups.
        tmpTranslatedText = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33116))

        '------------------------------------------------------------------
        '--- Dateien, die nur in Verzeichnis 1 existieren
        '------------------------------------------------------------------
        For i = 0 To Missing(0).Count - 1
            siKey = Missing(0).Keys(i)
            miFile = Missing(0).Item(siKey)

            ' The row is taken from Add itself, because ListView keys ignore case and a lookup
            ' could find another row.
            lvI = lstResult.Items.Add(siKey, siKey & StringTable.GetString(6189) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181), "")

            ' The Tag is the path relative to the folder, the scan key: C:\A\sub\x.txt under
            ' C:\A\ gives sub\x.txt. CopyFiles rebuilds both paths from it.
            lvI.Tag = siKey

            ' Adds as many blank sub-items as there are columns, so sub-items 1 and 2 exist before
            ' they are written.
            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next

            With lvI
                ' Without this, the per-sub-item colours below would be ignored and the row style
                ' used instead.
                .UseItemStyleForSubItems = False

                ' Green marks the side that is the copy source in the proposed action, and dark
                ' red marks the target.
                .SubItems.Item(0).ForeColor = Color.Green ' Verzeichnis 1

                '--- Endnameausschmücken
                .SubItems.Item(2).Text = StringTable.GetString(2172) & stateNA.Text & StringTable.GetString(8360)

                .SubItems.Item(2).ForeColor = Color.DarkRed

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyL2R.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                ' Example: with 4 left-only files and 2 newer left files, the status reaches 6
                ' after the second group, because iPfadStatus is never reset between groups.
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))
            End With
            ' Every 100th row yields to the message loop and checks for a cancel.
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        '------------------------------------------------------------------
        '--- Kopieraktion für neuere Datei in Verzeichnis 1
        '------------------------------------------------------------------
        For i = 0 To DiffDateNewer(0).Count - 1
            siKey = DiffDateNewer(0).Keys(i)
            miFile = DiffDateNewer(0).Item(siKey)

            ' The left cell names the newer state and the right cell the older one. Both are
            ' formatted with the same date and size texts as the left-only rows.
            lvI = lstResult.Items.Add(siKey, siKey & StringTable.GetString(6189) & stateNewer.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181), "")
            lvI.Tag = siKey

            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next

            With lvI
                .UseItemStyleForSubItems = False

                ' The right-hand cell below is read from DiffDateOlder(1) under the same key, the
                ' partner ScanFolders added together with this entry.
                .SubItems.Item(0).ForeColor = Color.Green ' Verzeichnis 1

                '--- Daten von Verzeichnis 2 hinzufügen
                miFile = DiffDateOlder(1).Item(siKey)

                '--- Endnameausschmücken
                .SubItems.Item(2).Text = siKey & StringTable.GetString(6189) & stateOlder.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181)

                .SubItems.Item(2).ForeColor = Color.DarkRed

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyL2R.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))
            End With
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        '------------------------------------------------------------------
        '--- Kopieraktion für größere Datei in Verzeichnis 1
        '------------------------------------------------------------------
        For i = 0 To DiffDateLenBigger(0).Count - 1
            siKey = DiffDateLenBigger(0).Keys(i)
            ' Rows here have equal write times and a larger left file, and DiffDateLenSmaller(1)
            ' supplies the right-hand cell.
            miFile = DiffDateLenBigger(0).Item(siKey)

            lvI = lstResult.Items.Add(siKey, siKey & StringTable.GetString(6189) & stateBigger.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181), "")

            lvI.Tag = siKey

            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next

            With lvI
                .UseItemStyleForSubItems = False

                .SubItems.Item(0).ForeColor = Color.Green ' Verzeichnis 1

                '--- Daten von Verzeichnis 2 hinzufügen
                miFile = DiffDateLenSmaller(1).Item(siKey)

                '--- Endnameausschmücken
                .SubItems.Item(2).Text = siKey & StringTable.GetString(6189) & stateSmaller.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181)

                .SubItems.Item(2).ForeColor = Color.DarkRed

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyL2R.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))
            End With
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        '------------------------------------------------------------------
        '------------------------------------------------------------------
        '--- Kopieraktion für Dateien in Verzeichnis 2
        '------------------------------------------------------------------
        '------------------------------------------------------------------

        '------------------------------------------------------------------
        '--- Dateien, die nur in Verzeichnis 2 existieren
        '------------------------------------------------------------------
        For i = 0 To Missing(1).Count - 1
            siKey = Missing(1).Keys(i)
            miFile = Missing(1).Item(siKey)
            ' Column 0 holds the not-present marker. mnuSetAction_Click compares against it to
            ' refuse a left-to-right copy for this row.
            lvI = lstResult.Items.Add(siKey, StringTable.GetString(2172) & stateNA.Text & StringTable.GetString(8360), "")
            lvI.Tag = siKey

            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next


            With lvI
                .UseItemStyleForSubItems = False

                .SubItems.Item(0).ForeColor = Color.DarkRed ' Verzeichnis 1

                '--- Daten von Verzeichnis 2 hinzufügen
                '--- Endnameausschmücken
                .SubItems.Item(2).Text = siKey & StringTable.GetString(6189) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181)

                .SubItems.Item(2).ForeColor = Color.Green

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyR2L.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))

            End With
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        '------------------------------------------------------------------
        '--- Kopieraktion für neuere Datei in Verzeichnis 2
        '------------------------------------------------------------------
        For i = 0 To DiffDateNewer(1).Count - 1
            siKey = DiffDateNewer(1).Keys(i)
            ' For a right-newer key, the left cell shows the older left file from
            ' DiffDateOlder(0), and the right cell is filled from DiffDateNewer(1) below.
            miFile = DiffDateOlder(0).Item(siKey)
            lvI = lstResult.Items.Add(siKey, siKey & StringTable.GetString(6189) & stateOlder.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181), "")
            lvI.Tag = siKey

            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next


            With lvI
                .UseItemStyleForSubItems = False

                .SubItems.Item(0).ForeColor = Color.DarkRed ' Verzeichnis 1

                '--- Daten von Verzeichnis 2 hinzufügen
                miFile = DiffDateNewer(1).Item(siKey)

                '--- Endnameausschmücken
                .SubItems.Item(2).Text = siKey & StringTable.GetString(6189) & stateNewer.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181)

                .SubItems.Item(2).ForeColor = Color.Green

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyR2L.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))

            End With
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub
            End If
        Next
        If OpCanceled Then Exit Sub

        '------------------------------------------------------------------
        '--- Kopieraktion für größere Datei in Verzeichnis 2
        '------------------------------------------------------------------
        For i = 0 To DiffDateLenBigger(1).Count - 1
            siKey = DiffDateLenBigger(1).Keys(i)
            ' For a right-bigger key, the left cell shows the smaller left file from
            ' DiffDateLenSmaller(0), and the right cell is filled from DiffDateLenBigger(1).
            miFile = DiffDateLenSmaller(0).Item(siKey)
            lvI = lstResult.Items.Add(siKey, siKey & StringTable.GetString(6189) & stateSmaller.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181), "")
            lvI.Tag = siKey

            For j = 1 To lstResult.Columns.Count
                lvI.SubItems.Add("")
            Next


            With lvI
                .UseItemStyleForSubItems = False

                .SubItems.Item(0).ForeColor = Color.DarkRed ' Verzeichnis 1

                '--- Daten von Verzeichnis 2 hinzufügen
                miFile = DiffDateLenBigger(1).Item(siKey)

                '--- Endnameausschmücken
                .SubItems.Item(2).Text = siKey & StringTable.GetString(6189) & stateBigger.Text & StringTable.GetString(6116) & Format(miFile.LastWriteTime, StringTable.GetString(33135)) & StringTable.GetString(33174) & miFile.Length & StringTable.GetString(33181)

                .SubItems.Item(2).ForeColor = Color.Green

                '--- Aktion zuordnen
                .SubItems.Item(1).Text = mnuCopyR2L.Text

                '--- Update Anzeige
                iPfadStatus = iPfadStatus + 1
                stbMain.Items.Item("Process2").Text = Replace(tmpTranslatedText, StringTable.GetString(7133), CStr(iPfadStatus))
            End With
            If i Mod 100 = 0 Then
                System.Windows.Forms.Application.DoEvents()
                If OpCanceled Then Exit Sub

            End If
        Next

        ' The Exit Sub inside Try still runs Finally, but it skips the header and status updates
        ' after the Try.
        If OpCanceled Then Exit Sub

        Finally
            ' Pairs with BeginUpdate above, so the list redraws even when a loop exits on cancel.
            lstResult.EndUpdate()
        End Try

        ' Headers show each folder with a trailing backslash, the same prefix CopyFiles puts
        ' before a row's Tag.
        lstResult.Columns.Item(0).Text = ControlHelper.appendBackslash(DirCollection(0).Text)
        lstResult.Columns.Item(2).Text = ControlHelper.appendBackslash(DirCollection(1).Text)

        stbMain.Items.Item("Process1").Text = ""

    End Sub

    '------------------------------------------------------------------
    '--- Die eigentlich Synchronisieren
    '------------------------------------------------------------------
    Private Sub CopyFiles()
        ' Runs the planned copies: it gathers a source and a target path for each row whose action
        ' is a copy direction, then copies them one by one. Failures are collected and reported
        ' together at the end.
        stbMain.Items.Item("Process1").Text = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33196))

        Dim i As Integer

        Dim strCountText As String

        Dim tmpOut() As String
        Dim tmpOut2() As String
        ' Both arrays get one slot per row, enough for every row to be a copy. Only the first
        ' tmpCount slots are used.
        ReDim tmpOut(lstResult.Items.Count)
        ReDim tmpOut2(lstResult.Items.Count)

        '--- Alle Einträge einlesen
        Dim tmpCount As Integer = 0
        For i = 0 To lstResult.Items.Count - 1
            With lstResult.Items.Item(i)
                ' Rows are matched by the action text. Rows set to no action match neither case
                ' and are skipped.
                Select Case (.SubItems(1).Text)
                    Case mnuCopyL2R.Text
                        ' Example: left C:\A, right D:\B and Tag sub\x.txt give source
                        ' C:\A\sub\x.txt and target D:\B\sub\x.txt.
                        tmpOut(tmpCount) = ControlHelper.appendBackslash(DirCollection(0).Text) & .Tag.ToString
                        tmpOut2(tmpCount) = ControlHelper.appendBackslash(DirCollection(1).Text) & .Tag.ToString
                        tmpCount = tmpCount + 1

                    Case mnuCopyR2L.Text
                        ' The same Tag with the folders swapped gives a copy from the right folder
                        ' into the left one.
                        tmpOut(tmpCount) = ControlHelper.appendBackslash(DirCollection(1).Text) & .Tag.ToString
                        tmpOut2(tmpCount) = ControlHelper.appendBackslash(DirCollection(0).Text) & .Tag.ToString
                        tmpCount = tmpCount + 1
                End Select
            End With
        Next i

        strCountText = DialogHelper.GetText(StringTable.GetString(1524), StringTable.GetString(33078))
        Dim tmpErrors As New List(Of String)
        If tmpCount > 0 Then

            For i = 0 To tmpCount - 1

                ' Shows the copies still to do, counting down from tmpCount to 1.
                stbMain.Items.Item("Process2").Text = Replace(strCountText, StringTable.GetString(7133), CStr(tmpCount - i))
                System.Windows.Forms.Application.DoEvents()

                ' The target's folder is created first, so files from a subfolder missing on the
                ' target side can still be copied. An error from either step lands in the same
                ' Catch.
                Try
                '--- Prüfen, ob Unterverzeichnis vorhanden ist
                If Directory.Exists(IO.Path.GetDirectoryName(tmpOut2(i))) = False Then
                    '--- Wenn NEIN -> Anlegen
                    System.IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(tmpOut2(i)))
                End If

                ' Existing targets are overwritten. A failed copy is noted and the rest go on.
                File.Copy(tmpOut(i), tmpOut2(i), True)
                Catch ex As Exception
                    ' Each error line holds the source path, a tab and the exception message.
                    tmpErrors.Add(tmpOut(i) & vbTab & ex.Message)
                End Try

            Next

            ' All failures appear in one message box after the loop, not one box per file.
            If tmpErrors.Count > 0 Then MsgBox(String.Join(vbCrLf, tmpErrors.ToArray()), MsgBoxStyle.Critical)
        End If

        stbMain.Items.Item("Process1").Text = ""
        stbMain.Items.Item("Process2").Text = ""
        ' After the copy, the Cancel button gets a different caption. cmdBack_Click restores its
        ' original caption.
        cmdCancel.Text = DialogHelper.GetText(StringTable.GetString(11042), StringTable.GetString(7749))

    End Sub

    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        ' Back is disabled again because the folder-selection step has no earlier step.
        cmdBack.Enabled = False
        cmdCancel.Text = DialogHelper.GetText(StringTable.GetString(11042), "cmdCancel")

        ' Hides the results and the wait label, including the finished message left by the copy
        ' step.
        ControlHelper.SetVisible(False, fraResults, lblPleaseWait)

        With Me
            .Width = (.fraFolderSelect.Width + .fraFolderSelect.Left + panRight.Width + 10)
            .Height = (.fraFolderSelect.Height + .fraFolderSelect.Top + panBottom.Height + stbMain.Height + 40)
        End With

        fraFolderSelect.Visible = True
        ' Re-runs the path check directly, so Next is enabled only if both folders still exist.
        txtPath_TextChanged(txtPath_1, New System.EventArgs())
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        ' The flag is set before Close, so any loop running inside a DoEvents sees it and stops.
        OpCanceled = True
        Me.Close()
    End Sub

    Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
        ControlHelper.ShowHelp(Me, helpIndex)
    End Sub

    ''' <summary>
    ''' Next acts as a two-step wizard: with the folder frame visible it scans and lists, and with
    ''' the results frame visible it copies.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        If fraFolderSelect.Visible Then
            '--- Pfadauswahl -> Generieren von Einträgen
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            lblPleaseWait.Text = DialogHelper.GetText(Me.Name, StringTable.GetString(33215))

            lblPleaseWait.Visible = True
            fraFolderSelect.Visible = False
            cmdNext.Enabled = False

            ' FillResultList runs even after a cancelled scan, but it exits at once because
            ' OpCanceled is already set.
            ScanFolders()
            FillResultList()

            lblPleaseWait.Visible = False
            fraResults.Visible = True

            ' The form is enlarged for the result list. The Resize handler then stretches the
            ' frame and the list to the new size.
            Me.Width = 1000
            Me.Height = 800


            ' Enables Back for returning to the folder choice, and Next for starting the copy.
            ControlHelper.SetEnabled(True, cmdBack, cmdNext)

            Me.Cursor = System.Windows.Forms.Cursors.Default
        ElseIf fraResults.Visible Then
            '--- Liste wird abgearbeitet
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            lblPleaseWait.Text = DialogHelper.GetText(Me.Name, StringTable.GetString(33244))

            lblPleaseWait.Visible = True
            fraResults.Visible = False
            With Me
                .Width = (.fraFolderSelect.Width + .fraFolderSelect.Left + panRight.Width + 10)
                .Height = (.fraFolderSelect.Height + .fraFolderSelect.Top + panBottom.Height + stbMain.Height + 40)

            End With

            ' Next stays disabled after the copy. Only Back or Cancel can follow, and Back
            ' re-enables Next through the path check.
            cmdNext.Enabled = False
            ' The wait label is painted before CopyFiles runs on the UI thread.
            Me.Refresh()

            CopyFiles()

            ' The wait label stays visible and now shows the finished message, because neither
            ' frame is made visible again here.
            lblPleaseWait.Text = DialogHelper.GetText(Me.Name, StringTable.GetString(33273))
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub


    Private Sub cmdSelPath_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelPath_0.Click, cmdSelPath_1.Click
        ' The index taken from the sender by getIndexOfEventSender selects the matching path box,
        ' so one handler serves both browse buttons.
        Dim Index As Integer = clsControlArrays.getIndexOfEventSender(eventSender, "_")
        ' The folder dialog starts at the box's current path, and the box changes only when the
        ' dialog returns OK. Setting it raises txtPath_TextChanged.
        AppState.MainForm.dlgFolder.SelectedPath = DirCollection(Index).Text
        If AppState.MainForm.dlgFolder.ShowDialog() = System.Windows.Forms.DialogResult.OK Then DirCollection(Index).Text = AppState.MainForm.dlgFolder.SelectedPath
    End Sub

    ''' <summary>
    ''' Enables Next only while every path box names an existing directory. An empty box fails
    ''' Directory.Exists, so Next stays off until both folders are filled in.
    ''' </summary>
    Private Sub txtPath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPath_0.TextChanged, txtPath_1.TextChanged
        cmdNext.Enabled = True

        '--- Prüfen, ob alle Angegebene Verzeichnisse existieren
        For i As Integer = LBound(DirCollection) To UBound(DirCollection)
            If IO.Directory.Exists(DirCollection(i).Text) = False Then
                cmdNext.Enabled = False
                Exit Sub
            End If
        Next
    End Sub


End Class
