' Stand-in for HidLibrary.HidDeviceData (namespace HidLibrary): the result of one read, the input report as read
' (report id in byte 0) and the read status.

Public Class HidDeviceData

    Public Enum ReadStatus
        Success
        WaitTimedOut
        ReadError
        NotConnected
    End Enum

    ''' <summary>
    ''' A failed read: no data.
    ''' </summary>
    Public Sub New(status As ReadStatus)
        Me.New(New Byte() {}, status)
    End Sub

    Public Sub New(data As Byte(), status As ReadStatus)
        Me.Data = data
        Me.Status = status
    End Sub

    Public ReadOnly Property Data As Byte()
    Public ReadOnly Property Status As ReadStatus

End Class
