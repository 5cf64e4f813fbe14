''' <summary>
''' Chart record holding its id, device id and two descriptions. Equals compares only IdGrafico, and
''' only when the other object's type is exactly Chart, so Nothing or an instance of a derived type
''' is never equal even with the same id.
''' </summary>
Public Class Chart

#Region "Proprieta'"
    Public Property IdGrafico As Long
    Public Property IdDispositivo As Long

    Public Property Descrizione As String
    Public Property DescrizioneDispositivo As String
#End Region

#Region "Costruttori"
    Public Sub New()
    End Sub
    Public Sub New(ByVal idGrafico As Long, ByVal idDispositivo As Long, ByVal descrizione As String, ByVal descrizioneDispositivo As String)
        Me.IdGrafico = idGrafico
        Me.IdDispositivo = idDispositivo
        Me.Descrizione = descrizione
        Me.DescrizioneDispositivo = descrizioneDispositivo
    End Sub
#End Region

#Region "Metodi override"
    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing Then
            Return False
        ElseIf obj.GetType() Is GetType(Chart) Then
            Return (DirectCast(obj, Chart)).IdGrafico = Me.IdGrafico
        End If
        Return False

    End Function
#End Region

End Class
