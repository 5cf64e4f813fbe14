''' <summary>
''' One value/image pair of the indicator that IdIndicatore identifies (table EnumeratoreImmagine).
''' </summary>
Public Class EnumeratoreImmagine

    Public Property IdIndicatore As Integer
    Public Property Valore As Integer
    Public Property ImageUrl As String
    Public Property DescrizioneCustom As String

    Public Sub New(ByVal idIndicatore As Integer, ByVal valore As Integer, ByVal imageUrl As String)
        Me.IdIndicatore = idIndicatore
        Me.Valore = valore
        Me.ImageUrl = imageUrl
    End Sub
End Class
