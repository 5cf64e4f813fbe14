''' <summary>
''' Measure built through the short base constructor, adding IndiceMisura and setting Tipo; the
''' nested enum's second member follows the first, so its value is 5.
''' </summary>
Public Class MeasureOffline
    Inherits Measure
    Public Property IndiceMisura As Long? = Nothing

    Public Sub New(idDispositivo As Long?, IdMisura As Long?, ByVal descrizione As String, ByVal indiceMisura As Long?, ByVal tipo As Int16?)
        MyBase.New(idDispositivo, IdMisura, descrizione)
        Me.IndiceMisura = indiceMisura
        Me.Tipo = tipo
    End Sub

    Public Enum MEASUREOFFLINE_SPECIAL_TYPES
        WAVEFORM_MEASURES = 4
        BUILTIN_DATALOG_MEASURES
    End Enum
End Class
