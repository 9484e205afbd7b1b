''' <summary>
''' One entry for clsImageCombo. Tag and Key are carried along but not used when drawing.
''' </summary>
Public NotInheritable Class clsImageComboItem

    ''' <summary>
    ''' With no image index given, the item is drawn without an image unless ImageKey is set later.
    ''' </summary>
    Public Sub New(ByVal text As String)
        MyClass.New(text, -1)
    End Sub
    Public Sub New(ByVal text As String, ByVal imageIndex As Integer)
        MyClass.New(text, imageIndex, 0, Nothing)
    End Sub
    ''' <summary>
    ''' A Font of Nothing makes clsImageCombo draw this item with the combo's own font.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal imageIndex As Integer, ByVal indentation As Integer, ByVal font As Drawing.Font)
        MyBase.New()
        Me.sText = text
        Me.iImageIndex = imageIndex
        Me.iIndentation = indentation
        Me.cFont = font
    End Sub
    ''' <summary>
    ''' ImageIndex stays -1 and Font stays Nothing. The image is looked up by key only.
    ''' </summary>
    Public Sub New(ByVal strText As String, ByVal strKey As String, ByVal strImageKey As String, ByVal intIndentation As Integer)
        MyBase.New()
        sText = strText
        sKey = strKey
        sImageKey = strImageKey
        iIndentation = intIndentation
    End Sub

    ' Private declarations for member variable
    Private cBackColor As Drawing.Color = Drawing.Color.Empty
    Private sText As String
    Private iImageIndex As Integer = -1 ' Default image to use - Preference to Key over Index if Both are set
    Private sImageKey As String ' Default image to use
    ''' <summary>
    ''' Each level shifts the image and text 10 pixels right in the drop-down list. The edit portion
    ''' ignores it.
    ''' </summary>
    Private iIndentation As Integer
    Private cFont As Drawing.Font
    ''' <summary>
    ''' Color.Empty means the combo's colours are used. Set colours apply only to rows that are not
    ''' selected.
    ''' </summary>
    Private cForeColor As Drawing.Color = Drawing.Color.Empty
    Private oTag As Object
    Private sKey As String
    ' Property procedure for public property BackColor
    Public Property BackColor() As Drawing.Color
        Get
            Return cBackColor
        End Get
        Set(ByVal Value As Drawing.Color)
            cBackColor = Value
        End Set
    End Property
    ' Property procedure for public property Font
    Public Property Font() As Drawing.Font
        Get
            Return cFont
        End Get
        Set(ByVal Value As Drawing.Font)
            cFont = Value
        End Set
    End Property
    ' Property procedure for public property ForeColor
    Public Property ForeColor() As Drawing.Color
        Get
            Return cForeColor
        End Get
        Set(ByVal Value As Drawing.Color)
            cForeColor = Value
        End Set
    End Property
    ' Property procedure for public property Tag
    Public Property Tag() As Object
        Get
            Return oTag
        End Get
        Set(ByVal Value As Object)
            oTag = Value
        End Set
    End Property
    Public Property Key() As String
        Get
            Key = sKey
        End Get
        Set(ByVal Value As String)
            sKey = Value
        End Set
    End Property
    ' Property procedure for public property ImageIndex
    Public Property ImageIndex() As Integer
        Get
            ImageIndex = iImageIndex
        End Get
        Set(ByVal Value As Integer)
            iImageIndex = Value
        End Set
    End Property
    Public Property ImageKey() As String
        Get
            ImageKey = sImageKey
        End Get
        Set(ByVal Value As String)
            sImageKey = Value
        End Set
    End Property
    ' Property procedure for public property Indentation
    Public Property Indentation() As Integer
        Get
            Return iIndentation
        End Get
        Set(ByVal Value As Integer)
            iIndentation = Value
        End Set
    End Property
    ' Property procedure for public property Text
    Public Property Text() As String
        Get
            Return sText
        End Get
        Set(ByVal Value As String)
            sText = Value
        End Set
    End Property

End Class
