<Collection("Program")>
Public Class ScriptTests
    Private Shared ReadOnly Names As String() = {"alpha one.txt", "Beta Two.doc"}
    ''' <summary>Replayed dialogs that closed themselves step by step, or stayed open while all steps ran.</summary>
    Private _misbehaved As Integer

    ''' <summary>
    ''' Records a name structure, prefix/suffix and case on set A, then replays the script on set B from frmScript
    ''' (run all, step by step) and from the toolbar's script list: each run gives A's new names.
    ''' </summary>
    <Fact>
    Public Sub RecordedStepsReplayFromScriptDialogAndToolbar()
        Dim title As String = "round trip " & Guid.NewGuid().ToString("N").Substring(0, 6)
        Try
            Ui.LoadIntoList(Ui.NewFolder(Names))
            Ui.Run(Sub() App.AppState.MainForm.mnuStartRecordScript.PerformClick())
            ' A name structure step is recorded through SaveStructureValues.
            OnActiveDialog(Of frmNameStructure)(Sub(d)
                                                    d.txtStructure.Text = "Doc"
                                                    d.cmdOK.PerformClick()
                                                End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuRenameStructure.PerformClick())
            OnActiveDialog(Of frmPrefixSuffix)(Sub(d)
                                                   d.txtPrefix.Text = "P_"
                                                   d.txtSuffix.Text = "_S"
                                                   d.cmdOK.PerformClick()
                                               End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuRename05.PerformClick())
            OnActiveDialog(Of frmULCase)(Sub(d)
                                             d.optOption_1.Checked = True
                                             d.optApplyTo_1.Checked = True
                                             d.cmdOK.PerformClick()
                                         End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuRename04.PerformClick())
            Dim recorded As String() = Ui.Column(3)
            Assert.Equal({"p_doc_s.txt", "p_doc_s.doc"}, recorded)
            StopRecording(title)
            Assert.Equal(0, CInt(App.FormatOptions.Width))

            ' Set B: the same names in another folder.
            Dim setB As String = Ui.NewFolder(Names)
            For Each blnStepByStep As Boolean In {False, True}
                Ui.LoadIntoList(setB)
                Dim stepByStep As Boolean = blnStepByStep
                Ui.OnDialog(Of frmScript)(Sub(d)
                                              d.lstScript.SelectedIndex = d.lstScript.FindStringExact(title)
                                              d.optRunAll.Checked = Not stepByStep
                                              d.optRunSingleSteps.Checked = stepByStep
                                              d.cmdStart.PerformClick()
                                          End Sub)
                ' Each replayed dialog shows the step's values.
                Dim structureShown As String = Nothing
                Dim prefixShown As String = Nothing
                OnActiveDialog(Of frmNameStructure)(Sub(d)
                                                        structureShown = d.txtStructure.Text
                                                        Finish(d, d.cmdOK, stepByStep)
                                                    End Sub)
                OnActiveDialog(Of frmPrefixSuffix)(Sub(d)
                                                       prefixShown = d.txtPrefix.Text
                                                       Finish(d, d.cmdOK, stepByStep)
                                                   End Sub)
                OnActiveDialog(Of frmULCase)(Sub(d) Finish(d, d.cmdOK, stepByStep))
                Ui.Run(Sub() App.AppState.MainForm.mnuStartRunScript.PerformClick())
                Assert.Equal("Doc", structureShown)
                Assert.Equal("P_", prefixShown)
                Assert.Equal(recorded, Ui.Column(3))
                Assert.Equal(0, CInt(App.FormatOptions.Columns))
            Next

            ' The toolbar's script list runs the selected script (all steps).
            Ui.LoadIntoList(setB)
            OnActiveDialog(Of frmNameStructure)(Sub(d) Finish(d, d.cmdOK, False))
            OnActiveDialog(Of frmPrefixSuffix)(Sub(d) Finish(d, d.cmdOK, False))
            OnActiveDialog(Of frmULCase)(Sub(d) Finish(d, d.cmdOK, False))
            Ui.Run(Sub()
                       With App.AppState.MainForm
                           .tlsScript_cmbSelected.SelectedIndex = .tlsScript_cmbSelected.FindStringExact(title)
                           Assert.True(.tlsScript_RunSelected.Enabled)
                           .tlsScript_RunSelected.PerformClick()
                       End With
                   End Sub)
            Assert.Equal(recorded, Ui.Column(3))
            Assert.Equal(0, _misbehaved)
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
        Try
            Ui.LoadIntoList(Ui.NewFolder("a.txt"))
            For Each title As String In titles
                Ui.Run(Sub() App.AppState.MainForm.mnuStartRecordScript.PerformClick())
                OnActiveDialog(Of frmPrefixSuffix)(Sub(d)
                                                       d.txtPrefix.Text = "X"
                                                       d.cmdOK.PerformClick()
                                                   End Sub)
                Ui.Run(Sub() App.AppState.MainForm.mnuRename05.PerformClick())
                StopRecording(title)
            Next
            Ui.LoadIntoList(Ui.NewFolder("a.txt"))
            Dim scripts As String = Path.Combine(Ui.Run(Function() App.AppState.FolderPath), "Scripts")

            File.Delete(Directory.GetFiles(scripts).Single(Function(f) App.PathTracker.GetScriptTitle("frmScript", "lstScript_1", f) = titles(0)))
            Ui.Run(Sub()
                       With App.AppState.MainForm
                           .tlsScript_cmbSelected.SelectedIndex = .tlsScript_cmbSelected.FindStringExact(titles(0))
                           .tlsScript_RunSelected.PerformClick()
                           Assert.Equal(0, .tlsScript_cmbSelected.SelectedIndex)
                           Assert.False(.tlsScript_RunSelected.Enabled)
                       End With
                   End Sub)
            Assert.Equal({"a.txt"}, Ui.Column(3))

            ' Delete asks first (answered Yes); frmScript stays open and no longer lists it.
            Dim stillListed As Integer
            Ui.OnDialog(Of frmScript)(Sub(d)
                                          d.lstScript.SelectedIndex = d.lstScript.FindStringExact(titles(1))
                                          d.optDelete.Checked = True
                                          d.BeginInvoke(New MethodInvoker(Sub()
                                                                              d.cmdStart.PerformClick()
                                                                              stillListed = d.lstScript.FindStringExact(titles(1))
                                                                              d.cmdCancel.PerformClick()
                                                                          End Sub))
                                      End Sub)
            Ui.Run(Sub() App.AppState.MainForm.mnuStartRunScript.PerformClick())
            Assert.Equal(-1, stillListed)
            Assert.DoesNotContain(Directory.GetFiles(scripts), Function(f) App.PathTracker.GetScriptTitle("frmScript", "lstScript_1", f) = titles(1))
            Assert.Equal(-1, Ui.Run(Function() App.AppState.MainForm.tlsScript_cmbSelected.FindStringExact(titles(1))))
            Assert.Equal({"a.txt"}, Ui.Column(3))
        Finally
            Ui.ClearAnswers()
        End Try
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
    ''' A replayed dialog after its activation: step by step it waits and is confirmed with OK;
    ''' running all it has applied and closed itself. Otherwise it is counted (and closed).
    ''' </summary>
    Private Sub Finish(d As Form, cmdOK As Button, stepByStep As Boolean)
        If d.Visible <> stepByStep Then _misbehaved += 1
        If d.Visible Then cmdOK.PerformClick()
    End Sub

    ''' <summary>
    ''' Like Ui.OnDialog, but first activates the dialog as a window manager does: the rename
    ''' dialogs load a script step and, when running all, press OK on activation (bare Xvfb has no
    ''' window manager).
    ''' </summary>
    Private Shared Sub OnActiveDialog(Of T As Form)(handler As Action(Of T))
        Ui.OnDialog(Of T)(Sub(d)
                              GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d, {EventArgs.Empty})
                              handler(d)
                          End Sub)
    End Sub
End Class
