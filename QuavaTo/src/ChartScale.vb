''' <summary>
''' Holds Min and Max bounds with a UM string, all set by the constructor.
''' </summary>
Public Class ChartScale
    Public Property Min As Long
    Public Property Max As Long
    Public Property UM As String
    Public Sub New(ByVal min As Long, ByVal max As Long, ByVal UM As String)
        Me.Min = min
        Me.Max = max
        Me.UM = UM
    End Sub
End Class
