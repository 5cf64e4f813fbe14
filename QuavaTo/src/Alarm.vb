''' <summary>
''' One active alarm of the device: manageAlarmsRead adds one for each measure of the alarm menu
''' that reads 1, and ViewAlarm lists them.
''' </summary>
Public Class Alarm

    Public Property Description As String

    Public Sub New(description As String)
        Me.Description = description
    End Sub

End Class
