Imports CydeDor
Imports Microsoft.VisualBasic

Namespace Global.App
    Friend Module FormatOptions
#Region "Variables (Global)"
        Public Title As String
        Public Description As String
        Public Priority As Integer
        ''' <summary>
        ''' Short holds -32768 to 32767; wider values do not fit.
        ''' </summary>
        Public Width As Short
        Public Columns As Short = 0

#End Region
    End Module
End Namespace
