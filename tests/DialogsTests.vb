''' <summary>Options, assistant, about box and licence entry, update, image preview.</summary>
<Collection("Program")>
Public Class DialogsTests

    ''' <summary>
    ''' Options: OK puts the settings into AppState and the INI; after a restart (the main window
    ''' closed and started again: AppInit, InitializeMainForm) they come back and the dialog shows
    ''' them. On the way: the language list from the program folder's *.lng files with its flag,
    ''' the colour dialog, the settings-folder button without a file manager.
    ''' </summary>
    <Fact>
    Public Sub OptionsComeBackAfterRestart()
        Dim ini = App.AppState.SettingsFile
        Dim iniBefore = File.ReadAllText(ini)
        Dim flag, standard As Boolean, shown As String = ""
        Try
            Ui.OnDialog(Of frmOptions)(Sub(d)
                                           d.cmbLngSel.SelectedItem = d.cmbLngSel.Items.Cast(Of Object).First(Function(i) i.ToString.StartsWith("English "))
                                           flag = d.picLng.Image IsNot Nothing
                                           standard = d.optStandard.Checked
                                           d.cmdOpenPathSettings.PerformClick()
                                           d.chkAutoComplete.Checked = True
                                           d.lstSecQuest.SetItemChecked(1, True)
                                           d.optPower.Checked = True
                                           d.chkLoadEXIF.Checked = False
                                           d.chkShowHidden.Checked = True
                                           d.chkCheckExistence.Checked = True
                                           d.tabMain.SelectedTab = d.tabDialogs
                                           ' The colour dialog (Mono's own form).
                                           Ui.OnDialog(Of Form)(Sub(c)
                                                                    d.dlgColor.Color = Color.Red
                                                                    Ui.AllControls(c).OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                                                End Sub)
                                           d.cmdSelColor_0.PerformClick()
                                           d.cmdOK.PerformClick()
                                       End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuOptions.PerformClick())
            Assert.True(flag And standard)
            Assert.Equal("100", App.IniFile.fstrGetProfileString(App.StringTable.GetString(12017), App.StringTable.GetString(21960), ini))
            Assert.Equal("1", App.IniFile.fstrGetProfileString(App.StringTable.GetString(12017), App.StringTable.GetString(21985) & "2", ini))

            Restart(Nothing)
            Assert.Equal(Path.Combine(App.AppState.ApplicationFolder, "English.lng"), App.DialogHelper.LanguageFile)
            Assert.Equal({100, ColorTranslator.ToOle(Color.Red)}, {App.AppState.AutoCompleteSetting, App.AppState.DialogBackColor})
            Assert.Equal({True, False, True, True}, {App.AppState.ConfirmationPrompts(2), App.AppState.LoadExifDates, App.AppState.ShowHiddenFiles, App.AppState.CheckTargetExists})
            Assert.Equal(App.StringTable.GetString(17890), Ui.Run(Function() App.AppState.MainForm.tlsMain_OpenFile.Tag.ToString))
            Ui.OnDialog(Of frmOptions)(Sub(d)
                                           shown = String.Join(",", d.Name, d.optPower.Checked, d.chkShowHidden.Checked, d.chkLoadEXIF.Checked, d.lstSecQuest.GetItemChecked(1), d.picColor_0.BackColor.ToArgb = Color.Red.ToArgb)
                                           d.cmdCancel.PerformClick()
                                       End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuOptions.PerformClick())
            Assert.Equal("frmOptions,True,True,False,True,True", shown)
        Finally
            Ui.ClearAnswers()
            Restart(iniBefore)
        End Try
    End Sub

    ''' <summary>
    ''' Image preview: shows the focused file at its own size and follows the focus; the zoom
    ''' scales it; zoom and place are kept in [SP_Preview] and come back at the next opening.
    ''' </summary>
    <Fact>
    Public Sub PreviewShowsFocusedFileAndKeepsZoom()
        Dim dir = Ui.NewFolder()
        For Each size In {"40x30", "24x16"}
            Dim wh = size.Split("x"c)
            Using bmp As New Bitmap(CInt(wh(0)), CInt(wh(1)))
                bmp.Save(Path.Combine(dir, size & ".png"), Imaging.ImageFormat.Png)
            End Using
        Next
        Ui.LoadIntoList(dir)
        Dim m = App.AppState.MainForm
        Dim toggle = Sub() Ui.Run(Sub() m.mnuImgPreview_Click(m.mnuImgPreview, EventArgs.Empty))
        Dim shows = Function() Ui.Run(Function()
                                          Dim p = App.AppState.PreviewForm.imgPreview
                                          Return If(p.Image Is Nothing, "", p.Image.Width & "x" & p.Image.Height & " " & p.Width)
                                      End Function)
        Dim focus = Sub(name As String)
                        Dim item = m.lstFiles.Items.Cast(Of ListViewItem).First(Function(i) i.Name.EndsWith(name))
                        item.Selected = True
                        m.lstFiles.FocusedItem = item
                    End Sub
        Ui.Run(Sub() focus("40x30.png"))
        toggle()
        Try
            Assert.StartsWith("40x30 ", shows())
            Ui.Run(Sub()
                       App.AppState.PreviewForm.cmbZoom.SelectedItem = "50%"
                       App.AppState.PreviewForm.Location = New Point(123, 134)
                       focus("24x16.png")
                       Ui.Raise(m.lstFiles, "OnClick", EventArgs.Empty)
                   End Sub)
            Assert.Equal("24x16 12", shows())
            toggle()
            Assert.Null(App.AppState.PreviewForm)
            toggle()
            Assert.Equal("50% {X=123,Y=134}", Ui.Run(Function() App.AppState.PreviewForm.cmbZoom.Text & " " & App.AppState.PreviewForm.Location.ToString))
        Finally
            If App.AppState.PreviewForm IsNot Nothing Then toggle()
        End Try
    End Sub

    ''' <summary>
    ''' Assistant: opened from its menu at its saved place, with files loaded it offers the
    ''' actions; the chosen one runs its rename dialog, and step 3 takes the changes through the
    ''' main window (the file is renamed on disk).
    ''' </summary>
    <Fact>
    Public Sub AssistantRunsChosenRenameAndTakesChanges()
        Dim dir = Ui.NewFolder("a.txt")
        Ui.LoadIntoList(dir)
        Dim m = App.AppState.MainForm
        Dim menu = Sub() Ui.Run(Sub() m.mnuShowAssistant.PerformClick())
        Try
            If Not Ui.Run(Function() m.mnuShowAssistant.Checked) Then menu()
            Ui.Run(Sub() App.AppState.AssistantForm.Location = New Point(111, 122))
            menu()
            menu()
            Dim a = App.AppState.AssistantForm
            Assert.Equal("{X=111,Y=122} 2", Ui.Run(Function() a.Location.ToString & " " & a.intCurrentStep))
            Ui.OnDialog(Of frmPrefixSuffix)(Sub(d)
                                                d.txtPrefix.Text = "P-"
                                                d.cmdOK.PerformClick()
                                            End Sub)
            Ui.Run(Sub()
                       a.cmbAction.SelectedIndex = 5
                       a.cmdOK.PerformClick()
                   End Sub)
            Assert.Equal({"P-a.txt"}, Ui.Column(3))
            ' Back, then the manual action: step 3 again, where Next stays off.
            Ui.Run(Sub()
                       a.cmdNext.PerformClick()
                       a.cmdBack.PerformClick()
                       a.cmbAction.SelectedIndex = 13
                       a.cmdOK.PerformClick()
                   End Sub)
            Assert.Equal("3 False", Ui.Run(Function() a.intCurrentStep & " " & a.cmdNext.Enabled))
            Ui.Run(Sub() Ui.Raise(a.lblTakeChanges, "OnClick", EventArgs.Empty))
            Assert.True(File.Exists(Path.Combine(dir, "P-a.txt")))
        Finally
            Ui.ClearAnswers()
        End Try
    End Sub

    ''' <summary>
    ''' About box: the same title at every opening; the licence entry takes no licence (the trial
    ''' stays and nothing is stored). The update dialog opens from its menu, and its download
    ''' writes a file or, failing, leaves none.
    ''' </summary>
    <Fact>
    Public Sub InfoAcceptsNoLicenceAndUpdateOpens()
        Dim texts As New List(Of String)
        For i = 1 To 2
            Ui.OnDialog(Of frmInfo)(Sub(d)
                                        texts.Add(d.lblVers.Text & "|" & App.AppState.MainForm.Text)
                                        d.cmdLicSV.PerformClick()
                                        d.txtLicenseString.Text = New String("A"c, 400)
                                        d.cmdApply.PerformClick()
                                        d.Close()
                                    End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuInfo.PerformClick())
        Next
        Assert.Equal(2, texts.Count)
        Assert.Equal(texts(0), texts(1))
        Assert.Equal(-1, App.SessionState.CheckRegistration())
        Assert.Equal("", App.IniFile.fstrGetProfileString("Registration", "Licence", App.AppState.SettingsFile))

        Dim opened As Boolean
        Ui.OnDialog(Of frmAutoUpdate)(Sub(d)
                                          opened = True
                                          d.Close()
                                      End Sub)
        Ui.Run(Sub() App.AppState.MainForm.mnuUpdate.PerformClick())
        Assert.True(opened)
        Dim dir = Ui.NewFolder("setup.txt")
        Dim target = Path.Combine(dir, "setup.exe")
        Dim bar As New ProgressBar
        Assert.True(App.StatusReporter.downloadFile(New Uri(Path.Combine(dir, "setup.txt")).AbsoluteUri, target, bar))
        Assert.Equal("setup.txt", File.ReadAllText(target))
        Assert.Equal(100, bar.Value)
        Assert.False(App.StatusReporter.downloadFile(New Uri(Path.Combine(dir, "none.txt")).AbsoluteUri, target, bar))
        Assert.False(File.Exists(target))
    End Sub

    ''' <summary>Closes the main window as a user does and starts a new one (with ini as the main INI, if given).</summary>
    Private Shared Sub Restart(ini As String)
        Dim answer = Ui.MessageAnswer
        Ui.MessageAnswer = DialogResult.No
        Try
            Ui.Run(Sub() App.AppState.MainForm.Close())
            ' A new process starts with none of the settings in memory.
            App.AppState.AutoCompleteSetting = 0 : App.AppState.DialogBackColor = 0 : App.DialogHelper.LanguageFile = ""
            App.AppState.LoadExifDates = True : App.AppState.ShowHiddenFiles = False : App.AppState.CheckTargetExists = False
            Array.Clear(App.AppState.ConfirmationPrompts, 0, App.AppState.ConfirmationPrompts.Length)
            If ini IsNot Nothing Then File.WriteAllText(App.AppState.SettingsFile, ini)
            Ui.Run(Sub() App.AppState.MainForm = New frmMain)
            Ui.StartProgram()
        Finally
            Ui.MessageAnswer = answer
        End Try
    End Sub
End Class
