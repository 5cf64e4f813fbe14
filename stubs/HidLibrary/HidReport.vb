' Stand-in for HidLibrary.HidReport (namespace HidLibrary): one input report handed to a ReadReport callback, its
' data without the report id byte.

Public Delegate Sub ReadReportCallback(report As HidReport)

Public Class HidReport

    Public Sub New(deviceData As HidDeviceData)
        ReadStatus = deviceData.Status
        Data = deviceData.Data.Skip(1).ToArray()
    End Sub

    Public ReadOnly Property ReadStatus As HidDeviceData.ReadStatus
    Public ReadOnly Property Data As Byte()

End Class
