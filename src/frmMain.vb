<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class frmMain
	Inherits System.Windows.Forms.Form

	'Wird vom Windows Form Designer benötigt.
	Private _components As System.ComponentModel.IContainer

#Region "Declarations"
    ''' <summary>
    ''' Dim at class level makes these two flags Private, so only this class can see them. Both
    ''' start as False until code sets them.
    ''' </summary>
    Dim _isLoading As Boolean
    Dim _isEditingLabel As Boolean
    ''' <summary>
    ''' Unlike the two flags above, this one is Friend, so any type in the assembly can read or
    ''' change it.
    ''' </summary>
    Friend _isBusy2 As Boolean
    ''' <summary>
    ''' One Dim gives all three names the type Integer, and each starts at 0 until assigned.
    ''' </summary>
    Friend _itemCount, ChangedNameCount, _listIndex As Integer
    ''' <summary>
    ''' lstFichiers is a hidden ListBox, never placed on the form, that frmOpenPower fills with the
    ''' paths to load. The other reference fields start as Nothing, and any member access before one
    ''' is assigned throws NullReferenceException.
    ''' </summary>
    Friend lstFichiers As New ListBox
    ''' <summary>
    ''' The non-generic SortedList keeps its keys in sorted order. Add throws on a Nothing key or a
    ''' key already present. Keys must be comparable with each other, so mixing key types throws
    ''' once two of them are compared.
    ''' </summary>
    Friend _nameIndex As SortedList
    Friend aodFilesSelected As Collection
    Private CurrentIconSize As Integer
    Private _currentItem As ListViewItem
    Private _configuredPath As String
    ''' <summary>
    ''' Name of the row the drop marker was last drawn at while dragging.
    ''' </summary>
    Private _dropMarkerItemName As String = ""
#End Region
End Class
