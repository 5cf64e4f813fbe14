''' <summary>
''' Value and description pair for list entries. The private auto-properties act as backing fields
''' and both start as Nothing. ToString yields "value=description", for example "3=High", or just
''' "=" when neither is set.
''' </summary>
Public Class ComboboxListValue
    Private Property _value As String = Nothing
    Private Property _description As String = Nothing

    Public Property Value As String
        Get
            Return _value
        End Get
        Set(value As String)
            _value = value
        End Set
    End Property

    Public Property Description As String
        Get
            Return _description
        End Get
        Set(value As String)
            _description = value
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal value As String, ByVal description As String)
        Me.Value = value
        Me.Description = description
    End Sub

    Public Overrides Function ToString() As String
        Return String.Format("{0}={1}", Value, Description)
    End Function
End Class
