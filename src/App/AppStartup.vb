Imports CydeDor
Imports System.IO
Namespace Global.App
    Friend Module AppStartup
        ''' <summary>The language file shipped in the application folder, used when no other is chosen.</summary>
        Private Const DefaultLanguageFile As String = "English.lng"

        ''' <summary>
        ''' Runs after clsAppManager.AppInit: loads the language whose name frmOptions stored in
        ''' [key 12017] key 27494, found by the name in [key 3309] key 27580 of each "*.lng" in the
        ''' application folder, and sets the help-file prefix.
        ''' </summary>
        Friend Sub Initialize()
            Dim languageName As String = IniFile.fstrGetProfileString(StringTable.GetString(12017), StringTable.GetString(27494), AppState.SettingsFile)

            DialogHelper.LanguageFile = Path.Combine(AppState.ApplicationFolder, DefaultLanguageFile)
            If languageName <> "" Then
                For Each strFile As String In Directory.GetFiles(AppState.ApplicationFolder, "*.lng")
                    If IniFile.fstrGetProfileString(StringTable.GetString(3309), StringTable.GetString(27580), strFile) = languageName Then
                        DialogHelper.LanguageFile = strFile
                        Exit For
                    End If
                Next
            Else
                ' Stored, so that frmOptions finds and shows the language in use.
                IniFile.SaveValue(StringTable.GetString(12017), StringTable.GetString(27494), IniFile.fstrGetProfileString(StringTable.GetString(3309), StringTable.GetString(27580), DialogHelper.LanguageFile), AppState.SettingsFile)
            End If

            ' Help references are built as HelpPrefix & file, so help files are looked for in the
            ' application folder.
            AppState.HelpPrefix = AppState.ApplicationFolder
        End Sub
    End Module
End Namespace
