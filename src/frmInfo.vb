' Shows product information and lets the user enter a licence string, with an info panel and a
' licence panel sharing the form. The licence buttons swap to the licence panel, and Apply cuts
' the licence body out of the pasted text and passes it to SessionState.Decode_License. On
' acceptance it saves the licence to the settings file and reruns frmInfo_Activated to refresh the
' view. While the info panel shows, timMain either closes the dialog or runs a countdown that
' keeps the wait button disabled, depending on SessionState.ProcessedCount.
Imports App

Public NotInheritable Class frmInfo

    ''' <summary>
    ''' Seconds left in the countdown, decremented by timMain_Tick and never reset, so the countdown
    ''' runs once per form instance.
    ''' </summary>
    Private mintTO As Integer = 5

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click

        Dim strLicense As String, idx As Integer

        ' Uppercasing makes marker matching independent of the case the user typed, and the saved
        ' licence is the uppercased text.
        strLicense = Me.txtLicenseString.Text.ToUpper

        idx = InStr(strLicense, "")
        If idx = 0 Then
            MsgBox(DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
        Else
            ' Keeps the text from four characters past the first marker's position, then cuts it
            ' at the next marker so only the body between them reaches the decoder.
            strLicense = Mid(strLicense, idx + 4)
            idx = InStr(strLicense, "")
            If idx = 0 Then
                MsgBox(DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
            Else
                strLicense = Microsoft.VisualBasic.Left(strLicense, idx - 1)

                idx = SessionState.Decode_License(strLicense)
                ' Each listed result shows its own error message; any other result except 25 falls
                ' through silently.
                Select Case idx
                    Case -2
                        MsgBox(DialogHelper.GetText("", "") & vbCrLf & DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
                    Case 0
                        MsgBox(DialogHelper.GetText("", "") & vbCrLf & DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
                    Case 1
                        MsgBox(DialogHelper.GetText("", "") & vbCrLf & DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
                    Case 24
                        MsgBox(DialogHelper.GetText("", "") & vbCrLf & DialogHelper.GetText("", ""), vbCritical, DialogHelper.GetText("", ""))
                End Select

                ' Only 25 is accepted, and that same value becomes ProcessedCount, which the
                ' display and timer code compare against 25.
                If idx = 25 Then
                    SessionState.ProcessedCount = idx
                    SessionState.Mode = SessionState.SessionMode.FREE_LICENCE

                    MsgBox(DialogHelper.GetText("", ""), vbInformation)
                    IniFile.SaveValue("Registration", "Licence", strLicense, AppState.SettingsFile)

                    ' Switches back to the info panel, then refreshes the labels and title so they
                    ' reflect the new count.
                    cmdCancel_Click(Nothing, Nothing)
                    Me.frmInfo_Activated(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    Private Sub cmdBuyFV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuyFV.Click
        Dim psi As Process

        psi = Process.Start("" & AppState.HelpPrefix & "")
    End Sub

    Private Sub lblTWSoftware_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTWSoftware.LinkClicked
        Process.Start("http://www.caldatecsoftware.com/products/bravinia?link=2")
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.panLicense.Visible = False
        Me.panInfo.Visible = True

    End Sub

    ''' <summary>
    ''' Also handles cmdWait, so the wait button closes the dialog once the countdown enables it.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click, cmdWait.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Shared by both licence buttons; the timer is stopped first, because a tick would otherwise
    ''' close the form or count down while the licence panel is open.
    ''' </summary>
    Private Sub cmdLicSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicFV.Click, cmdLicSV.Click

        Me.timMain.Enabled = False
        Me.panInfo.Visible = False
        Me.panLicense.Visible = True
        If SessionState.Mode = SessionState.SessionMode.FREE_LICENCE Then
            ' In free-licence mode the stored licence is prefilled so the user can see or replace
            ' it.
            Me.txtLicenseString.Text = "" & IniFile.fstrGetProfileString("Registration", "Licence", AppState.SettingsFile) & ""
        ElseIf (SessionState.Mode = SessionState.SessionMode.EVALUATION_LICENCE) And (SessionState.ProcessedCount = 25) Then
            MsgBox(DialogHelper.GetText("", ""), vbInformation, DialogHelper.GetText("", ""))
            Me.txtLicenseString.Text = "PASTE LICENCE INTO HERE"
        Else
            Me.txtLicenseString.Text = "PASTE LICENCE INTO HERE"
        End If

        ' The countdown has stopped, so the wait button is re-enabled here instead of by
        ' timMain_Tick.
        Me.cmdWait.Text = DialogHelper.GetText("", "")
        Me.cmdWait.Enabled = True

    End Sub

    Private Sub cmdPasteFromClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPasteFromClipboard.Click

        Me.txtLicenseString.Text = Clipboard.GetText

    End Sub

    Private Sub frmInfo_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' The edition replaces the last two characters of NamePrefix in a copy, so NamePrefix
        ' keeps its value and every activation shows the same title.
        Dim strVersion As String = Microsoft.VisualBasic.Left(AppState.NamePrefix, AppState.NamePrefix.Length - 2)

        If SessionState.ProcessedCount = 25 Then
            strVersion = strVersion & " 25 file Full version"
        Else
            strVersion = strVersion & " Demo Version"
        End If

        AppState.MainForm.Text = My.Application.Info.ProductName & " - " & strVersion

        Me.lblProductName.Text = My.Application.Info.ProductName
        Me.lblVers.Text = "Version : " & strVersion
        Me.lblBuild.Text = "Build : " & Format(My.Application.Info.Version.Revision, "00000") & ""
        Me.lblBuild.Left = Me.lblVers.Left + Me.lblVers.Width + 20
        Me.lblCopy.Text = My.Application.Info.Copyright

        Me.cmdWait.Text = DialogHelper.GetText("", "")

        ' With a count of 25 the next tick comes after 5 s and closes the form. Otherwise a 1 s
        ' countdown starts with the wait button disabled.
        If (SessionState.ProcessedCount = 25) And (Me.timMain.Enabled = True) Then
            Me.timMain.Interval = 5000
        ElseIf Me.timMain.Enabled = True Then
            Me.cmdWait.Text = DialogHelper.GetText("", "") & " : " & mintTO.ToString & " Sec"
            Me.cmdWait.Enabled = False
            Me.timMain.Interval = 1000
        End If

        ' The two calls use opposite conditions, so exactly one of the demo or full-version label
        ' and panel pairs is visible.
        ControlHelper.SetVisible(SessionState.ProcessedCount <> 25, Me.lblSV, Me.panSV)
        ControlHelper.SetVisible(SessionState.ProcessedCount = 25, Me.lblFV, Me.panFV)

        Me.lblName.Text = SessionState.OutputFolder
        Me.lblSerial.Text = SessionState.LastMessage

    End Sub

    Private Sub timMain_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timMain.Tick

        ' Only a count of -1 counts down: from 5, five ticks reach 0, enable the wait button and
        ' stop the timer. Any other value closes the form on its first tick.
        If SessionState.ProcessedCount = -1 Then
            If mintTO > 0 Then
                mintTO = mintTO - 1
            End If

            If mintTO = 0 Then
                Me.cmdWait.Text = DialogHelper.GetText("", "")
                Me.cmdWait.Enabled = True
                Me.timMain.Enabled = False
            Else
                Me.cmdWait.Text = DialogHelper.GetText("", "") & " : " & mintTO.ToString & " Sec"
            End If
        Else
            Me.Close()
        End If

    End Sub

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Applies translated texts before the form colours are set.
        DialogHelper.TranslateForm(Me, "")
        ControlHelper.SetFormColors(Me, RGB(255, 255, 0), &HFFFFFF)
    End Sub

    Private Sub txtLicenseString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLicenseString.TextChanged
        ' Apply stays disabled until the trimmed text reaches 386 characters, so leading or
        ' trailing whitespace cannot satisfy the length check.
        cmdApply.Enabled = txtLicenseString.Text.Trim.Length >= 386

    End Sub
End Class
