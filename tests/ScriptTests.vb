<Collection("Program")>
Public Class ScriptTests
    Private Shared ReadOnly Names As String() = {"alpha one.txt", "Beta Two.doc"}

    ''' <summary>
    ''' Records a name structure, prefix/suffix and case on set A, then replays the script on set B from frmScript
    ''' (run all, step by step) and from the toolbar's script list: each run gives A's new names. Running all,
    ''' the replayed dialogs apply and close themselves; step by step they wait, showing the step's values.
    ''' </summary>
    <Fact>
    Public Sub RecordedStepsReplayFromScriptDialogAndToolbar()
        Dim title As String = "round trip " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Dim m As frmMain = App.AppState.MainForm
        Try
            Ui.LoadIntoList(Ui.NewFolder(Names))
            Ui.Run(Sub() m.mnuStartRecordScript.PerformClick())
            ' A name structure step is recorded through SaveStructureValues.
            Rename(Of frmNameStructure)(m.mnuRenameStructure, Sub(d)
                                                                  d.txtStructure.Text = "Doc"
                                                                  d.cmdOK.PerformClick()
                                                              End Sub)
            AddPrefix(m, "P_", "_S")
            Rename(Of frmULCase)(m.mnuRename04, Sub(d)
                                                    d.optOption_1.Checked = True
                                                    d.optApplyTo_1.Checked = True
                                                    d.cmdOK.PerformClick()
                                                End Sub)
            Dim recorded As String() = Ui.Column(3)
            Assert.Equal({"p_doc_s.txt", "p_doc_s.doc"}, recorded)
            StopRecording(title)
            Assert.Equal(0, CInt(App.Scripts.Recording))

            ' Set B: the same names in another folder.
            Dim setB As String = Ui.NewFolder(Names)
            For Each stepByStep As Boolean In {False, True}
                Ui.LoadIntoList(setB)
                Ui.OnDialog(Of frmScript)(Sub(d)
                                              d.lstScript.SelectedIndex = d.lstScript.FindStringExact(title)
                                              d.optRunAll.Checked = Not stepByStep
                                              d.optRunSingleSteps.Checked = stepByStep
                                              d.cmdStart.PerformClick()
                                          End Sub)
                Dim shown As List(Of String) = ConfirmWaitingSteps()
                Ui.Run(Sub() m.mnuStartRunScript.PerformClick())
                Ui.ClearAnswers()
                Assert.Equal(If(stepByStep, {"Doc", "P_", "True"}, New String() {}), shown)
                Assert.Equal(recorded, Ui.Column(3))
                Assert.Equal(0, CInt(App.Scripts.ReplayMode))
            Next

            ' The toolbar's script list runs the selected script (all steps).
            Ui.LoadIntoList(setB)
            Dim waited As List(Of String) = ConfirmWaitingSteps()
            Ui.Run(Sub()
                       m.tlsScript_cmbSelected.SelectedIndex = m.tlsScript_cmbSelected.FindStringExact(title)
                       Assert.True(m.tlsScript_RunSelected.Enabled)
                       m.tlsScript_RunSelected.PerformClick()
                   End Sub)
            Assert.Empty(waited)
            Assert.Equal(recorded, Ui.Column(3))
        Finally
            Ui.ClearAnswers()
        End Try
    End Sub

    ''' <summary>
    ''' A script deleted in frmScript leaves the disk and the toolbar's list; a listed script
    ''' whose file is gone runs nothing from the toolbar and resets its choice to the placeholder.
    ''' </summary>
    <Fact>
    Public Sub DeletedOrMissingScriptLeavesTheToolbar()
        Dim titles As String() = {"gone " & Guid.NewGuid().ToString("N").Substring(0, 6), "deleted " & Guid.NewGuid().ToString("N").Substring(0, 6)}
        Dim m As frmMain = App.AppState.MainForm
        Try
            Ui.LoadIntoList(Ui.NewFolder("a.txt"))
            For Each title As String In titles
                Ui.Run(Sub() m.mnuStartRecordScript.PerformClick())
                AddPrefix(m, "X", "")
                StopRecording(title)
            Next
            Ui.LoadIntoList(Ui.NewFolder("a.txt"))
            Dim scripts As String = Path.Combine(Ui.Run(Function() App.AppState.SettingsFolder), "Scripts")

            File.Delete(Directory.GetFiles(scripts).Single(Function(f) App.IniFile.GetScriptTitle("frmScript", "lstScript_1", f) = titles(0)))
            Ui.Run(Sub()
                       m.tlsScript_cmbSelected.SelectedIndex = m.tlsScript_cmbSelected.FindStringExact(titles(0))
                       m.tlsScript_RunSelected.PerformClick()
                       Assert.Equal(0, m.tlsScript_cmbSelected.SelectedIndex)
                       Assert.False(m.tlsScript_RunSelected.Enabled)
                   End Sub)
            Assert.Equal({"a.txt"}, Ui.Column(3))

            ' Delete asks first (answered Yes); frmScript stays open and no longer lists it.
            Dim stillListed As Integer
            Ui.OnDialog(Of frmScript)(Sub(d)
                                          d.lstScript.SelectedIndex = d.lstScript.FindStringExact(titles(1))
                                          d.optDelete.Checked = True
                                          d.cmdStart.PerformClick()
                                          stillListed = d.lstScript.FindStringExact(titles(1))
                                          d.cmdCancel.PerformClick()
                                      End Sub)
            Ui.Run(Sub() m.mnuStartRunScript.PerformClick())
            Assert.Equal(-1, stillListed)
            Assert.DoesNotContain(Directory.GetFiles(scripts), Function(f) App.IniFile.GetScriptTitle("frmScript", "lstScript_1", f) = titles(1))
            Assert.Equal(-1, Ui.Run(Function() m.tlsScript_cmbSelected.FindStringExact(titles(1))))
            Assert.Equal({"a.txt"}, Ui.Column(3))
        Finally
            Ui.ClearAnswers()
        End Try
    End Sub

    ''' <summary>Opens a rename dialog through its menu entry; fill sets it and presses OK.</summary>
    Private Shared Sub Rename(Of T As Form)(menu As ToolStripMenuItem, fill As Action(Of T))
        Ui.OnDialog(fill)
        Ui.Run(Sub() menu.PerformClick())
    End Sub

    Private Shared Sub AddPrefix(m As frmMain, prefix As String, suffix As String)
        Rename(Of frmPrefixSuffix)(m.mnuRename05, Sub(d)
                                                      d.txtPrefix.Text = prefix
                                                      d.txtSuffix.Text = suffix
                                                      d.cmdOK.PerformClick()
                                                  End Sub)
    End Sub

    ''' <summary>Stops the recording, answering the InputBox (a plain Form with a TextBox) with the title.</summary>
    Private Shared Sub StopRecording(title As String)
        Ui.Answer(Function(f)
                      Dim txtTitle = Ui.AllControls(f).OfType(Of TextBox)().FirstOrDefault()
                      If f.GetType() IsNot GetType(Form) OrElse txtTitle Is Nothing Then Return False
                      txtTitle.Text = title
                      Ui.PressButton(f, DialogResult.OK)
                      Return True
                  End Function)
        Ui.Run(Sub() App.AppState.MainForm.mnuStopRecordScript.PerformClick())
        Ui.ClearAnswers()
    End Sub

    ''' <summary>
    ''' Confirms the replayed dialogs that wait for the user with OK, noting the step's value each
    ''' shows (a step run all that waits is a fault, and is confirmed so the run ends).
    ''' </summary>
    Private Shared Function ConfirmWaitingSteps() As List(Of String)
        Dim shown As New List(Of String)
        Ui.OnDialog(Of frmNameStructure)(Sub(d)
                                             shown.Add(d.txtStructure.Text)
                                             d.cmdOK.PerformClick()
                                         End Sub)
        Ui.OnDialog(Of frmPrefixSuffix)(Sub(d)
                                            shown.Add(d.txtPrefix.Text)
                                            d.cmdOK.PerformClick()
                                        End Sub)
        Ui.OnDialog(Of frmULCase)(Sub(d)
                                      shown.Add(d.optOption_1.Checked.ToString())
                                      d.cmdOK.PerformClick()
                                  End Sub)
        Return shown
    End Function
End Class
