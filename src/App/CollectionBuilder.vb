Imports CydeDor
Namespace Global.App
    Friend Module CollectionBuilder
        ''' <summary>Adds item under key at the end; an entry already held under key is replaced.</summary>
        Friend Sub AddItem(ByVal coll As Collection, ByVal key As String, ByVal item As Object)
            If coll.Contains(key) Then coll.Remove(key)
            coll.Add(item, key)
        End Sub

        ''' <summary>Adds item under key unless the key is already there.</summary>
        Friend Sub AddIfDoesNotExist(ByVal coll As Collection, ByVal item As Object, ByVal key As String)
            If Not coll.Contains(key) Then coll.Add(item, key)
        End Sub

        ''' <summary>Adds text to coll, creating the collection first when there is none.</summary>
        Friend Sub AddCreatingCollection(ByRef coll As Collection, ByVal text As String)
            If coll Is Nothing Then coll = New Collection
            coll.Add(text)
        End Sub
    End Module
End Namespace
