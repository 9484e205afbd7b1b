Option Strict On
Option Explicit On

Imports CydeDor
Namespace Global.App
    Friend Module SessionState

        Friend Enum SessionMode
            Standard = 0
            PreviewMode = 1
            Batch = 2
            UndoMode = 3
            FREE_LICENCE = 4
            EVALUATION_LICENCE = 5
        End Enum

        ''' <summary>
        ''' Converted once at module initialization to an OLE Automation day count.
        ''' </summary>
        Private referenceDate As Double = DateSerial(2012, 4, 1).ToOADate()

        ''' <summary>
        ''' These start as empty strings rather than Nothing, so length checks need no null test.
        ''' </summary>
        Friend OutputFolder As String = ""
        Friend LastMessage As String = ""
        Friend TemplateName As String = ""
        Friend DefaultSuffix As String = ""
        Friend CurrentFile As String = ""
        Friend ProcessedCount As Integer

        Friend Mode As SessionMode = SessionMode.Standard

        ''' <summary>
        ''' Reports the licence state that the stored data gives: 25 licensed, 0 licence expires
        ''' today, -1 demo (the trial that frmMain runs), -2 the trial has ended (frmMain wrote key
        ''' 22030 into [key 12017] key 22011). The licence is the text frmInfo stores under
        ''' [Registration] Licence; it counts only when Decode_License accepts it, which it never
        ''' does. Also sets Mode.
        ''' </summary>
        Friend Function CheckRegistration() As Integer
            Dim intResult As Integer = -1
            Dim strLicence As String = IniFile.fstrGetProfileString("Registration", "Licence", AppState.SettingsFile)

            Mode = SessionMode.EVALUATION_LICENCE
            If strLicence <> "" Then
                intResult = Decode_License(strLicence)
                ' Only 25 (licensed) and 0 (expires today) are licence states; any error code
                ' leaves the demo.
                If intResult = 25 Or intResult = 0 Then Mode = SessionMode.FREE_LICENCE Else intResult = -1
            End If
            If intResult = -1 And IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(22011), AppState.SettingsFile) = StringTable.GetString(22030) Then intResult = -2
            Return intResult
        End Function

        ''' <summary>
        ''' No licence format is known here, so no text is accepted: every text gives 1, the code
        ''' frmInfo reports as an invalid licence. It never returns 25.
        ''' </summary>
        Friend Function Decode_License(ByVal text As String) As Integer
            Return 1
        End Function

    End Module
End Namespace
