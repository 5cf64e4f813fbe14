''' <summary>
''' Plain data holder for one measure on a chart: the IdGrafico, IdDispositivo and IdMisura ids, the
''' Min and Max bounds, Zorder, Colore, Descrizione and UM. All values are set through the single
''' constructor and stay publicly writable.
''' </summary>
Public Class ChartMeasure

#Region "Proprieta'"
    Public Property IdGrafico As Long
    Public Property IdDispositivo As Long
    Public Property IdMisura As Long
    Public Property Min As Long
    Public Property Max As Long
    Public Property Zorder As Long
    Public Property Colore As String
    Public Property Descrizione As String
    Public Property UM As String
#End Region

#Region "Costruttori"
    Public Sub New(ByVal idGrafico As Long, ByVal idDispositivo As Long, ByVal idMisura As Long, ByVal min As Long, ByVal max As Long, ByVal zOrder As Long, ByVal colore As String, ByVal descrizione As String, ByVal UM As String)
        Me.IdGrafico = idGrafico
        Me.IdDispositivo = idDispositivo
        Me.IdMisura = idMisura
        Me.Min = min
        Me.Max = max
        Me.Zorder = zOrder
        Me.Colore = colore
        Me.Descrizione = descrizione
        Me.UM = UM
    End Sub
#End Region

End Class
