Imports System.Text.RegularExpressions
Imports System.Windows

Public Class EventDevice

    Private _id As Long
    Private _date As String = Nothing
    Private _code As String = Nothing
    Private _description As String = Nothing
    Private _extendedEvent As String = Nothing

    Public Property Id() As Long
        Get
            Return _Id
        End Get
        Set(ByVal value As Long)
            _Id = value
        End Set
    End Property

    Public ReadOnly Property Header() As String
        Get
            Return String.Format("{0} {1} - {2} {3}", Application.InteractionLayer.getResource("981"), _id.ToString(), Application.InteractionLayer.getResource("982"), _code)
        End Get
    End Property

    Public ReadOnly Property [Date]() As String
        Get
            Return _Date
        End Get
    End Property

    Public Property Code() As String
        Get
            Return _Code
        End Get
        Set(ByVal value As String)
            _Code = value
        End Set
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return _Description
        End Get
    End Property

    Public Property ExtendedEvent As String
        Get
            Return _extendedEvent
        End Get
        Set(value As String)
            _extendedEvent = value
        End Set
    End Property

    Public ReadOnly Property IsExtEveVisible As Visibility
        Get
            If (String.IsNullOrEmpty(_extendedEvent)) Then Return Visibility.Collapsed
            Return Visibility.Visible
        End Get
    End Property



    Public Sub New()
        'Nothing to initialize    
    End Sub

    Public Sub New(ByVal id As String, ByVal eventText As String)
        AddMainElement(id, eventText)
    End Sub

    ''' <summary>
    ''' Expects at least three ';'-separated fields, the third holding "code,description"; e.g.
    ''' "a;b;C1,x  y" gives date "a b", code "C1" and description "x y".
    ''' </summary>
    Public Sub AddMainElement(ByVal id As String, ByVal eventText As String)
        Try
            Dim d() As String = eventText.Split(";"c)
            Dim codeParts() As String = d(2).Split(","c)
            ' The string id is implicitly converted to Long here, so a non-numeric id throws and
            ' falls into the catch.
            _id = id

            _date = String.Format("{0} {1}", d(0), d(1))

            Code = codeParts(0)
            ' Tabs are removed outright, then any remaining whitespace run collapses to one space,
            ' then null characters are stripped.
            _description = codeParts(1).Replace(vbTab, String.Empty)
            _description = Regex.Replace(_description, "\s+", " ")
            _description = _description.Replace(vbNullChar, String.Empty)
        Catch ex As Exception
            _id = 0
            _date = String.Empty
            _code = String.Empty
            _description = eventText
        End Try
    End Sub

    Public Overrides Function ToString() As String
        ' Writes id;code;date;description, which differs from the parsed input order, and appends
        ' ";extendedEvent" only when it is non-empty.
        Return String.Format("{0};{1};{2};{3}{4}", Id.ToString(), _code, _date, _description, If(String.IsNullOrEmpty(_extendedEvent), "", ";" & _extendedEvent))
    End Function
End Class
