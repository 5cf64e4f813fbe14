''' <summary>
''' Enumerations read by Model.
''' </summary>
Public Class Enumerators

    ''' <summary>
    ''' ModelloMisuraOffline.Tipo of a logged value's average, maximum and minimum (Tipo 0 is the
    ''' value itself; 4 and 5 are Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE).
    ''' </summary>
    Public Enum MeasureType As Short
        AVG = 1
        MAX = 2
        MIN = 3
    End Enum
End Class
