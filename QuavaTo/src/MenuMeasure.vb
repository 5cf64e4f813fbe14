''' <summary>
''' Holds one menu entry: a Long id, a description, an integer Psw and an Integer page id, each kept
''' in a backing field behind a property that stores the value as given, with no checks.
''' IsSynergyScenario is computed from the id on each read rather than stored, so changing
''' IdMenuMeasure after construction also changes that flag.
''' </summary>
Public Class MenuMeasure
    Private _idMenuMeasure As Long = -1
    Private _description As String = String.Empty
    Private _psw As Integer
    Private _idMenuPagina As Integer = -1

    Public Property IdMenuMeasure As Long
        Get
            Return _idMenuMeasure
        End Get
        Set(ByVal _param As Long)
            _idMenuMeasure = _param
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(ByVal _param As String)
            _description = _param
        End Set
    End Property

    Public Property Psw As Integer
        Get
            Return _psw
        End Get
        Set(ByVal _param As Integer)
            _psw = _param
        End Set
    End Property

    Public Property IdMenuPagina As Integer
        Get
            Return _idMenuPagina
        End Get
        Set(ByVal _param As Integer)
            _idMenuPagina = _param
        End Set
    End Property

    ''' <summary>
    ''' Integer flag rather than Boolean. Ids of 1000 and above give 1, lower ids give 0. The
    ''' default id of -1 gives 0.
    ''' </summary>
    Public ReadOnly Property IsSynergyScenario As Integer
        Get
            Return If(_idMenuMeasure < 1000, 0, 1)
        End Get
    End Property

    ''' <summary>
    ''' When idMenuPagina is omitted it keeps the -1 default.
    ''' </summary>
    Public Sub New(ByVal idMenuMeasure As Long, ByVal description As String, ByVal psw As Integer, Optional ByVal idMenuPagina As Integer = -1)
        ' Each value goes through its property setter, which only assigns the field, so a Nothing
        ' description or a negative id is kept as passed.
        Me.IdMenuMeasure = idMenuMeasure
        Me.Description = description
        Me.Psw = psw
        Me.IdMenuPagina = idMenuPagina
    End Sub

End Class
