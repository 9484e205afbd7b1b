Option Explicit On
Option Strict On
Imports System.IO
Imports App

''' <summary>
''' Startup entry point and one-time initialisation: settings location, legacy file migration,
''' version and registration data, and the stop for copies marked unlicensed.
''' </summary>
Public NotInheritable Class clsAppManager

    <STAThread()>
    Public Shared Sub Main()
        Call Application.Run(AppState.MainForm)
    End Sub

    Public Shared Sub AppInit()
        Dim i As Integer
        Dim tmpChar As String
        Dim tmpKeyName As String
        Dim tmpUserFormat As String

        'determine path to configuration repository

        AppState.ApplicationFolder = ControlHelper.appendBackslash(My.Application.Info.DirectoryPath)

        ' A settings.ini beside the executable selects portable mode, and all configuration then
        ' stays in the application folder.
        If File.Exists((AppState.ApplicationFolder & "settings.ini")) = True Then
            '--> settings.ini exists in application directory
            '    --> application better be installed on a USB drive  
            'use working directory (which holds settings.ini) as configuration repository (portable app)

            AppState.SettingsFolder = AppState.ApplicationFolder
            ' In both branches the INI path is built only after SettingsFolder is set, because the
            ' later registration reads depend on it.
            AppState.SettingsFile = AppState.SettingsFolder & "BraviNia.ini"

        Else
            '--> settings.ini is in AppData Local subdirectory in user's profile
            '    --> application better be installed locally or on a network share
            'set configration repository to AppData Local subdirectory in user's profile 

            AppState.SettingsFolder = Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), My.Application.Info.ProductName) & Path.DirectorySeparatorChar
            If Directory.Exists(AppState.SettingsFolder) = False Then
                ' create configuration repository
                Directory.CreateDirectory(AppState.SettingsFolder)
            End If
            ' The copies below fill the new per-user folder from files still in the application
            ' folder. Each one runs only when the target is missing and the source exists, so
            ' existing user files are never overwritten.
            AppState.SettingsFile = AppState.SettingsFolder & "BraviNia.ini"

            'create backward compatible configuration files if necessary
            If (File.Exists(AppState.SettingsFile) = False) And (File.Exists((AppState.ApplicationFolder & "BraviNia.ini")) = True) Then File.Copy((AppState.ApplicationFolder & "BraviNia.ini"), AppState.SettingsFile)
            If (File.Exists((AppState.SettingsFolder & "DESIGNER.rfile")) = False) And (File.Exists((AppState.ApplicationFolder & "DESIGNER.rfile")) = True) Then File.Copy((AppState.ApplicationFolder & "DESIGNER.rfile"), (AppState.SettingsFolder & "DESIGNER.rfile"))
            If (File.Exists((AppState.SettingsFolder & "MRU.lst")) = False) And (File.Exists((AppState.ApplicationFolder & "MRU.lst")) = True) Then File.Copy((AppState.ApplicationFolder & "MRU.lst"), (AppState.SettingsFolder & "MRU.lst"))

            If File.Exists((AppState.ApplicationFolder & "LastDesigner.txt")) Then
                ' previous experimental code version may have saved this txt file in the application directory (overriding earlier save location)
                FileCopier.CopyReplacing((AppState.ApplicationFolder & "LastDesigner.txt"), (AppState.SettingsFolder & "LastDesigner.txt"))
            End If
            ' This file is copied with overwrite on, so on every start the application folder's
            ' copy replaces the per-user one.
            If File.Exists((AppState.ApplicationFolder & "frmAddInExtractorTemplate.txt")) = True Then
                ' don't care, if file isn't there
                ' if user wants it (currently not recommended) he may then place the file into Local AppData subdirectory
                File.Copy((AppState.ApplicationFolder & "frmAddInExtractorTemplate.txt"), (AppState.SettingsFolder & "frmAddInExtractorTemplate.txt"), True)
            End If

            ' upgrade my.settings if coming from an older version
            Call ControlHelper.upgradeMySettings()
        End If

        ' -------------------------------------------------------------------

        ' create version string for about box
        AppState.NamePrefix = CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor) & CStr(My.Application.Info.Version.Build)

        ' update, if necessary, by following date string when releasing a version 
        AppState.NumberStep = 37

        ' -----------------------------------------------------------------------------------------

        'initializing registration info
        AppState.InsertText = IniFile.fstrGetProfileString("Registration", "Serial", AppState.SettingsFile)

        ' A blank or whitespace-only serial falls back to an all-digit placeholder. Any other
        ' serial is lower-cased before the letter scan below.
        If AppState.InsertText.Trim = "" Then
            AppState.InsertText = "00000-00000-00000-00000"
        Else
            AppState.InsertText = AppState.InsertText.ToLower()
        End If

        'collect the letters contained in the serial (upper case)
        AppState.AttributeText = ""
        ' Keeps each character whose upper-case form differs from itself. After lower-casing,
        ' those are exactly the letters. The placeholder serial has no letters, so this leaves an
        ' empty string.
        i = 1
        Do While i <= AppState.InsertText.Length
            tmpChar = Mid(AppState.InsertText, i, 1)
            If (tmpChar.ToUpper <> tmpChar) Then
                AppState.AttributeText = AppState.AttributeText + tmpChar.ToUpper
            End If
            i = i + 1
        Loop

        AppState.DateFormat = "Registration Second Level"

        ' The characters each numbering style of frmNumber accepts (CheckStateConverter.ParseInStyle
        ' reads them too): 0 decimal digits, 1 Roman numerals, 2 upper-case letters, 3 lower-case
        ' letters. A "-" marks the styles that allow a negative start value; style 1 does not.
        AppState.NumberStyleChars(0) = "0123456789-"
        AppState.NumberStyleChars(1) = "IVXLCDM"
        AppState.NumberStyleChars(2) = "ABCDEFGHIJKLMNOPQRSTUVWXYZ-"
        AppState.NumberStyleChars(3) = AppState.NumberStyleChars(2).ToLower

        ' The preset date/time patterns (for Date.ToString) by the type index of frmDateTime and
        ' frmInsert: 0 date, 1 time (24 hours), 2 time (12 hours), 3 date and time. None holds a
        ' character that a file name may not contain.
        Dim strFormats() As String = {"yyyy-MM-dd|yyyyMMdd|yyMMdd|dd.MM.yyyy|dd-MM-yyyy|MM-dd-yyyy|yyyy_MM_dd|dd MMM yyyy|yyyy-MM", _
                                      "HH-mm-ss|HHmmss|HH.mm.ss|HH_mm_ss|HH-mm|HHmm|HH.mm", _
                                      "hh-mm-ss tt|hhmmss tt|hh.mm.ss tt|hh-mm tt|hh.mm tt", _
                                      "yyyy-MM-dd HH-mm-ss|yyyyMMdd_HHmmss|yyyyMMdd-HHmmss|yyyy-MM-dd_HH.mm|dd.MM.yyyy HH.mm.ss|yyMMdd HHmm"}
        For i = 0 To 3
            For Each tmpChar In Split(strFormats(i), "|")
                Call CollectionBuilder.AddCreatingCollection(AppState.DateTimeFormats(i), tmpChar)
            Next
        Next

        ' This collection is recreated on each call, so user formats from an earlier run do not
        ' pile up.
        AppState.DateTimeFormats(4) = New Collection

        Dim k As Integer = 0
        ' Reads the user formats that frmDateTime writes, [key 2075] key 2094 & 1, & 2 and so on,
        ' stopping at the first missing or empty key, so entries after a gap are never read. A
        ' repeated value is added only once.
        Do
            k = k + 1
            tmpKeyName = StringTable.GetString(2094) + k.ToString
            tmpUserFormat = IniFile.fstrGetProfileString(StringTable.GetString(2075), tmpKeyName, AppState.SettingsFile)
            If (tmpUserFormat <> "") Then
                CollectionBuilder.AddItem(AppState.DateTimeFormats(4), tmpUserFormat, tmpUserFormat)
            End If
        Loop While tmpUserFormat <> ""
    End Sub

    Public Shared Sub checkIfPirateCopy()
        If AppState.NumberStep = 37 And SessionState.ProcessedCount = -1 Then
            '--> valid purchase order number and serial have been entered
        End If

        ' Only "Unknown User" ends the program. Any other message returns with no effect.
        Select Case SessionState.LastMessage
            Case "Unknown User"
                'moderately force to enter registration data
                Dim dlgResult As MsgBoxResult
                dlgResult = MsgBox("Cracked version has been modified after the program has been created." & vbCr & _
                                         "ATTENTION! ILLEGAL COPY OF BraviNia!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "STOP!")
                ' The file is deleted before End, because End stops the process at once and no
                ' cleanup code runs after it.
                If File.Exists(AppState.ApplicationFolder & "LastDesigner.txt") = True Then File.Delete(AppState.ApplicationFolder & "LastDesigner.txt")
                End
            Case Else
                Exit Sub
        End Select
    End Sub

End Class
