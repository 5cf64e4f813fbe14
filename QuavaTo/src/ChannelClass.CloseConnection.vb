' Tears down the channel's open connection according to its configured type: serial port, client
' socket (also used for CX02), server socket plus listener, CX01 USB HID device, or modem hang-up.
' Failures are caught and logged, so the caller never receives an exception. After the transport
' is torn down, a CANCEL item is enqueued on the answer queue, flagged as a communication error
' when the caller requested it. The Finally block then raises ConnectionClosed, clears the
' connection state and nulls the serial port, socket and HID device held by
' Application.InteractionLayer.
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports Common
Imports Common.Constants
Imports HidLibrary
Imports ModbusProtocol

Partial Public Class ChannelClass

#Region "Fields"
    ''' <summary>
    ''' HID device used only by the CX01 branch; it is disposed and set to Nothing when the
    ''' connection closes.
    ''' </summary>
    Private _hidDevice As HidDevice

#End Region

#Region "Public Methods"
    ''' <summary>
    ''' The argument replaces the field's prior value before any teardown, and when True the CANCEL
    ''' item carries COMM_ERROR. Everything after the outer Try, including the Finally cleanup,
    ''' still runs when _channel is Nothing or its type matches no branch.
    ''' </summary>
    Public Sub closeConnection(Optional isPendingCancelByManualOrCommError As Boolean = False)
        Try
            _log.Info(String.Format("{0} Close connection", Utility.whoIAm(MethodInfo.GetCurrentMethod)))

            ' Preserve previous cancelByCommunicationError flag
            _isPendingCancelByManualOrCommError = isPendingCancelByManualOrCommError

            If _channel IsNot Nothing Then
                If _channel.Type = Channel.CHANNEL_TYPE.SERIAL Then

                    ' The inner Catch only logs a failed Close; the outer Finally still disposes
                    ' the port, so it is released even when Close throws.
                    Try
                        Try
                            ' Serial connection
                            _serialPort.Close()

                        Catch ex As Exception
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))

                        End Try
                    Finally
                        ' In case of close the SerialPort object shall be destroyed
                        If _serialPort IsNot Nothing Then
                            _serialPort.Dispose()
                            _serialPort = Nothing

                        End If
                    End Try

                    _serialPort = Nothing

                ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then

                    Try
                        ' Ethernet connection
                        If _socket IsNot Nothing Then
                            ' If Shutdown throws (for example on an already dropped peer), Close
                            ' is skipped and the Catch logs it, but _socket is still cleared
                            ' below.
                            _socket.Shutdown(SocketShutdown.Both)
                            _socket.Close()
                        End If
                    Catch ex As Exception
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
                    End Try

                    ' Cleared outside the Try so the reference is dropped whether or not shutdown
                    ' succeeded.
                    _socket = Nothing


                ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Then

                    ' Same socket teardown as the client branch; the listener is stopped in its
                    ' own Try, so a socket failure does not prevent stopping it.
                    Try
                        ' Ethernet connection
                        If _socket IsNot Nothing Then
                            _socket.Shutdown(SocketShutdown.Both)
                            _socket.Close()
                        End If
                    Catch ex As Exception
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
                    End Try
                    _socket = Nothing

                    ' Server socket is closed also when the socket is ServerSocket
                    Try
                        ' ServerSocket
                        If _serverSocket IsNot Nothing Then _serverSocket.Stop()
                    Catch ex As Exception
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
                    End Try
                    ' Cleared regardless of whether Stop succeeded.
                    _serverSocket = Nothing

                ElseIf _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    Try
                        'USB HID Read
                        If _hidDevice IsNot Nothing Then
                            _hidDevice.IsHIDConnected = False
                            ' Dispose runs on a worker task and the wait is capped at 1500 ms, so
                            ' a stuck USB handle cannot block closing; on timeout only an error is
                            ' logged and the field is still set to Nothing below.
                            Dim waitingDischargeUsb = Task.Run(Sub() _hidDevice.Dispose())
                            Dim timespan As TimeSpan = TimeSpan.FromMilliseconds(1500)
                            If Not waitingDischargeUsb.Wait(timespan) Then
                                _log.Error(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "] Timeout while disposing USB.")
                            End If
                        End If

                        ' The read request is cleared only when its data was read correctly; an
                        ' unsuccessful request keeps the flag set.
                        If _cx01ReadRequest AndAlso _cx01ReadDataCorrectly Then
                            _cx01ReadRequest = False
                        End If

                    Catch ex As Exception
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
                    End Try

                    ' Reset on every CX01 close, even when disposal threw.
                    _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.OVERLAPPED

                    _hidDevice = Nothing

                ElseIf _channel.Type = Channel.CHANNEL_TYPE.MODEM Then
                    Try
                        Dim bytesAvailable, totalBytes As Integer
                        Dim received As Boolean
                        Dim buffer() As Byte
                        Dim start As DateTime

                        received = False

                        ' If the port was already released, a new one is built from the channel's
                        ' settings with 60 s timeouts so the hang-up can still be sent.
                        If _serialPort Is Nothing Then
                            _serialPort = New SerialPort(_channel.Seriale, _channel.Velocita, _channel.Parita, _channel.Formato, _channel.StopBit)
                            _serialPort.ReadTimeout = 60000
                            _serialPort.WriteTimeout = 60000
                            _serialPort.Encoding = Encoding.Default
                        End If

                        If Not _serialPort.IsOpen Then
                            _serialPort.Open()
                        End If

                        If _serialPort IsNot Nothing Then
                            If _serialPort.IsOpen Then
                                start = Now
                                With _serialPort
                                    ' Discard inBuffer
                                    .DiscardInBuffer()
                                    .DiscardOutBuffer()
                                    ' Send + + +
                                    .Write("+++")
                                    _log.Info(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "][MODEM] +++")
                                    ' The 2 s pause gives the modem guard time to switch from data
                                    ' to command mode after "+++" before ATH0 is sent.
                                    Thread.Sleep(2000)
                                    ' Send ATHO
                                    .Write("ATH0" + vbCrLf)
                                    _log.Info(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "][MODEM] ATH0")
                                    received = False
                                    totalBytes = 0
                                    buffer = Array.CreateInstance(GetType(Byte), 1024)
                                    ' Polls BytesToRead every 500 ms and reads one byte at a time
                                    ' until the reply ends with CR LF. start was taken before
                                    ' "+++" and the 2 s sleep, so the more-than-5-second limit
                                    ' leaves roughly 3 s for the reply before the TimeoutException
                                    ' handler runs. A reply longer than the 1024-byte buffer makes
                                    ' Read throw, which the general handler catches.
                                    Do Until received
                                        bytesAvailable = _serialPort.BytesToRead()
                                        If bytesAvailable = 0 Then
                                            Thread.Sleep(500)
                                            If DateDiff(DateInterval.Second, start, Now) > 5 Then
                                                Throw New TimeoutException
                                            End If
                                        End If
                                        Do While bytesAvailable > 0
                                            For index As Integer = 0 To bytesAvailable - 1
                                                _serialPort.Read(buffer, totalBytes + index, 1)
                                            Next
                                            totalBytes += bytesAvailable
                                            bytesAvailable = 0
                                            ' Example: the reply CR LF "OK" CR LF is 6 bytes, so
                                            ' totalBytes is 6, buffer(4) is 13 and buffer(5) is
                                            ' 10, and the loop ends. A lone CR LF (2 bytes) fails
                                            ' totalBytes > 2, so waiting continues.
                                            If totalBytes > 2 AndAlso buffer(totalBytes - 2) = 13 AndAlso buffer(totalBytes - 1) = 10 Then
                                                received = True
                                            End If
                                        Loop
                                    Loop
                                    ' VB's ReDim upper bound makes the array totalBytes + 1 long,
                                    ' so the decoded string has one trailing zero byte.
                                    ReDim Preserve buffer(totalBytes)
                                    Dim command As String = Utility.getString(buffer)
                                    ' Only the log text depends on "OK"; the port is closed and
                                    ' cleared either way.
                                    If command.Contains("OK") Then
                                        _log.Info(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "][MODEM] Received: " + command)
                                    Else
                                        _log.Info(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "][MODEM] KO - Received: " + command)
                                    End If

                                    _serialPort.Close()
                                    _serialPort = Nothing
                                End With

                            End If

                        End If

                    Catch ex As TimeoutException
                        ' Both handlers close and clear the port so a later connection builds a
                        ' fresh one; the timeout case logs without a stack trace.
                        If _serialPort IsNot Nothing Then
                            _serialPort.Close()
                        End If
                        _serialPort = Nothing
                        _log.Error(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "][Timeout] " + ex.Message)

                    Catch ex As Exception
                        If _serialPort IsNot Nothing Then
                            _serialPort.Close()
                        End If
                        _serialPort = Nothing

                        _log.Error(Utility.whoIAm(MethodInfo.GetCurrentMethod) + "[" + _channel.IdCanale.ToString + "] " + ex.Message + vbCrLf + ex.StackTrace)
                    End Try
                End If
            End If
            ' The CANCEL item is the signal that tells the answer queue's consumer the session
            ' ended; it is enqueued for every channel type, even after a teardown error.
            If _answerQueue IsNot Nothing Then
                _answerQueueItem = New QueueItem(QueueItem.ITEM_TYPE.CANCEL)
                If _isPendingCancelByManualOrCommError Then
                    If _answerQueueItem IsNot Nothing Then
                        _answerQueueItem.CommunicationStatus = COMMUNICATION_STATUS.COMM_ERROR

                    End If
                End If
                _answerQueue.enqueue(_answerQueueItem)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The event is raised before the flags are reset, so handlers see _isConnected as it
            ' was during the close; the reason is whatever _connectionClosedReason holds at that
            ' moment.
            RaiseEvent ConnectionClosed(Me, New ConnectionClosedEventArgs(_connectionClosedReason))

            _isConnected = False
            _requestConnection = False
            _messages = Nothing

            Application.InteractionLayer.SerialPort = Nothing
            Application.InteractionLayer.Socket = Nothing
            If Application.InteractionLayer.Device IsNot Nothing Then
                ' The last-read result is forced to OK, and IsChannelOpen takes _isConnected,
                ' which is already False here.
                Application.InteractionLayer.Device.EsitoUltimaLettura = COMMUNICATION_STATUS.OK
                Application.InteractionLayer.Device.IsChannelOpen = _isConnected
            End If
            Application.InteractionLayer.HIDDevice = Nothing

        End Try
    End Sub

#End Region

End Class
