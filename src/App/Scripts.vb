Imports CydeDor
Imports Microsoft.VisualBasic
Imports System.IO

Namespace Global.App
    Friend Module Scripts
#Region "Variables (Global)"
        Public Title As String
        Public ReplayFile As String
        Public ReplayStep As Integer
        ''' <summary>
        ''' Short holds -32768 to 32767; wider values do not fit.
        ''' </summary>
        Public Recording As Short
        Public ReplayMode As Short = 0

#End Region

#Region "Scripts"
        ''' <summary>
        ''' A script file (SettingsFolder\Scripts\&lt;title&gt;.xml, written through IniFile) holds
        ''' its title in [frmScript] lstScript_1 and one section per step, "1", "2", ...: the key
        ''' SCRIPT_DIALOG_KEY names the dialog, the other keys are its control values as
        ''' ControlHelper.SaveDialogState writes them (a frmNameStructure step holds only
        ''' SCRIPT_STRUCTURE_KEY, the box its replay loads the structure into).
        ''' </summary>
        Friend Const SCRIPT_DIALOG_KEY As String = "Dialog"
        Friend Const SCRIPT_STRUCTURE_KEY As String = "txtStructure"
        Private Const SCRIPT_TITLE_SECTION As String = "frmScript"
        Private Const SCRIPT_TITLE_KEY As String = "lstScript_1"

        ''' <summary>The steps recorded since startRecordingScript, written out by stopRecordingScript.</summary>
        Private RecordedSteps As New List(Of KeyValuePair(Of String, List(Of KeyValuePair(Of String, String))))

        Private Function ScriptFolder() As String
            Return Path.Combine(AppState.SettingsFolder, "Scripts")
        End Function

        ''' <summary>Appends one step (dialog name and control values) while a script is recorded.</summary>
        Friend Sub AddScriptStep(ByVal dialogName As String, ByVal values As List(Of KeyValuePair(Of String, String)))
            RecordedSteps.Add(New KeyValuePair(Of String, List(Of KeyValuePair(Of String, String)))(dialogName, values))
        End Sub

        Public Sub startRecordingScript()
            RecordedSteps.Clear()
            Recording = 1
            UpdateScriptControls()
        End Sub

        ''' <summary>
        ''' Ends the recording and writes the recorded steps as a script under the title asked
        ''' for; no title or no step writes nothing.
        ''' </summary>
        Public Sub stopRecordingScript()
            Dim strTitle As String = ""
            If RecordedSteps.Count > 0 Then
                strTitle = InputBox(DialogHelper.GetText(SCRIPT_TITLE_SECTION, "lblScript"), My.Application.Info.ProductName, Format(Now, "yyyy-MM-dd HHmm"))
            End If
            If strTitle <> "" Then
                Dim strFile As String = Path.Combine(ScriptFolder(), ControlHelper.StripIllegalCharacters(strTitle, "_") & ".xml")
                If File.Exists(strFile) Then File.Delete(strFile)
                IniFile.SaveValue(SCRIPT_TITLE_SECTION, SCRIPT_TITLE_KEY, strTitle, strFile)
                For intStep As Integer = 1 To RecordedSteps.Count
                    IniFile.SaveValue(CStr(intStep), SCRIPT_DIALOG_KEY, RecordedSteps(intStep - 1).Key, strFile)
                    For Each kvValue As KeyValuePair(Of String, String) In RecordedSteps(intStep - 1).Value
                        IniFile.SaveValue(CStr(intStep), kvValue.Key, kvValue.Value, strFile)
                    Next
                Next
            End If
            RecordedSteps.Clear()
            Recording = 0
            UpdateScriptControls()
            FillScriptCombo()
        End Sub

        ''' <summary>
        ''' Replays the script ReplayFile when ReplayMode is 1 (every dialog presses OK itself) or
        ''' 2 (step by step): each step opens its dialog through the frmMain handler, and the
        ''' dialog loads section CStr(ReplayStep) in mode 2. At the end ReplayMode = 0, ReplayFile = "".
        ''' </summary>
        Public Sub startRunScripts()
            If ReplayMode = 0 Then Exit Sub
            UpdateScriptControls()
            ReplayStep = 1
            Do
                Dim strDialog As String = IniFile.fstrGetProfileString(CStr(ReplayStep), SCRIPT_DIALOG_KEY, ReplayFile)
                If strDialog = "" Then Exit Do
                RunScriptStep(strDialog)
                ReplayStep += 1
            Loop
            ReplayMode = 0
            ReplayFile = ""
            ReplayStep = 0
            UpdateScriptControls()
        End Sub

        ''' <summary>Opens the dialog of one step through its frmMain menu handler.</summary>
        Private Sub RunScriptStep(ByVal dialogName As String)
            Dim frmMainForm As frmMain = AppState.MainForm
            Select Case dialogName
                Case NameOf(frmNumber) : frmMainForm.mnuRename01_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmRenumber) : frmMainForm.mnuRename02_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmFileExtension) : frmMainForm.mnuRename03_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmULCase) : frmMainForm.mnuRename04_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmPrefixSuffix) : frmMainForm.mnuRename05_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmReplace) : frmMainForm.mnuRename06_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmInsert) : frmMainForm.mnuRename07_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmMove) : frmMainForm.mnuRename08_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmDateTime) : frmMainForm.mnuRename09_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmTrim) : frmMainForm.mnuRename10_Click(Nothing, EventArgs.Empty)
                Case NameOf(frmNameStructure) : frmMainForm.mnuRename99_Click(Nothing, EventArgs.Empty)
            End Select
        End Sub

        ''' <summary>
        ''' Fills frmMain's script combo with a blank placeholder at index 0, then the scripts of
        ''' SettingsFolder\Scripts by title, the most recently written first.
        ''' </summary>
        Public Sub FillScriptCombo()
            Dim colFiles As New List(Of FileInfo)
            If Directory.Exists(ScriptFolder()) Then
                For Each strFile As String In Directory.GetFiles(ScriptFolder())
                    If strFile.EndsWith(".xml", StringComparison.OrdinalIgnoreCase) Then colFiles.Add(New FileInfo(strFile))
                Next
            End If
            colFiles.Sort(Function(a As FileInfo, b As FileInfo) b.LastWriteTime.CompareTo(a.LastWriteTime))
            With AppState.MainForm.tlsScript_cmbSelected
                .Items.Clear()
                .Items.Add(New clsListWithItemData("", ""))
                For Each fiScript As FileInfo In colFiles
                    ' A file whose title cannot be read is left out, as in frmScript.
                    Try
                        .Items.Add(New clsListWithItemData(IniFile.GetScriptTitle(SCRIPT_TITLE_SECTION, SCRIPT_TITLE_KEY, fiScript.FullName), fiScript.FullName))
                    Catch ex As Exception
                    End Try
                Next
                .SelectedIndex = 0
            End With
        End Sub

        ''' <summary>
        ''' Sets frmMain's record and run controls from Recording (recording) and ReplayMode (replay):
        ''' start recording and run only while neither goes on, stop recording while recording.
        ''' </summary>
        Public Sub UpdateScriptControls()
            Dim blnRecording As Boolean = (Recording <> 0)
            Dim blnIdle As Boolean = (Recording = 0 And ReplayMode = 0)
            With AppState.MainForm
                .mnuStartRecordScript.Checked = blnRecording
                .mnuStartRecordScript.Enabled = blnIdle
                .tlsScript_StartRecord.Enabled = blnIdle And .lstFiles.Items.Count > 0
                .mnuStopRecordScript.Enabled = blnRecording
                .tlsScript_StopRecord.Enabled = blnRecording
                .mnuStartRunScript.Enabled = blnIdle
                .tlsScript_StartRun.Enabled = blnIdle And .lstFiles.Items.Count > 0
            End With
        End Sub
#End Region
    End Module
End Namespace
