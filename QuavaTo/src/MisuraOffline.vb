''' <summary>
''' Tipo of a ModelloMisuraOffline row: the measure's value, or its average, maximum or minimum
''' (the offline measure queries name 1, 2 and 3 " (AVG)", " (MAX)" and " (MIN)").
''' </summary>
Public Enum MisuraOffline
    misura = 0
    misuravg = 1
    misuramax = 2
    misuramin = 3
End Enum
