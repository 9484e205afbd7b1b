Option Strict On
Option Explicit On

''' <summary>
''' Comparer for ListViewItem rows. The column and the sort order are fixed when it is constructed,
''' so a new instance is needed for each sort.
''' </summary>
Public NotInheritable Class clsListViewSorter
	Implements IComparer
	Private mintColumnNumber As Integer		' Specifies the column to be sorted
	Private mSortOrder As SortOrder			' Specifies the order in which to sort (i.e. 'Ascending' or 'Descending').

	Public Sub New(ByVal intNumber As Integer, ByVal mySortOrder As SortOrder)
		mintColumnNumber = intNumber
		mSortOrder = mySortOrder
	End Sub

#Region "IComparer Members"

	''' <summary>
	''' x and y must be ListViewItem objects, or CType throws an InvalidCastException.
	''' </summary>
	Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare

		Dim myItemX As ListViewItem				' representing the x, y Items.
		Dim myItemY As ListViewItem
		Dim strItemX As String					' Represent the specified LVI subs.
		Dim strItemy As String
		Dim iItemX As Double					' Represent the specified LVI subs.
		Dim iItemY As Double
		Dim dItemX As DateTime					' Represent the specified LVI subs.
		Dim dItemY As DateTime

		myItemX = CType(x, ListViewItem)
		myItemY = CType(y, ListViewItem)

		' A negative column makes every pair compare equal.
		If (mintColumnNumber < 0) Then
			Return 0							' Return '0' to indicate that they are equal.
		End If

		' ------------------------------------------------------
		' Determine which SUBITEM should be used in comparision
		' ------------------------------------------------------
		strItemX = If(myItemX.SubItems.Count <= mintColumnNumber, "", myItemX.SubItems(mintColumnNumber).Text)
		strItemy = If(myItemY.SubItems.Count <= mintColumnNumber, "", myItemY.SubItems(mintColumnNumber).Text)

		If mSortOrder = SortOrder.Ascending Then							' If the order of sorting (managed by the Column Click function) 
			' is 'Ascending' then the following runs.
			If IsNumeric(strItemX) And IsNumeric(strItemy) Then
				iItemX = CDbl(strItemX)
				iItemY = CDbl(strItemy)
				Return iItemX.CompareTo(iItemY)
			ElseIf IsDate(strItemX) And IsDate(strItemy) Then
				dItemX = DateTime.Parse(strItemX)
				dItemY = DateTime.Parse(strItemy)
				Return dItemX.CompareTo(dItemY)
			Else
				' A row lacking the column gives "", which is neither numeric nor a date, so it
				' falls to text order and sorts before any non-empty text.
				Return [String].Compare(strItemX, strItemy)					' Compare the two keys (Strings in this example)
				' and return it as the result.
				' Note.  'Compare' has backwards compatibility issues, and
				' so the Option Compare Text is NOT IN EFFECT.
			End If
		Else                                                                ' If the order of sorting (managed by the Column Click function) 
			' is 'Descending' then the following runs.
			If IsNumeric(strItemX) And IsNumeric(strItemy) Then
				' Descending swaps the operands instead of negating the result, so 2 against 10
				' returns 1.
				iItemX = CDbl(strItemy)
				iItemY = CDbl(strItemX)
				Return iItemX.CompareTo(iItemY)
			ElseIf IsDate(strItemX) And IsDate(strItemy) Then
				dItemX = DateTime.Parse(strItemy)
				dItemY = DateTime.Parse(strItemX)
				Return dItemX.CompareTo(dItemY)
			Else
				Return [String].Compare(strItemy, strItemX)					' Compare the two keys (Strings in this example)
				' and return it as the result.
			End If
		End If

	End Function

#End Region

End Class
