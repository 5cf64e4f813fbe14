''' <summary>
''' Exception with the fixed message "Disconnected" and no other data.
''' </summary>
Public Class DisconnectedException
    Inherits System.Exception

    Public Sub New()
        MyBase.New("Disconnected")
    End Sub

End Class
