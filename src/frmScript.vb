' Lists the script files in the settings Scripts folder and lets the user delete one or pick how
' to replay it. Load fills the list with each script's title and keeps its full path as the item
' tag. Start either deletes the chosen file after confirmation, or saves the dialog state and
' passes the mode and path to Scripts before closing.
Imports System.IO
Imports App
Public Class frmScript
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' ReplayMode 0 marks a cancel; Start sets 1 for run all or 2 for step by step.
		Scripts.ReplayMode = 0
		Me.Close()
	End Sub
	
	Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
        Dim strMessage As String
		
		If optDelete.Checked Then
            ' lstScript.Text is the shown title, so the prompt names the script rather than its
            ' path.
            strMessage = DialogHelper.GetText("Delete", "frmScript_1", New String() {lstScript.Text})
            If MsgBox(strMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, DialogHelper.GetText("Delete", "frmScript_2", New String() {})) = MsgBoxResult.Yes Then
                ' Both the delete and the RemoveAt read the current selection, so the file must go
                ' before its list item does.
                File.Delete(CType(lstScript.SelectedItem, clsListWithItemData).ItemTag)
                lstScript.Items.RemoveAt(lstScript.SelectedIndex)
                If lstScript.Items.Count > 0 Then lstScript.SelectedIndex = 0
                ' Called directly so Start's enabled state is refreshed even when the last script
                ' was deleted and nothing is left selected.
                lstScript_SelectedIndexChanged(lstScript, New System.EventArgs())
                Call Scripts.FillScriptCombo()
            End If
        Else
            ' The options chosen here are restored by LoadDialogState on the next open.
            Call ControlHelper.SaveDialogState(Me, Me.Name, 1)
            If optRunAll.Checked = True Then Scripts.ReplayMode = 1
            If optRunSingleSteps.Checked = True Then Scripts.ReplayMode = 2
            ' ItemTag is the full file path stored at load time.
            Scripts.ReplayFile = CType(lstScript.SelectedItem, clsListWithItemData).ItemTag
            Me.Close()
        End If
    End Sub

    Private Sub frmScript_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        ' startRunScripts runs after every close, so only Start may leave a replay mode set.
        Scripts.ReplayMode = 0
        DialogHelper.TranslateForm(Me, "")
        Call ToolTipHelper.SetToolTips(ToolTip1, New System.Windows.Forms.Control() {cmdCancel, cmdStart})
        Call ToolTipHelper.PositionForm(Me, -1, -1)

        Dim filelist1() As String
        Dim i As Integer, sFullName As String, sName As String
        Dim bEnabled As Boolean


        lstScript.Items.Clear()
        If (Directory.Exists(AppState.SettingsFolder & "Scripts")) Then
            filelist1 = Directory.GetFiles(AppState.SettingsFolder & "Scripts")
            i = 0

            Do While i < filelist1.Length
                sFullName = filelist1(i)
                ' LCase makes the match case-insensitive, so "Demo.XML" is listed too.
                If LCase(sFullName) Like "*.xml" Then
                    ' A file whose title cannot be read is skipped without a message.
                    Try
                        sName = IniFile.GetScriptTitle("frmScript", "lstScript_1", sFullName)
                        lstScript.Items.Add(New clsListWithItemData(sName, sFullName))
                    Catch ex As Exception
                    End Try
                End If
                i = i + 1
            Loop
        End If
        ' With no scripts, nothing is selected and neither SetEnabled nor LoadDialogState runs.
        If lstScript.Items.Count > 0 Then
            lstScript.SelectedIndex = 0
            bEnabled = True

            Call ControlHelper.SetEnabled(bEnabled, New Object() {cmdStart, optDelete, optRunAll, optRunSingleSteps})
            Call ControlHelper.LoadDialogState(Me, Me.Name, 1)

        End If


    End Sub

    Private Sub lstScript_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstScript.SelectedIndexChanged
        ' cmdStart_Click casts SelectedItem, so Start is enabled only while an item is selected.
        If lstScript.SelectedIndex > -1 Then
            cmdStart.Enabled = True
        Else
            cmdStart.Enabled = False
        End If
    End Sub

End Class
