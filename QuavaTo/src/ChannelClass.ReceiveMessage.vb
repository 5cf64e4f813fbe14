' Reads the reply to a request the channel has just sent and turns it into the message's answer
' and value. receiveMessage picks a read loop by Modbus framing (RTU, ASCII, TCP) and by channel
' type (serial port, socket, USB HID device). Each loop gathers bytes into a 1024-byte buffer
' until the frame is complete, a read fails, or the time since _lastTxDate (on the CX01 report
' path, since reading began) reaches Constants.IoInterval. The outcome is kept in readLen, and a
' final step maps it to a cleared AnswerP, ignores a fixed hello frame, or parses the bytes with
' ProtocolModbus and stores a masked, scaled and optionally rounded value on the message. Any
' exception that escapes the loops calls closeConnection(False) and the method reports no answer.
Imports log4net
Imports HidLibrary
Imports System.Threading
Imports System.IO.Ports
Imports System.Net.Sockets

Imports ModbusProtocol
Imports Common
Imports Xceed.Wpf
Partial Public Class ChannelClass

#Region "Send / Receive functions"
    ''' <summary>
    ''' Returns True only when a frame parsed into a ProtocolModbus answer; every other outcome
    ''' leaves it False. Most loops time out against _lastTxDate, so that must have been set when
    ''' the request was sent, and currentMessage.RequestP must give the expected reply length.
    ''' </summary>
    Private Function receiveMessage(currentMessage As Message) As Boolean
        Dim pa As ProtocolModbus = Nothing

        ' Doubles as the outcome code on exit: -1 means a read error, -2 a timeout or incomplete
        ' frame, -3 a wrong TCP transaction identifier, and a positive value is the size of the
        ' last chunk read.
        Dim readLen As Integer
        Dim dataRx() As Byte
        Dim readBuffer(1023) As Byte
        ' Expected frame size, recomputed after every read because the function code at
        ' readBuffer(1) may only arrive with a later chunk.
        Dim packetLength As Byte
        Dim bufferdim As Byte
        ' Set by any exception inside a read attempt; it is tested before the completion check, so
        ' a failed read always ends the loop with readLen -1.
        Dim startedWithError As Boolean
        Dim AnswerReceived As Boolean = False
        Dim ackToWrite As Byte()

        Dim readLenTotal As Integer = 0

        Try
            startedWithError = False
            ReDim readBuffer(1023)
            readLenTotal = 0
            readLen = 0

            '' Ciclo di lettura velocizzata
            If _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU Then
                If _channel.Type = Channel.CHANNEL_TYPE.SERIAL Then
                    readLenTotal = 0
                    ReDim readBuffer(1023)
                    ReDim dataRx(1023)
                    While (True)
                        Try
                            ' Only the bytes already waiting in the port are read, one at a time,
                            ' so a poll does not block on missing data.
                            readLen = _serialPort.BytesToRead
                            For i = 0 To readLen - 1
                                _serialPort.Read(dataRx, i, 1)
                            Next
                            ' Chunks append at readLenTotal; once the total would pass 1024 bytes
                            ' Array.Copy throws, and the read ends as an error.
                            Array.Copy(dataRx, 0, readBuffer, readLenTotal, readLen)
                            readLenTotal += readLen
                        Catch ex As Exception
                            startedWithError = True
                        End Try

                        ''Verifico se ho finito di leggere o se è scaduto il timeout
                        If 17 = readBuffer(1) Then
                            ' Function code 17 carries a byte count at readBuffer(2), so the frame
                            ' is that count plus address, function, count and two CRC bytes; a
                            ' count of 8 gives 13. Any other code uses the length the request
                            ' predicted.
                            packetLength = readBuffer(2) + 5
                        Else
                            packetLength = currentMessage.RequestP.getExpectedLen
                        End If

                        If (startedWithError) Then
                            readLen = -1
                            Exit While
                        End If

                        ' Only an exact match ends the read, and the buffer is then trimmed so the
                        ' parser sees just the frame. Before any byte arrives readBuffer(1) is 0,
                        ' so the request's expected length applies.
                        If (readLenTotal = packetLength) Then
                            ReDim Preserve readBuffer(readLenTotal - 1)
                            Exit While
                        End If

                        ' The deadline runs from the send time, not from the first byte, so a slow
                        ' start shortens the time left for the rest; reaching it with a partial
                        ' frame gives readLen -2.
                        If CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval Then
                            readLen = -2
                            Exit While
                        End If
                        ' 20 ms between polls lets more bytes collect before the next read.
                        Thread.Sleep(20)
                    End While
                ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then
                    readLenTotal = 0
                    ReDim readBuffer(1023)
                    ReDim dataRx(1023)
                    While (True)
                        Try
                            ' Receive fills one chunk from the socket; the same length, completion
                            ' and timeout rules as the serial loop follow, and exceptions are
                            ' logged with the channel id.
                            readLen = _socket.Receive(dataRx)
                            Array.Copy(dataRx, 0, readBuffer, readLenTotal, readLen)
                            readLenTotal += readLen
                        Catch sockEx As SocketException
                            startedWithError = True
                            _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & sockEx.Message & vbCrLf & sockEx.StackTrace)
                        Catch ex As Exception
                            startedWithError = True
                            _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & ex.Message & vbCrLf & ex.StackTrace)
                        End Try

                        ''Verifico se ho finito di leggere o se è scaduto il timeout
                        If 17 = readBuffer(1) Then
                            packetLength = readBuffer(2) + 5
                        Else
                            packetLength = currentMessage.RequestP.getExpectedLen
                        End If
                        If (startedWithError) Then
                            readLen = -1
                            Exit While
                        End If
                        If (readLenTotal = packetLength) Then
                            ReDim Preserve readBuffer(readLenTotal - 1)
                            Exit While
                        End If
                        If CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval Then
                            readLen = -2
                            Exit While
                        End If
                        Thread.Sleep(20)
                    End While
                ElseIf (_channel.Type = Channel.CHANNEL_TYPE.CX01) Then
                    'USB connection: using overlapped only reading method

                    If Not _hidDevice Is Nothing AndAlso _hidDevice.ReadingOnReportActive Then
                        If (Not _hidDevice Is Nothing) Then
                            Dim timeOutValueReached As Boolean = False
                            Dim startReadingData As Boolean = False
                            Dim totalReadData As Long
                            Dim dataReadingBuffer As List(Of Byte) = New List(Of Byte)
                            Dim data As Integer

                            ' The flag depends only on the expected length: replies above 60
                            ' bytes, more than one report carries, count as multipacket. In this
                            ' method it is only logged.
                            _isMultiPacketMessage = False
                            If currentMessage.RequestP.getExpectedLen > 60 Then
                                _isMultiPacketMessage = True
                            End If

                            packetLength = 0
                            readLenTotal = 0

                            Try
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Is a MULTIPACKET message to receive: " & _isMultiPacketMessage.ToString)

                                'Multipacket message to read
                                ReDim readBuffer(1023)
                                ReDim dataRx(1023)

                                'Start total reading Timeout
                                Dim totalReadTimeoutStopWatch As Stopwatch = New Stopwatch
                                ' On this path the timeout runs from the start of reading, not
                                ' from _lastTxDate.
                                totalReadTimeoutStopWatch.Restart()
                                Dim nrOfByteRead = 0

                                'Ciclo di lettura, uscita in caso di tutto letto o timeout raggiunto
                                Do
                                    ' A value above -1 is a received byte. A -1 before the first
                                    ' byte keeps the loop waiting, while a -1 after it means the
                                    ' device has nothing more and ends the read.
                                    data = ReceiveByte()

                                    If data > -1 Then
                                        'Data available
                                        'If it is the first data I know that data reading started
                                        If Not startReadingData Then
                                            startReadingData = True
                                        End If

                                        dataReadingBuffer.Add(data)
                                        nrOfByteRead = nrOfByteRead + 1
                                    Else
                                        If data = -1 Then
                                            If startReadingData Then
                                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] No more byte to process")
                                                timeOutValueReached = True

                                            End If
                                        End If
                                    End If

                                    totalReadData = totalReadTimeoutStopWatch.ElapsedMilliseconds

                                Loop While timeOutValueReached = False AndAlso Constants.IoInterval > totalReadData

                                totalReadTimeoutStopWatch.Stop()


                            Catch ex As Exception
                                startedWithError = True
                                _log.Error(ex.Message & vbCrLf & ex.StackTrace)
                            End Try

                            ' A stopwatch that reached IoInterval discards what was collected as a
                            ' timeout; otherwise, when nothing threw, the raw stream is cut into
                            ' 63-byte reports.
                            Try
                                'STOP waiting for data !!!
                                If totalReadData >= Constants.IoInterval Then
                                    'TIMEOUT ERROR
                                    readLen = -2
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & String.Format("Timeout Rx {0} higher than max timeout {1}", totalReadData, Constants.IoInterval))
                                ElseIf startedWithError = False Then
                                    'No TIMEOUT ERROR

                                    'Dati in buffer
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Buffer Length " & dataReadingBuffer.ToArray.Length.ToString)

                                    'process single report packet
                                    Dim packetsCount As Integer = Math.Ceiling(dataReadingBuffer.ToArray.Length / 63) - 1

                                    ' packetsCount is the last report index: 130 bytes give
                                    ' Ceiling(130 / 63) - 1 = 2, so reports 0, 1 and 2 are
                                    ' processed. A trailing report shorter than 63 bytes makes
                                    ' ConstrainedCopy throw, and the catch turns that into an
                                    ' error.
                                    For j As Integer = 0 To packetsCount

                                        Dim singleCX01UsbReportPacketBuffer() As Byte = New Byte(62) {}
                                        Array.ConstrainedCopy(dataReadingBuffer.ToArray, j * 63, singleCX01UsbReportPacketBuffer, 0, 63)

                                        ' Byte 0 of each report is its payload count, capped at
                                        ' 60, and the payload starts at offset 3; a report saying
                                        ' 25 appends its bytes 3 through 27 to readBuffer.
                                        readLen = IIf(singleCX01UsbReportPacketBuffer(0) > 60, 60, singleCX01UsbReportPacketBuffer(0))
                                        Array.Copy(singleCX01UsbReportPacketBuffer, 3, readBuffer, readLenTotal, readLen)
                                        readLenTotal += readLen

                                        If Not singleCX01UsbReportPacketBuffer Is Nothing AndAlso singleCX01UsbReportPacketBuffer.Count = 63 Then
                                            _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & UtilityCX01.fromByteToString63(singleCX01UsbReportPacketBuffer))
                                        End If


                                        ''Verifico se ho finito di leggere o se è scaduto il timeout

                                        If ((packetLength = 0 AndAlso Not readBuffer Is Nothing AndAlso Not readBuffer.Count < 5)) And 17 = readBuffer(1) Then
                                            ' Not Fast Transfer
                                            packetLength = readBuffer(2) + 5
                                        Else
                                            packetLength = currentMessage.RequestP.getExpectedLen
                                        End If

                                        ' The function 17 byte-count rule applies only while
                                        ' packetLength is still 0, so later reports fall back to
                                        ' the request's expected length. Reaching the length trims
                                        ' the buffer but does not leave the loop over the
                                        ' remaining reports.
                                        If readLenTotal = packetLength Then
                                            ReDim Preserve readBuffer(readLenTotal - 1)
                                        End If
                                    Next
                                    ' Reports that stop short of the frame leave the reply incomplete.
                                    If readLenTotal <> packetLength Then readLen = -2
                                End If

                            Catch ex As Exception
                                startedWithError = True
                                _log.Error(ex.Message & vbCrLf & ex.StackTrace)
                            End Try

                            ' An exception in either stage overrides any timeout code with -1.
                            If (startedWithError) Then
                                readLen = -1
                            End If

                            ' Assumption = IF FAST TRANSFER IS DISABLED AND INSTRUMENT HAS AN ERROR, THEN IT'S BECAUSE MESSAGE IS TOO LONG (sometimes data is >= 128 bytes)
                            ' Switch Usb Fast transfer seems to get well, let's try
                            If (readLen <= 0 AndAlso currentMessage.RequestP.BufferRTU.Length >= 128 AndAlso _hidDevice.IsFastTransferEnabled = Constants.CX01FastTransfer) Then
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Error on parameter greater or equal to 64 bytes. Switch USB speed transfer parameter")
                                Constants.SwitchUsbFastTransferParameter()
                            End If
                        End If

                    Else
                        'USB connection using non overlapped read method

                        packetLength = 0
                        readLenTotal = 0
                        ReDim readBuffer(1023)
                        ReDim dataRx(1023)

                        ' With no HID device no loop runs. Otherwise each pass reads one report
                        ' and applies the same completion and timeout rules as the serial loop,
                        ' timed from _lastTxDate.
                        If (_hidDevice IsNot Nothing) Then

                            While (True)
                                Try

                                    ' Reset on every pass so it reflects only the latest report.
                                    _cx01ReadDataCorrectly = False

                                    Dim hidData As HidLibrary.HidDeviceData = Nothing
                                    Dim readDataTask As Task(Of HidLibrary.HidDeviceData) = Nothing
                                    Dim timeoutSec As TimeSpan = New TimeSpan()

                                    If (_channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.NON_OVERLAPPED) Then
                                        ' In NON_OVERLAPPED mode the blocking Read runs on a task
                                        ' that is waited on for at most 3000 ms. If it has not
                                        ' finished, hidData stays Nothing and the pass counts as a
                                        ' failed read, while the task itself is not cancelled.
                                        readDataTask = Task.Run(Function() _hidDevice.Read(Constants.SerialPortReadTimeout))
                                        timeoutSec = TimeSpan.FromMilliseconds(3000)

                                        If (Not readDataTask.Wait(timeoutSec)) Then
                                            _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Reading Task timeout interval elapsed.")
                                        Else
                                            hidData = readDataTask.Result
                                        End If

                                    Else
                                        hidData = _hidDevice.Read(Constants.SerialPortReadTimeout)
                                    End If

                                    ' A missing report marks the read as failed and reopens the
                                    ' device with both modes Overlapped; a failure to reopen is
                                    ' only logged.
                                    If hidData Is Nothing Then
                                        _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] ERROR READING DATA FROM USB")
                                        startedWithError = True

                                        If (_hidDevice IsNot Nothing) Then
                                            Try
                                                _hidDevice.CloseDevice()
                                                _hidDevice.OpenDevice(HidLibrary.DeviceMode.Overlapped, HidLibrary.DeviceMode.Overlapped)
                                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Usb closed and reopened in overlapped mode")

                                            Catch ex As Exception
                                                _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Error while trying to reopen Usb connection")
                                            End Try
                                        End If

                                    Else
                                        dataRx = hidData.Data

                                        ' An empty report also reopens the device, but execution
                                        ' still reaches dataRx(1), which throws on the empty array
                                        ' and ends the read as an error.
                                        If Not dataRx Is Nothing AndAlso dataRx.Length = 0 Then
                                            _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] ERROR: EMPTY DATA READ FROM USB")

                                            If (_hidDevice IsNot Nothing) Then
                                                Try
                                                    _hidDevice.CloseDevice()
                                                    _hidDevice.OpenDevice(HidLibrary.DeviceMode.Overlapped, HidLibrary.DeviceMode.Overlapped)
                                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Usb closed and reopened in overlapped mode")
                                                Catch ex As Exception
                                                    _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Error while trying to reopen Usb connection")
                                                End Try
                                            End If
                                        End If

                                        ' Here byte 1 holds the payload count, capped at 60, and
                                        ' the payload starts at offset 4, one position later than
                                        ' on the report path.
                                        readLen = IIf(dataRx(1) > 60, 60, dataRx(1))
                                        Array.Copy(dataRx, 4, readBuffer, readLenTotal, readLen)
                                        readLenTotal += readLen

                                        If Not dataRx Is Nothing AndAlso dataRx.Count = 64 Then
                                            _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & UtilityCX01.fromByteToString(dataRx))

                                            ' This becomes True only for a full 64-byte report
                                            ' whose count, as UtilityCX01 reads it, is above zero.
                                            _cx01ReadDataCorrectly = UtilityCX01.GetNumBytesReadFromCX01(dataRx) > 0
                                        End If


                                    End If

                                Catch ex As Exception
                                    startedWithError = True
                                End Try

                                ''Verifico se ho finito di leggere o se è scaduto il timeout

                                If (packetLength = 0 AndAlso Not readBuffer Is Nothing AndAlso Not readBuffer.Count < 5) And 17 = readBuffer(1) Then
                                    ' Not Fast Transfer
                                    packetLength = readBuffer(2) + 5
                                Else
                                    packetLength = currentMessage.RequestP.getExpectedLen
                                End If

                                ' When byte 2 of the report is 1, an acknowledgement carrying the
                                ' next message index is written back before the completion test,
                                ' so it is sent even when this report completes the frame.
                                If Not dataRx Is Nothing AndAlso dataRx.Count > 0 AndAlso dataRx(2) = 1 Then
                                    ackToWrite = UtilityCX01.build_Ack(getNextMessageIndex())
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] ACK " & UtilityCX01.fromByteToString(ackToWrite))
                                    _hidDevice.Write(ackToWrite)

                                End If

                                If (startedWithError) Then
                                    readLen = -1
                                    Exit While
                                End If
                                If (readLenTotal = packetLength) Then
                                    ReDim Preserve readBuffer(readLenTotal - 1)
                                    Exit While
                                End If
                                If CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval Then
                                    readLen = -2
                                    Exit While
                                End If
                                Thread.Sleep(20)
                            End While
                        End If
                    End If

                ElseIf _channel.Type = Channel.CHANNEL_TYPE.MODEM Then
                End If
            ElseIf _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII Then
                ' ASCII frames end with CR LF, so completion is detected from the last two bytes
                ' rather than from a computed length; serial and modem channels share this loop.
                If _channel.Type = Channel.CHANNEL_TYPE.SERIAL Or _channel.Type = Channel.CHANNEL_TYPE.MODEM Then
                    readLenTotal = 0
                    ReDim readBuffer(1023)
                    ReDim dataRx(1023)
                    While (True)
                        Try
                            readLen = _serialPort.BytesToRead
                            Dim len = readLen - 1
                            For i = 0 To len
                                _serialPort.Read(dataRx, i, 1)
                            Next
                            Array.Copy(dataRx, 0, readBuffer, readLenTotal, readLen)
                            readLenTotal += readLen

                        Catch ex As Exception
                            startedWithError = True
                        End Try
                        ''Verifico se ho finito di leggere o se è scaduto il timeout
                        If (startedWithError) Then
                            readLen = -1
                            Exit While
                        End If
                        ' Requiring more than 2 bytes keeps both indexes non-negative and ignores
                        ' a reply that is only CR LF.
                        If (readLenTotal > 2 AndAlso (readBuffer(readLenTotal - 2) = &HD And readBuffer(readLenTotal - 1) = &HA)) Then
                            ReDim Preserve readBuffer(readLenTotal - 1)
                            Exit While
                        End If
                        ' Modem channels get 100 times the normal timeout; with an IoInterval of
                        ' 500 ms that allows 50 s.
                        If (CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval * IIf(_channel.Type = Channel.CHANNEL_TYPE.MODEM, 100, 1)) Then
                            readLen = -2
                            Exit While
                        End If
                        Thread.Sleep(20)
                    End While
                ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then
                    readLenTotal = 0
                    ReDim readBuffer(1023)
                    ReDim dataRx(1023)
                    While (True)
                        Try
                            ' Same CR LF rule over a socket; unlike the RTU socket loop,
                            ' exceptions here are not logged.
                            readLen = _socket.Receive(dataRx)
                            Array.Copy(dataRx, 0, readBuffer, readLenTotal, readLen)
                            readLenTotal += readLen

                        Catch ex As Exception
                            startedWithError = True
                        End Try
                        ''Verifico se ho finito di leggere o se è scaduto il timeout
                        If (startedWithError) Then
                            readLen = -1
                            Exit While
                        End If
                        If (readLenTotal > 2 AndAlso (readBuffer(readLenTotal - 2) = &HD And readBuffer(readLenTotal - 1) = &HA)) Then
                            ReDim Preserve readBuffer(readLenTotal - 1)
                            Exit While
                        End If
                        If (CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval) Then
                            readLen = -2
                            Exit While
                        End If
                        Thread.Sleep(20)
                    End While

                End If
            ElseIf _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP Then
                ' j counts attempts: a reply with the wrong transaction identifier is dropped and
                ' one more reply is read, while every other exit sets j to Integer.MaxValue to
                ' leave the outer loop.
                If _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then
                    Dim j As Integer = 0
                    While j < 2
                        readLenTotal = 0
                        ReDim readBuffer(1023)
                        ReDim dataRx(1023)
                        While (True)
                            Try
                                readLen = _socket.Receive(dataRx)
                                Array.Copy(dataRx, 0, readBuffer, readLenTotal, readLen)
                                readLenTotal += readLen
                            Catch sockEx As SocketException
                                startedWithError = True
                                _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & sockEx.Message & vbCrLf & sockEx.StackTrace)
                            Catch ex As Exception
                                startedWithError = True
                                _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & ex.Message & vbCrLf & ex.StackTrace)
                            End Try
                            ''Verifico se ho finito di leggere o se è scaduto il timeout
                            bufferdim = readBuffer(5) + 6
                            If (startedWithError) Then
                                readLen = -1
                                j = Integer.MaxValue
                                Exit While
                            End If
                            ' bufferdim is the low byte of the MBAP length field, readBuffer(5),
                            ' plus the six header bytes up to and including that field; a length
                            ' of 6 gives 12. Before any data it is 6, which an empty buffer never
                            ' matches.
                            If (readLenTotal = bufferdim) Then
                                ReDim Preserve readBuffer(readLenTotal - 1)

                                ' The identifier read back by Utility.convertToInteger must equal
                                ' the request's; after two mismatches the loop ends with readLen
                                ' -3.
                                If currentMessage.RequestP.TransactionIdentifier <> Utility.convertToInteger(0, readBuffer, 2) Then
                                    'Wrong transaction identifier will try to read again
                                    readLen = -3
                                    j = j + 1
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Wrong transaction identifier, Bytes received: " & DataToString(readBuffer))
                                    Exit While
                                End If

                                j = Integer.MaxValue
                                Exit While
                            End If
                            ' Each attempt clears the buffer but keeps the deadline from
                            ' _lastTxDate, so a second attempt only has what remains of
                            ' IoInterval.
                            If (CDbl(Utility.getMsFrom1970) - _lastTxDate >= Constants.IoInterval) Then
                                readLen = -2
                                j = Integer.MaxValue
                                Exit While
                            End If
                            Thread.Sleep(20)
                        End While
                    End While
                End If
            End If
            ' On failure paths the buffer is usually untrimmed, so this log can show all 1024
            ' bytes.
            _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Bytes received: " & Utility.DataBufferToString(readBuffer))

            ''Se ho ricevuto un timeout
            If readLen = 0 Then
                ' readLen stays 0 when no branch matched the channel, such as an RTU modem or a
                ' CX01 channel without a HID device.
                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] No answer")

                AnswerReceived = False
                currentMessage.AnswerP = Nothing
            ElseIf readLen = -1 Then
                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Message error")

                AnswerReceived = False
                currentMessage.AnswerP = Nothing
            ElseIf readLen = -2 Then
                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Timeout - Message incomplete")

                AnswerReceived = False
                currentMessage.AnswerP = Nothing
            ElseIf readLen = -3 Then
                ' A wrong identifier only clears AnswerP, since AnswerReceived is still False
                ' here.
                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Wrong transaction identifier")

                currentMessage.AnswerP = Nothing
            ElseIf (Not readBuffer Is Nothing AndAlso Not readBuffer.Count < 7 AndAlso readBuffer(0) = 42 AndAlso readBuffer(1) = 72 AndAlso readBuffer(2) = 69 AndAlso readBuffer(3) = 76 AndAlso readBuffer(4) = 76 AndAlso readBuffer(5) = 79 AndAlso readBuffer(6) = 42) Then
                'Hello message

                AnswerReceived = False
            Else
                'La risposta è indirizzata a me??
                ' A frame that does not parse (length, CRC, LRC) leaves pa Nothing and
                ' AnswerReceived False, so the message is sent again on the open link.
                Try
                    ' The parser takes the buffer with the channel's protocol and the message's
                    ' Format. Exceptions it raises are handled here instead of reaching the outer
                    ' handler that closes the connection.
                    pa = New ProtocolModbus(readBuffer, _channel.ProtocolloModbus, currentMessage.Format)
                Catch ex As Exception
                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Message error: " & ex.Message)
                    currentMessage.AnswerP = Nothing
                End Try
                If pa IsNot Nothing Then
                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & pa.ToString)

                    'Correct answer
                    currentMessage.PreviousValue = currentMessage.Value

                    ' PreviousValue has already taken the old Value. The mask is used only when
                    ' both bounds differ from -1; a single bound is ignored.
                    If (currentMessage.MaskBegin <> -1) And (currentMessage.MaskEnd <> -1) Then
                        _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Mask " & currentMessage.MaskBegin.ToString & "," & currentMessage.MaskEnd.ToString)
                        currentMessage.Value = CDbl(Utility.applyMask(pa.Data, currentMessage.MaskBegin, currentMessage.MaskEnd)) / currentMessage.ScaleFactor
                    Else
                        _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] No mask")

                        ' Value is the raw data divided by ScaleFactor: data 1234 with a
                        ' ScaleFactor of 10 gives 123.4.
                        currentMessage.Value = CDbl(pa.Data) / currentMessage.ScaleFactor
                    End If

                    ' A Precision text that Integer.Parse rejects throws to the outer handler,
                    ' which closes the connection and returns False.
                    If Not currentMessage.Precision Is Nothing Then
                        ' Precision is a digit count, read here through its text. Math.Round rounds
                        ' midpoints to even, so 2.5 with 0 digits gives 2.
                        currentMessage.Value = Math.Round(currentMessage.Value.Value, Integer.Parse(currentMessage.Precision))
                    End If

                    ' AnswerP and the True result are set only after the value is stored; a
                    ' failure above leaves AnswerP as it was and returns False.
                    currentMessage.AnswerP = pa
                    AnswerReceived = True
                End If
            End If
        Catch ex As Exception
            ' Only exceptions outside the per-read and parser catches reach here; AnswerReceived
            ' is still False at that point, so the caller sees no answer.
            _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] Unknown message" & ex.Message & vbCrLf & ex.StackTrace)
            Me.closeConnection(False)

        End Try
        Return AnswerReceived
    End Function

#End Region

End Class
