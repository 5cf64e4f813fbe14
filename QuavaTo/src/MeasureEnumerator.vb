''' <summary>
''' Pairs a numeric value with its description under IdMisuraEnumeratore; the constructor sets all
''' three settable properties together.
''' </summary>
Public Class MeasureEnumerator

    Public Property IdMisuraEnumeratore As Long
    Public Property Valore As Long
    Public Property Descrizione As String

    Public Sub New(ByVal idMisuraEnumeratore As Long, ByVal valore As Long, ByVal descrizione As String)
        Me.IdMisuraEnumeratore = idMisuraEnumeratore
        Me.Valore = valore
        Me.Descrizione = descrizione
    End Sub
End Class
