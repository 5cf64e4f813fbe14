' Two-level alarm vocabulary: AlarmType holds the single-letter codes W and A with their display
' texts, and AlarmLevel joins a type letter with a grade from 1 to 5, such as A3 or W1.
Partial Public Class Constants
    Public Class AlarmType
        Public Const WARNING As String = "W"
        Public Const ALARM As String = "A"
        Public Const WARNING_Desc As String = "Warning"
        Public Const ALARM_Desc As String = "Allarme"

    End Class

    Public Class AlarmLevel
        Public Const ALARM_1 As String = "A1"
        Public Const ALARM_2 As String = "A2"
        Public Const ALARM_3 As String = "A3"
        Public Const ALARM_4 As String = "A4"
        Public Const ALARM_5 As String = "A5"
        Public Const WARNING_1 As String = "W1"
        Public Const WARNING_2 As String = "W2"
        Public Const WARNING_3 As String = "W3"
        Public Const WARNING_4 As String = "W4"
        Public Const WARNING_5 As String = "W5"
    End Class
End Class
