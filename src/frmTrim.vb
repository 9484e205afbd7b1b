' Runs the Trim dialog, where a radio button picks the trim mode and the numeric boxes supply its
' positions or a maximum path length. The Name of the checked option is kept in cmdGetPos.Tag, and
' Apply reads it to choose between FileRenamer.f_TrimMaxPath and FileRenamer.f_Trim. Dialog values
' are saved and loaded through ControlHelper with mode 1 for user settings and mode 2 for script
' recording and replay. The cmdGetPos button opens frmGetPos and gives it the numeric boxes of the
' current mode to fill in.
Imports App

Public Class frmTrim
    ' Класс формы для функции "Обрезка".
#Region "Методы"
    ''' <summary>
    ''' Built once from AppState.HelpPrefix; both the Help button and the F1 key pass it to
    ''' ShowHelp.
    ''' </summary>
    Private HelpFile As String = AppState.HelpPrefix & "HelpFiles.ini"
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag limits loading and replay
    ''' handling to the first activation.
    ''' </summary>
    Private bInit As Boolean = True
    Private Sub cmdApply_Click(
        ByVal Sender As Object,
        ByVal e As EventArgs) Handles cmdApply.Click

        ' Holds the Name of the checked radio button, set in optChr_CheckedChanged, and is passed
        ' on unchanged as the option string.
        Dim strOptions As String = cmdGetPos.Tag.ToString

        ' Settings are saved in mode 1 only when no script is replaying, that is, when ReplayMode
        ' is 0.
        If (AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1) And Scripts.ReplayMode = 0 Then
            ControlHelper.SaveDialogState(Me, Me.Name, 1)
        End If

        If Scripts.Recording = 1 Then
            ' Mode 2 is the mode frmTrim_Activated uses to load state during replay.
            ControlHelper.SaveDialogState(Me, Me.Name, 2)
        End If

        ' optMaxPath trims by the nudMaxPath length; every other option hands its positions over.
        If cmdGetPos.Tag.ToString = "optMaxPath" Then
            FileRenamer.f_TrimMaxPath(CInt(nudMaxPath.Value))
        Else
            ' All four position values are passed whichever option is checked; f_Trim gets the
            ' option name alongside them.
            FileRenamer.f_Trim(strOptions, CInt(nudPos_0.Value), CInt(nudPos_1.Value), CInt(nudFrom.Value), CInt(nudTo.Value))
        End If

    End Sub
    Private Sub cmdCancel_Click(
        ByVal Sender As Object,
        ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the first three options get a case, because for optDosName and optMaxPath cmdGetPos is
    ''' disabled.
    ''' </summary>
    Private Sub cmdGetPos_Click(
        ByVal Sender As Object,
        ByVal e As EventArgs) Handles cmdGetPos.Click

        Dim frmTemp As New frmGetPos
        Dim Temp As Decimal
        Select Case cmdGetPos.Tag.ToString
            Case "optChrFirst"
                frmTemp.nudPos = nudPos_0
                frmTemp.Tag = "frmTrim_"
            Case "optChrLast"
                frmTemp.nudPos = nudPos_1
                frmTemp.Tag = "frmTrim_1"
            Case "optChrFromTo"
                ' Orders the range before frmGetPos sees it, so From 8 and To 3 become From 3 and
                ' To 8.
                If nudFrom.Value > nudTo.Value Then
                    Temp = nudFrom.Value
                    nudFrom.Value = nudTo.Value
                    nudTo.Value = Temp
                End If
                frmTemp.nudFrom = nudFrom
                frmTemp.nudTo = nudTo
                frmTemp.Tag = "frmTrim_2"
        End Select

        frmTemp.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frmTemp.Dispose()
    End Sub
    Private Sub cmdHelp_Click(
        ByVal Sender As Object,
        ByVal e As EventArgs) Handles cmdHelp.Click

        ControlHelper.ShowHelp(Me, HelpFile)
    End Sub
    Private Sub cmdOK_Click(
        ByVal Sender As Object,
        ByVal e As EventArgs) Handles cmdOK.Click

        ' Apply does not use its arguments, so passing Nothing is enough.
        cmdApply_Click(Nothing, Nothing)
        Me.Close()
    End Sub
    Private Sub frmTrim_Activated(
        ByVal sender As Object,
        ByVal e As EventArgs) Handles Me.Activated
        ' Everything here runs only on the first activation, so the caption prefix is added once.
        If bInit Then
            Select Case Scripts.ReplayMode
                Case 0
                    If AppState.SaveDialogSettings Or AppState.AutoCompleteSetting <> -1 Then
                        ControlHelper.LoadDialogState(Me, Me.Name, 1)
                    End If
                Case 1, 2
                    ' During replay the state is keyed by the current step number and loaded
                    ' whatever the save settings are.
                    ControlHelper.LoadDialogState(Me, CStr(Scripts.ReplayStep), 2)
            End Select

            ' Loaded values may have From greater than To, so the same swap as in cmdGetPos_Click
            ' is applied.
            If nudFrom.Value > nudTo.Value Then
                Dim Temp As Decimal = nudFrom.Value
                nudFrom.Value = nudTo.Value
                nudTo.Value = Temp
            End If
            bInit = False

            Select Case Scripts.ReplayMode
                Case 1, 2
                    ' The caption gets a prefix from DialogHelper.GetText with string table
                    ' entries 2100 and 2119.
                    Me.Text = DialogHelper.GetText(StringTable.GetString(2100), StringTable.GetString(2119)) & " | " & Me.Text
                    cmdOK.Focus()
                    ' With ReplayMode = 1 the dialog applies the trim and closes without user input.
                    If Scripts.ReplayMode = 1 Then
                        ' bInit is already False, so any later activation will not run this again.
                        cmdOK_Click(cmdOK, New System.EventArgs)
                    End If

            End Select
        End If

    End Sub
    Private Sub frmTrim_KeyUp(
        ByVal sender As Object,
        ByVal e As KeyEventArgs) Handles Me.KeyUp

        If e.KeyData = Keys.F1 Then
            ControlHelper.ShowHelp(Me, HelpFile)
        End If
    End Sub
    Private Sub frmTrim_Load(
        ByVal sender As Object,
        ByVal e As EventArgs) Handles Me.Load

        DialogHelper.TranslateForm(Me, "")
        ToolTipHelper.SetToolTips(ToolTip1, cmdApply, cmdCancel, cmdHelp, cmdOK)
        ToolTipHelper.PositionForm(Me, -1, -1)

        ControlHelper.LinkOption(optChrFirst, nudPos_0)
        ControlHelper.LinkOption(optChrLast, nudPos_1)
        ControlHelper.LinkOption(optChrFromTo, nudFrom, nudTo)
        ControlHelper.LinkOption(optMaxPath, nudMaxPath)
        ' The designer checks optDosName before naming it, so its Tag is set here.
        optChr_CheckedChanged(optDosName, EventArgs.Empty)

    End Sub
    Private Sub optChr_CheckedChanged(
        ByVal Sender As Object,
        ByVal e As EventArgs) _
    Handles optChrFirst.CheckedChanged, optChrLast.CheckedChanged, optChrFromTo.CheckedChanged, optDosName.CheckedChanged, optMaxPath.CheckedChanged

        Dim optTemp As RadioButton = Sender
        ' CheckedChanged fires for the button being unchecked too; returning early leaves only the
        ' newly checked one to act.
        If Not optTemp.Checked Then Exit Sub
        Dim bEnabled As Boolean = False
        ' Disables every input first, then enables only those of the chosen option; optDosName
        ' leaves them all disabled.
        ControlHelper.SetEnabled(bEnabled, nudPos_0, nudPos_1, nudFrom, nudTo, cmdGetPos, nudMaxPath)
        cmdGetPos.Tag = optTemp.Name
        Select Case optTemp.Name
            Case "optChrFirst"
                bEnabled = True
                ControlHelper.SetEnabled(bEnabled, nudPos_0, cmdGetPos)
                ' Moves the shared cmdGetPos button level with its option, 2 pixels above the
                ' option's top.
                cmdGetPos.Top = optChrFirst.Top - 2

            Case "optChrLast"
                bEnabled = True
                ControlHelper.SetEnabled(bEnabled, nudPos_1, cmdGetPos)
                cmdGetPos.Top = optChrLast.Top - 2

            Case "optChrFromTo"
                bEnabled = True
                ControlHelper.SetEnabled(bEnabled, nudFrom, nudTo, cmdGetPos)
                cmdGetPos.Top = optChrFromTo.Top - 2

            Case "optMaxPath"
                nudMaxPath.Enabled = True
        End Select

    End Sub
#End Region ' Методы
End Class
