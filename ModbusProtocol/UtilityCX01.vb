''' <summary>
''' HID reports of the CX01 USB adapter, 64 bytes each: [0] report id 0, [1] payload length (at
''' most 60), [2] command, [3] message index, [4..63] payload. Commands: 0 a Modbus frame or its
''' last part, 1 a part with more to follow, 2 acknowledge, 3 reset, 4 receive timeout and 5
''' inter-character interval (payload: milliseconds, 2 bytes high first). Input reports have the
''' same layout, byte 2 being 1 while more parts follow.
''' </summary>
Public Class UtilityCX01

    Private Const REPORT_LENGTH As Integer = 64
    Private Const MAX_PAYLOAD As Integer = 60

    Private Const COMMAND_DATA As Byte = 0
    Private Const COMMAND_DATA_MORE As Byte = 1
    Private Const COMMAND_ACK As Byte = 2
    Private Const COMMAND_RESET As Byte = 3
    Private Const COMMAND_RECEIVE_TIMEOUT As Byte = 4
    Private Const COMMAND_INTERCHAR_INTERVAL As Byte = 5

    ''' <summary>
    ''' The frame split into reports of at most 60 payload bytes, all with messageIndex.
    ''' </summary>
    Public Shared Function build_Send_Message(messageIndex As Byte, frame As Byte()) As List(Of Byte())
        Dim reports As New List(Of Byte())
        Dim offset As Integer = 0
        Do
            Dim length As Integer = Math.Min(MAX_PAYLOAD, frame.Length - offset)
            Dim part(length - 1) As Byte
            Array.Copy(frame, offset, part, 0, length)
            offset += length
            reports.Add(buildReport(If(offset < frame.Length, COMMAND_DATA_MORE, COMMAND_DATA), messageIndex, part))
        Loop While offset < frame.Length
        Return reports
    End Function

    Public Shared Function build_Ack(messageIndex As Byte) As Byte()
        Return buildReport(COMMAND_ACK, messageIndex, New Byte() {})
    End Function

    Public Shared Function build_Reset(messageIndex As Byte) As Byte()
        Return buildReport(COMMAND_RESET, messageIndex, New Byte() {})
    End Function

    Public Shared Function build_ReceiveTimeout(messageIndex As Byte, timeout As Long) As Byte()
        Return buildReport(COMMAND_RECEIVE_TIMEOUT, messageIndex, Common.Utility.fromUIToBytes(timeout))
    End Function

    Public Shared Function build_IntercharInterval(messageIndex As Byte, interval As Long) As Byte()
        Return buildReport(COMMAND_INTERCHAR_INTERVAL, messageIndex, Common.Utility.fromUIToBytes(interval))
    End Function

    ''' <summary>
    ''' Payload bytes an input report carries.
    ''' </summary>
    Public Shared Function GetNumBytesReadFromCX01(report As Byte()) As Integer
        Return Math.Min(CInt(report(1)), MAX_PAYLOAD)
    End Function

    Public Shared Function fromByteToString(report As Byte()) As String
        Return Common.Utility.DataBufferToString(report)
    End Function

    ''' <summary>
    ''' A 63-byte input report as the report callback gives it (no report id: [0] length, [1] more,
    ''' [2] index, payload from 3), up to the end of its payload.
    ''' </summary>
    Public Shared Function fromByteToString63(report As Byte()) As String
        Dim used(Math.Min(report.Length, 3 + Math.Min(CInt(report(0)), MAX_PAYLOAD)) - 1) As Byte
        Array.Copy(report, used, used.Length)
        Return Common.Utility.DataBufferToString(used)
    End Function

    Private Shared Function buildReport(command As Byte, messageIndex As Byte, payload As Byte()) As Byte()
        Dim report(REPORT_LENGTH - 1) As Byte
        report(1) = CByte(payload.Length)
        report(2) = command
        report(3) = messageIndex
        Array.Copy(payload, 0, report, 4, payload.Length)
        Return report
    End Function

End Class
