''' <summary>
''' Adds a ResourceName string to a toolbar button, empty by default; this class only stores and
''' returns it.
''' </summary>
Public NotInheritable Class clsExtToolStripButton
    Inherits Global.System.Windows.Forms.ToolStripButton

    Public Sub New()
        MyBase.New()
    End Sub

    Private strResourceName As String = ""
    Public Property ResourceName() As String
        Get
            Return strResourceName
        End Get
        Set(ByVal Value As String)
            strResourceName = Value
        End Set
    End Property

End Class
