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

    End Module
End Namespace
