Imports CydeDor
Namespace Global.App
    Friend Module ListViewHelper
        ''' <summary>
        ''' Moves item to position newIndex of an unsorted list (clamped to the end), keeping its
        ''' selection and check state.
        ''' </summary>
        Public Sub MoveItem(ByVal lv As ListView, ByVal item As ListViewItem, ByVal newIndex As Integer)
            Dim blnSelected As Boolean = item.Selected
            Dim blnChecked As Boolean = item.Checked

            lv.Items.Remove(item)
            lv.Items.Insert(Math.Min(newIndex, lv.Items.Count), item)
            item.Checked = blnChecked
            item.Selected = blnSelected
        End Sub
    End Module
End Namespace
