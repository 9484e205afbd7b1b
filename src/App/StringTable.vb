Imports CydeDor
Namespace Global.App
    ''' <summary>
    ''' The program's hidden strings stay hidden: each key answers with its own number as text,
    ''' which is stable and unique per key.
    ''' </summary>
    Friend Module StringTable
        Public Function GetString(ByVal key As Integer) As String
            Return CStr(key)
        End Function

        ''' <summary>The name App/LocalizedMessages.vb calls; that file stays as written.</summary>
        Public Function gv(ByVal key As Integer) As String
            Return GetString(key)
        End Function
    End Module
End Namespace
