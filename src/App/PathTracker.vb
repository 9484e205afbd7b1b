Imports CydeDor
Namespace Global.App
    Friend Module PathTracker
        Private trackedEntries As New Collection
        ''' <summary>
        ''' Value type: changing a copy read from trackedEntries leaves the stored entry unchanged.
        ''' </summary>
        Private Structure TrackedEntry
            Public Path As String
            Public Renames As SortedList
            Public Undo As SortedList
        End Structure
    End Module
End Namespace
