' Pairs a display name with an integer and a string payload, and ToString returns only the name,
' so code that shows the object as text sees just the name.
Option Strict On
Option Explicit On

Public NotInheritable Class clsListWithItemData
	Private mstrName As String
	Private mintItemData As Integer
	Private mstrItemTag As String

	Public Sub New()
		mstrName = ""
		mintItemData = 0
		mstrItemTag = ""
	End Sub

	''' <summary>
	''' Each overload fills the field it doesn't take with 0 or an empty string, so only a Nothing
	''' argument leaves a string field Nothing.
	''' </summary>
	Public Sub New(ByVal Name As String, ByVal ID As Integer)
		mstrName = Name
		mintItemData = ID
		mstrItemTag = ""
	End Sub

	Public Sub New(ByVal Name As String, ByVal Tag As String)
		mstrName = Name
		mintItemData = 0
		mstrItemTag = Tag
	End Sub

	Public Property Name() As String
		Get
			Return mstrName
		End Get
		Set(ByVal Value As String)
			mstrName = Value
		End Set
	End Property

	Public Property ItemData() As Integer
		Get
			Return mintItemData
		End Get
		Set(ByVal Value As Integer)
			mintItemData = Value
		End Set
	End Property

	Public Property ItemTag() As String
		Get
			Return mstrItemTag
		End Get
		Set(ByVal Value As String)
			mstrItemTag = Value
		End Set
	End Property

	Public Overrides Function ToString() As String
		Return Me.mstrName
	End Function

End Class
