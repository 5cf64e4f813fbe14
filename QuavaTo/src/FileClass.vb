''' <summary>
''' Describes one listed file: a name fixed at construction, an optional tag and bold/hidden display
''' flags. Descrizione combines tag and name into one label.
''' </summary>
Public Class FileClass
    ''' <summary>
    ''' Empty by default, so the parameterless constructor yields a file whose name is empty and
    ''' cannot be changed afterwards, since Name has no setter.
    ''' </summary>
    Private _name As String = String.Empty
    Private _tag As String = String.Empty
    Private _isBold As Boolean = False
    Private _isHidden As Boolean = False

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    Public Property IsBold() As Boolean
        Get
            Return _isBold
        End Get
        Set(ByVal value As Boolean)
            _isBold = value
        End Set
    End Property

    Public Property IsHidden As Boolean
        Get
            Return _isHidden
        End Get
        Set(ByVal value As Boolean)
            _isHidden = value
        End Set
    End Property

    ''' <summary>
    ''' With tag "SENSOR" and name "a.sns" this gives "SENSOR - a.sns". A tag that is null, empty or
    ''' only spaces gives just the name.
    ''' </summary>
    Public ReadOnly Property Descrizione As String
        Get
            If Not String.IsNullOrWhiteSpace(_tag) Then
                Return _tag & " - " & _name
            Else
                Return _name
            End If
        End Get
    End Property

    Public Sub New()
        _isBold = False
        _isHidden = False
    End Sub

    ''' <summary>
    ''' Callers may pass tag as Nothing, and Descrizione then falls back to the name alone.
    ''' </summary>
    Public Sub New(name As String, Optional tag As String = "", Optional isBold As Boolean = False, Optional isHidden As Boolean = False)
        _name = name
        _tag = tag
        _isBold = isBold
        _isHidden = isHidden
    End Sub

End Class
