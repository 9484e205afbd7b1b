' Holds the program's global state as module-level fields: the rename and sort enums, the shared
' form instances, the settings folder and file paths, and the dialog and rename settings. Any code
' in the program can read or set these fields with no locking. Scripts builds its script folder
' from SettingsFolder and fills MainForm's controls. SessionState reads the registration keys from
' SettingsFile through IniFile.
Option Strict On
Option Explicit On

Imports CydeDor
Imports System.IO

Namespace Global.App
    Friend Module AppState
#Region "Variables (Global)"
        ''' <summary>
        ''' The values are set explicitly and skip from 8 to 20, so changing one changes any number
        ''' stored or compared for that operation.
        ''' </summary>
        Friend Enum RenameOperation
            Replace = 1
            Insert = 2

            Number = 3
            DateTime = 4
            Attributes = 5
            [Case] = 6

            Extension = 7
            Trim = 8

            Custom = 20
        End Enum

        Friend Enum SortMode
            None = 0
            Name = 1
            Size = 2
            [Date] = 3
            Type = 4
        End Enum

        ''' <summary>
        ''' Only AssistantForm and MainForm are created when the module is first used; the other
        ''' form fields stay Nothing until something assigns them.
        ''' </summary>
        Friend AssistantForm As New frmAssistant
        Friend MainForm As New frmMain
        Friend AutoUpdateForm As frmAutoUpdate
        Friend DateTimeFormatForm As frmDateTimeFormat
        Friend FileAttributesForm As frmFileAttributes
        Friend InsertForm As frmInsert
        Friend NumberForm As frmNumber
        Friend PreviewForm As frmPreview

        ''' <summary>
        ''' The array bound is the upper index, so there are 11 titles (0 to 10).
        ''' </summary>
        Friend ColumnTitles(10) As String
        Friend CancelFlag As Integer = 0

        ''' <summary>
        ''' Four entries, indices 0 to 3.
        ''' </summary>
        Friend ConfirmationPrompts() As Boolean = New Boolean() {False, False, False, False}
        ''' <summary>
        ''' Four entries, indices 0 to 3, each Nothing until set.
        ''' </summary>
        Friend NumberStyleChars(3) As String

        Friend NamePrefix As String

        Friend HelpPrefix As String

        Friend ApplicationFolder As String

        Friend SettingsFolder As String

        Friend SettingsFile As String

        Friend ReplacementText As String

        Friend NumberStep As Integer

        Friend DateFormat As String

        Friend AttributeText As String

        Friend InsertText As String

        Friend NumberFormat As String

        Friend UndoStepCount As Integer

        Friend SaveDialogSettings As Boolean

        Friend LogRenames As Boolean

        Friend AutoCompleteSetting, DialogBackColor, DialogForeColor As Integer

        Friend DialogFontName As String

        Friend DialogFontSize As Integer

        Friend DialogFontStyle As Integer

        Friend ExpertMode, ShowHiddenFiles, CheckTargetExists, LoadExifDates As Boolean

        ''' <summary>
        ''' Five collections, indices 0 to 4, each Nothing until created.
        ''' </summary>
        Friend DateTimeFormats(4) As Collection
        ''' <summary>
        ''' The doubled quote in the literal stands for a single double-quote character.
        ''' </summary>
        Friend Const InvalidFileNameChars As String = "\/:?*<>|""" '  all chars illegal in windows file system

#End Region

    End Module
End Namespace
