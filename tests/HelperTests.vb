''' <summary>
''' Checks the application's helpers through the calls the program itself uses: INI values written,
''' flushed, read and deleted; the language file chosen at start-up and its placeholders; the number
''' styles in both directions; and dialog values kept between two openings. Tests that change shared
''' state keep the old values (settings entry, language file, application folder, help prefix,
''' save-dialog switch) and put them back in Finally, since the tests of the Program collection
''' share one application state. Files go into new folders, so tests do not touch each other's data.
''' </summary>
<Collection("Program")>
Public Class HelperTests
    ''' <summary>A value written, committed and read back; "" and -1 when absent or not a number.</summary>
    <Fact>
    Public Sub IniValueWrittenAndReadBack()
        Dim ini = Path.Combine(Ui.NewFolder(), "test.ini")
        ' The padding spaces are trimmed on read, and that read finds the value with lower-case
        ' section and key names.
        App.IniFile.SaveValue("Sec", "Text", " a b ", ini)
        App.IniFile.SaveValue("Sec", "Number", 42, ini)
        App.IniFile.SaveValue("Sec", "Empty", "", ini)
        ' All reads come after Flush.
        App.IniFile.Flush(ini)
        Assert.Equal("a b", App.IniFile.fstrGetProfileString("sec", "text", ini))
        Assert.Equal(42, App.IniFile.ReadIntKey("Sec", "Number", ini))
        ' ReadIntKey gives -1 for text that is no number, for an empty value and for a missing
        ' section or key.
        Assert.Equal(-1, App.IniFile.ReadIntKey("Sec", "Text", ini))
        Assert.Equal(-1, App.IniFile.ReadIntKey("Sec", "Empty", ini))
        Assert.Equal("", App.IniFile.fstrGetProfileString("Sec", "Missing", ini))
        Assert.Equal(-1, App.IniFile.ReadIntKey("Other", "Number", ini))
        ' Deleting Number leaves the other keys of the section readable.
        App.IniFile.DeleteKey("Sec", "Number", ini)
        Assert.Equal(-1, App.IniFile.ReadIntKey("Sec", "Number", ini))
        Assert.Equal("a b", App.IniFile.fstrGetProfileString("Sec", "Text", ini))
    End Sub

    ''' <summary>Start-up loads the language stored in the main INI; a look-up fills its placeholders.</summary>
    <Fact>
    Public Sub ChosenLanguageLoadedAtStartAndFilled()
        Dim sec = App.StringTable.GetString(12017), key = App.StringTable.GetString(27494)
        Dim oldName = App.IniFile.fstrGetProfileString(sec, key, App.AppState.SettingsFile)
        ' Start-up and the look-ups below work on these shared globals; each is kept here and
        ' restored in Finally, with the stored language name written back.
        Dim oldFile = App.DialogHelper.LanguageFile, oldAppFolder = App.AppState.ApplicationFolder, oldSuffix = App.AppState.HelpPrefix
        ' The application folder holds the language files: a temporary one with two of them.
        Dim appFolder = Ui.NewFolder() & Path.DirectorySeparatorChar
        ' With two language files, the stored name, not the only file present, decides which one
        ' loads.
        For Each name In {"A", "CdTest"}
            ' The message text uses %1 twice and a literal \n.
            File.WriteAllLines(Path.Combine(appFolder, name & ".lng"), {"[" & App.StringTable.GetString(3309) & "]", App.StringTable.GetString(27580) & "=" & name,
                                                                      "[Messages]", "Copied=%1 of %2 files copied to %1\nDone"})
        Next
        Try
            App.AppState.ApplicationFolder = appFolder
            App.IniFile.SaveValue(sec, key, "CdTest", App.AppState.SettingsFile)
            App.AppStartup.Initialize()
            Assert.Equal(Path.Combine(appFolder, "CdTest.lng"), App.DialogHelper.LanguageFile)
            ' Both %1 markers take the first argument 3, %2 takes 12, and \n becomes vbCrLf.
            Assert.Equal("3 of 12 files copied to 3" & vbCrLf & "Done", App.DialogHelper.GetText("Messages", "Copied", 3, 12))
            Assert.Equal("", App.DialogHelper.GetText("Messages", "Missing", 1))
        Finally
            App.IniFile.SaveValue(sec, key, oldName, App.AppState.SettingsFile)
            App.DialogHelper.LanguageFile = oldFile
            App.AppState.ApplicationFolder = oldAppFolder
            App.AppState.HelpPrefix = oldSuffix
        End Try
    End Sub

    ''' <summary>FormatInStyle and ParseInStyle number to text and back, in each numbering style.</summary>
    <Fact>
    Public Sub NumberFormatBothWaysForEachStyle()
        ' Each tuple is style, number, text: 1994 as MCMXCIV in style 1, 26 as Z in style 2, and
        ' 703 as aaa in style 3, since 703 = 26² + 26 + 1.
        Dim cases = {(0, -7, "-7"), (1, 1994, "MCMXCIV"), (2, 26, "Z"), (3, 703, "aaa")}
        For Each c In cases
            Dim style = CType(c.Item1, App.AppState.SortMode)
            Assert.Equal(c.Item3, App.CheckStateConverter.FormatInStyle(c.Item2, style))
            Assert.Equal(c.Item2.ToString(), App.CheckStateConverter.ParseInStyle(c.Item3, style))
        Next
        ' Characters the style does not allow are skipped.
        Assert.Equal("1", App.CheckStateConverter.ParseInStyle("A1", CType(2, App.AppState.SortMode)))
    End Sub

    ''' <summary>
    ''' frmDateTime, opened from the menu with "save dialog settings" on, stores its values
    ''' on OK (mode 1) and shows them again when opened next, the option buttons in a GroupBox too.
    ''' </summary>
    <Fact>
    Public Sub DialogStateSavedAndRestoredInMode1()
        Ui.LoadIntoList(Ui.NewFolder("a.txt"))
        Dim m = App.AppState.MainForm
        Dim oldSave = App.AppState.SaveDialogSettings
        Dim seen As (Prefix As Boolean, Suffix As Boolean, Format As String, Replace As Boolean, Name As String) = Nothing
        Try
            App.AppState.SaveDialogSettings = True
            Ui.OnDialog(Of frmDateTime)(Sub(d)
                                            d.optPrefix.Checked = True
                                            d.txtFormat.Text = "yyyy"
                                            d.chkReplace.Checked = True
                                            ' The spaces around the name survive the round trip,
                                            ' unlike the trimmed INI read.
                                            d.txtRepName.Text = " n "
                                            d.cmdOK.PerformClick()
                                        End Sub)
            ' The first opening stores the values on OK; the second, with its own answer, only
            ' reads them and cancels.
            Ui.Run(Sub() m.mnuRename09_Click(m.mnuRename09, EventArgs.Empty))
            Ui.OnDialog(Of frmDateTime)(Sub(d)
                                            seen = (d.optPrefix.Checked, d.optSuffix.Checked, d.txtFormat.Text, d.chkReplace.Checked, d.txtRepName.Text)
                                            d.cmdCancel.PerformClick()
                                        End Sub)
            Ui.Run(Sub() m.mnuRename09_Click(m.mnuRename09, EventArgs.Empty))
        Finally
            App.AppState.SaveDialogSettings = oldSave
            Ui.ClearAnswers()
        End Try
        Assert.Equal((True, False, "yyyy", True, " n "), seen)
    End Sub
End Class
