''' <summary>
''' Plain holder for image metadata text. Every field starts as String.Empty, but the setters store
''' any value, including Nothing.
''' </summary>
Public Class ImageMetadata
    ''' <summary>
    ''' Field initializers run before either constructor body, so any field a constructor leaves
    ''' unassigned still holds String.Empty.
    ''' </summary>
    Private _title As String = String.Empty
    Private _author As String = String.Empty
    Private _keywords As String = String.Empty
    Private _comments As String = String.Empty
    Private _copyright As String = String.Empty
    Private _Subject As String = String.Empty
    ''This initializes everything to String.Empty


    Sub New()
        _title = String.Empty
        _author = String.Empty
        _keywords = String.Empty
        _comments = String.Empty
        _copyright = String.Empty
        _Subject = String.Empty
    End Sub

    Sub New(ByVal title As String, ByVal author As String, ByVal keywords As String, ByVal comments As String)
        _title = title
        _author = author
        _keywords = keywords
        _comments = comments
    End Sub

    Property Title() As String
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property

    Property copyright() As String
        Get
            Return _copyright
        End Get
        Set(value As String)
            _copyright = value
        End Set
    End Property

    Property Author() As String
        Get
            Return _author
        End Get
        Set(value As String)
            _author = value
        End Set
    End Property

    Property Keywords() As String
        Get
            Return _keywords
        End Get
        Set(value As String)
            _keywords = value
        End Set
    End Property

    Property Comments() As String
        Get
            Return _comments
        End Get
        Set(value As String)
            _comments = value
        End Set
    End Property

    Property Subject() As String
        Get
            Return _Subject
        End Get
        Set(value As String)
            _Subject = value
        End Set
    End Property
End Class
