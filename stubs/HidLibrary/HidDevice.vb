' Stand-in for HidLibrary.HidDevice, DeviceMode, InsertedEventHandler and RemovedEventHandler (namespace
' HidLibrary): one HID device, opened, read and written through a HidSharp stream, with the three flags that the
' program's own build of the library added (IsHIDConnected, IsFastTransferEnabled, ReadingOnReportActive).

Public Enum DeviceMode
    NonOverlapped = 0
    Overlapped = 1
End Enum

Public Delegate Sub InsertedEventHandler()
Public Delegate Sub RemovedEventHandler()

Public Class HidDevice
    Implements IDisposable

    Private ReadOnly _device As HidSharp.HidDevice
    Private _stream As HidSharp.HidStream
    Private _monitorDeviceEvents As Boolean
    Private _wasConnected As Boolean
    Private ReadOnly _lockThis As New Object

    ''' <summary>
    ''' Raised when the device comes back (and once when monitoring starts with the device attached).
    ''' </summary>
    Public Event Inserted As InsertedEventHandler
    ''' <summary>
    ''' Raised when the device goes away while monitoring.
    ''' </summary>
    Public Event Removed As RemovedEventHandler

    Friend Sub New(device As HidSharp.HidDevice)
        _device = device
    End Sub

    ''' <summary>
    ''' Set and read by the caller, kept here for it.
    ''' </summary>
    Public Property IsHIDConnected As Boolean
    ''' <summary>
    ''' Set and read by the caller, kept here for it.
    ''' </summary>
    Public Property IsFastTransferEnabled As Boolean
    ''' <summary>
    ''' Set and read by the caller, kept here for it.
    ''' </summary>
    Public Property ReadingOnReportActive As Boolean

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return _stream IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' True while the device is attached.
    ''' </summary>
    Public ReadOnly Property IsConnected As Boolean
        Get
            Return HidSharp.DeviceList.Local.GetHidDevices(_device.VendorID, _device.ProductID).
                Any(Function(d) d.DevicePath = _device.DevicePath)
        End Get
    End Property

    Public Sub OpenDevice()
        OpenDevice(DeviceMode.NonOverlapped, DeviceMode.NonOverlapped)
    End Sub

    ''' <summary>
    ''' Opens the device. HidSharp does its own overlapped I/O, so both modes read and write the same way.
    ''' </summary>
    Public Sub OpenDevice(readMode As DeviceMode, writeMode As DeviceMode)
        SyncLock _lockThis
            If _stream Is Nothing Then
                _stream = _device.Open()
            End If
        End SyncLock
    End Sub

    Public Sub CloseDevice()
        Dim stream As HidSharp.HidStream
        SyncLock _lockThis
            stream = _stream
            _stream = Nothing
        End SyncLock
        If stream IsNot Nothing Then stream.Dispose()
    End Sub

    Public Function Write(data As Byte()) As Boolean
        Return Write(data, 0)
    End Function

    ''' <summary>
    ''' Writes one output report (report id in byte 0), padded with zeros to the device's report length. A timeout
    ''' of 0 waits for as long as the write takes. False when the device is not open or the write fails.
    ''' </summary>
    Public Function Write(data As Byte(), timeout As Integer) As Boolean
        Dim stream = _stream
        If stream Is Nothing Then Return False
        Try
            Dim report(_device.GetMaxOutputReportLength() - 1) As Byte
            Array.Copy(data, report, Math.Min(data.Length, report.Length))
            stream.WriteTimeout = If(timeout > 0, timeout, System.Threading.Timeout.Infinite)
            stream.Write(report)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads one input report (report id in byte 0). A timeout of 0 waits until a report comes.
    ''' </summary>
    Public Function Read(timeout As Integer) As HidDeviceData
        Dim stream = _stream
        If stream Is Nothing Then Return New HidDeviceData(HidDeviceData.ReadStatus.NotConnected)
        Try
            Dim report(_device.GetMaxInputReportLength() - 1) As Byte
            stream.ReadTimeout = If(timeout > 0, timeout, System.Threading.Timeout.Infinite)
            Dim count = stream.Read(report)
            Array.Resize(report, count)
            Return New HidDeviceData(report, HidDeviceData.ReadStatus.Success)
        Catch ex As TimeoutException
            Return New HidDeviceData(HidDeviceData.ReadStatus.WaitTimedOut)
        Catch ex As Exception
            Return New HidDeviceData(HidDeviceData.ReadStatus.ReadError)
        End Try
    End Function

    ''' <summary>
    ''' Reads the next input report in the background and hands it to the callback; one report per call.
    ''' </summary>
    Public Sub ReadReport(callback As ReadReportCallback)
        Task.Run(Sub() callback(New HidReport(Read(0))))
    End Sub

    ''' <summary>
    ''' While True, device-list changes raise Inserted and Removed as the device comes and goes.
    ''' </summary>
    Public Property MonitorDeviceEvents As Boolean
        Get
            Return _monitorDeviceEvents
        End Get
        Set(value As Boolean)
            If value = _monitorDeviceEvents Then Return
            _monitorDeviceEvents = value
            If value Then
                _wasConnected = False
                AddHandler HidSharp.DeviceList.Local.Changed, AddressOf DeviceListChanged
                checkConnection()
            Else
                RemoveHandler HidSharp.DeviceList.Local.Changed, AddressOf DeviceListChanged
            End If
        End Set
    End Property

    Private Sub DeviceListChanged(sender As Object, e As HidSharp.DeviceListChangedEventArgs)
        checkConnection()
    End Sub

    Private Sub checkConnection()
        Dim connected = IsConnected
        SyncLock _lockThis
            If connected = _wasConnected Then Return
            _wasConnected = connected
        End SyncLock
        If connected Then
            RaiseEvent Inserted()
        Else
            RaiseEvent Removed()
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        MonitorDeviceEvents = False
        CloseDevice()
    End Sub

End Class
