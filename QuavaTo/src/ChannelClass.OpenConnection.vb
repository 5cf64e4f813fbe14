' Opens the communication link for the configured channel, choosing the path by channel type: a
' serial port, an outgoing TCP socket (Ethernet client or CX02), a TCP listener that waits for one
' incoming socket, a modem dialled over a serial port with scripted commands, or a CX01 USB HID
' adapter that is reset and configured with timing messages. Each path posts
' COMMUNICATION_STATUS_CHANGE items to _answerQueue, normally CONNECTING then READY or
' DISCONNECTED, so consumers of that queue follow progress. Whatever the outcome, the Finally
' block stores the result in _isConnected, clears _requestConnection and
' _isPendingCancelByManualOrCommError, and publishes the serial port, socket and HID handles to
' Application.InteractionLayer. RequestConnection only raises the flag that each open attempt
' clears again.
Imports System.IO.Ports
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Common
Imports HidLibrary

Partial Public Class ChannelClass


#Region " Attributi & Properties "

#End Region


#Region " Ambiente di comunicazione "


    ''' <summary>
    ''' Apre la connessione seriale o socket
    ''' </summary>
    Public Function openConnection(Optional isOpenRequestInsideSendingProcess As Boolean = False) As Boolean

        Dim serverAddress As IPAddress
        Dim serverEndPoint As IPEndPoint
        Dim isOpened As Boolean = False
        ' Assigning Nothing gives DateTime.MinValue; only the Ethernet server branch sets a real
        ' value, as the start of the accept wait.
        Dim dtStart As DateTime = Nothing
        Dim answerItem As QueueItem = Nothing
        ' Shared buffer: the modem branch uses it to collect replies and the CX01 branch uses it
        ' for each outgoing message.
        Dim bytes As Byte() = Nothing

        Try

            ' Exit Function still runs the Finally block, so _isConnected becomes False and the
            ' interaction layer is refreshed before the default False is returned.
            If _channel Is Nothing Then
                _log.Info(String.Format("{0} Channel is nothing: impossible to open a connection", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))
                Exit Function
            End If

            ' A channel type matched by none of the branches leaves isOpened False and only
            ' produces the failure log.
            If _channel.Type = Channel.CHANNEL_TYPE.SERIAL Then
                Try
                    If _serialPort Is Nothing Then
                        ' Constructor arguments are, in order, port name, baud rate, parity, data
                        ' bits and stop bits, taken from the channel settings.
                        _serialPort = New SerialPort(_channel.Seriale, CInt(_channel.Velocita), CInt(_channel.Parita), CInt(_channel.Formato), CInt(_channel.StopBit))
                        _serialPort.ReadTimeout = Constants.SerialPortReadTimeout
                        _serialPort.WriteTimeout = Constants.SerialPortWriteTimeout
                        ' Code page 1252 is the encoding the port uses for any string read or
                        ' written through it.
                        _serialPort.Encoding = Text.Encoding.GetEncoding(1252)
                    End If

                    ' A port that is already open is not reopened and posts no status items; the
                    ' check at the end of the branch still reports it as opened.
                    If Not _serialPort.IsOpen Then
                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.CONNECTING
                        _answerQueue.enqueue(answerItem)
                        Try
                            _serialPort.Open()
                            _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.READY
                            _answerQueue.enqueue(answerItem)
                            ' Marks any later close of this connection as caused by the user or an
                            ' error; every branch sets this after a successful open.
                            _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR
                        Catch ex As Exception
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                            _answerQueue.enqueue(answerItem)
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                        End Try
                    End If
                Catch ex As Exception
                    ' Reached when creating or configuring the port throws, for example because
                    ' the port name is invalid; failures of Open itself are handled by the inner
                    ' catch.
                    closeConnection(False)
                    _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                End Try


                ' The result comes from the port's real state, not from whether Open was called in
                ' this invocation.
                If _serialPort IsNot Nothing AndAlso _serialPort.IsOpen Then
                    isOpened = True
                End If


            ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then

                Try
                    ' An existing socket is kept without reconnecting, and the check after the Try
                    ' counts it as opened because it is not Nothing.
                    If _socket Is Nothing Then

                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.CONNECTING
                        _answerQueue.enqueue(answerItem)
                        ' The address family of the resulting IPAddress decides the socket's
                        ' address family on the next lines.
                        serverAddress = New IPAddress(Utility.fromIpAddressToBytes(_channel.IndirizzoIp))
                        serverEndPoint = New IPEndPoint(serverAddress, _channel.Porta)
                        _socket = New Socket(serverAddress.AddressFamily, SocketType.Stream, ProtocolType.Tcp)
                        _socket.ReceiveTimeout = Constants.SocketReceiveTimeout
                        _socket.SendTimeout = Constants.SocketSendTimeout
                        ' Connect blocks until the TCP handshake finishes or fails; a failure goes
                        ' to the catch, which closes the connection and posts DISCONNECTED.
                        _socket.Connect(serverEndPoint)
                        _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))
                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.READY
                        _answerQueue.enqueue(answerItem)
                        _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR

                    End If

                Catch ex As Exception
                    closeConnection(False)
                    answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                    answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                    _answerQueue.enqueue(answerItem)
                    _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                End Try

                If _socket IsNot Nothing Then
                    isOpened = True
                End If


            ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Then

                ' A socket accepted earlier is reused; the listener is created only when no socket
                ' exists.
                If _socket Is Nothing Then
                    Try
                        Try
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.CONNECTING
                            _answerQueue.enqueue(answerItem)
                            dtStart = DateTime.Now
                            ' Listens on every local interface on the configured port for one
                            ' incoming connection.
                            _serverSocket = New TcpListener(IPAddress.Any, _channel.Porta)
                            _serverSocket.Start()
                            _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR
                            ' Polls Pending every 500 ms instead of blocking in AcceptSocket, so
                            ' the wait can end after ListenerMaxWaitTime seconds; for example, a
                            ' 10 second limit gives about 20 polls before the loop ends.
                            While True
                                If _serverSocket.Pending() Then

                                    _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))
                                    _socket = _serverSocket.AcceptSocket()
                                    _socket.ReceiveTimeout = Constants.SocketReceiveTimeout
                                    _socket.SendTimeout = Constants.SocketSendTimeout
                                    ' The remote end point of the accepted socket gives the peer
                                    ' address, saved in UltimoIndirizzoIpIn.
                                    serverEndPoint = _socket.RemoteEndPoint
                                    _channel.UltimoIndirizzoIpIn = serverEndPoint.Address.ToString()
                                    answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                                    answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.READY
                                    _answerQueue.enqueue(answerItem)
                                    ' Leaves the inner Try, skipping the DISCONNECTED item below;
                                    ' the outer Finally still stops the listener.
                                    Exit Try
                                End If

                                If DateDiff(DateInterval.Second, dtStart, DateTime.Now) > Constants.ListenerMaxWaitTime Then
                                    Exit While
                                End If

                                Thread.Sleep(500)

                            End While

                            ' Reached only when the wait limit expired without an incoming
                            ' connection.
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                            _answerQueue.enqueue(answerItem)

                        Catch ex As Exception
                            closeConnection(False)
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                        End Try

                    Finally
                        ' The listener is stopped and released on every outcome; a socket already
                        ' accepted stays open because stopping a TcpListener does not close
                        ' accepted sockets.
                        _serverSocket.Stop()
                        _serverSocket = Nothing
                    End Try

                End If

                If _socket IsNot Nothing Then
                    isOpened = True
                End If


            ElseIf _channel.Type = Channel.CHANNEL_TYPE.MODEM Then

                _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))
                Dim iBytesRead As Integer
                Dim iBytes As Integer
                Dim isConnected As Boolean = False


                Try

                    ' Dialling happens only when no port exists; an existing port is taken as a
                    ' live modem link and reported as opened.
                    If _serialPort Is Nothing Then

                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.CONNECTING
                        _answerQueue.enqueue(answerItem)


                        _serialPort = New SerialPort(_channel.Seriale, CInt(_channel.Velocita), CInt(_channel.Parita), CInt(_channel.Formato), CInt(_channel.StopBit))
                        ' Long 60 second timeouts leave the modem time to answer slow commands
                        ' such as dialling.
                        _serialPort.ReadTimeout = 60000
                        _serialPort.WriteTimeout = 60000
                        ' DTR and RTS are raised before opening so the modem sees the terminal as
                        ' ready.
                        _serialPort.DtrEnable = True
                        _serialPort.RtsEnable = True
                        _serialPort.Encoding = Text.Encoding.GetEncoding(1252)
                        _serialPort.Open()

                        ' Commands are built from the channel's modem init string and phone number
                        ' and are sent in list order, each one waiting for its reply.
                        Dim commands As List(Of ModemCommand) = ModemCommand.getModemCommands(_channel.StringaInitModem, _channel.NumeroTelefono)

                        If commands IsNot Nothing AndAlso commands.Count > 0 Then

                            For Each command As ModemCommand In commands

                                _serialPort.Write(command.Command)
                                'gestione risposte dal modem

                                Dim dt As DateTime = Now()
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "][MODEM] " & command.Command)

                                ' Here isConnected means that the modem's reply is complete, not
                                ' that the line is connected.
                                isConnected = False
                                'lettura della porta con il metodo writeread
                                Dim pointer As Integer = 0
                                ' Replies are collected into a fresh 1024-byte buffer for each
                                ' command, with pointer as the fill position; a reply longer than
                                ' that makes Read throw, and the catch reports DISCONNECTED.
                                bytes = Array.CreateInstance(GetType(Byte), 1024)
' Label for the read loop that GoTo re-enters until a full reply has arrived.
READ:                           iBytesRead = _serialPort.BytesToRead

                                If iBytesRead = 0 Then

                                    Thread.Sleep(500)
                                    ' The 60 second limit is measured from when the command was
                                    ' sent, not from the last byte received; exceeding it throws,
                                    ' and the catch closes the port.
                                    If DateDiff(DateInterval.Second, dt, Now()) > 60 Then
                                        Throw New TimeoutException()
                                    End If

                                End If

                                If iBytesRead > 0 Then

                                    ' Bytes are read one at a time into the buffer, continuing
                                    ' after the bytes received so far.
                                    For iBytes = 0 To iBytesRead - 1
                                        _serialPort.Read(bytes, pointer + iBytes, 1)
                                    Next

                                    pointer = pointer + iBytesRead
                                    iBytesRead = 0

                                    ' A reply counts as complete when more than 4 bytes have
                                    ' arrived and the last two are CR LF; for example CR LF O K CR
                                    ' LF gives pointer 6, bytes(4)=13 and bytes(5)=10, so it is
                                    ' complete, while O K CR LF alone is only 4 bytes and reading
                                    ' continues.
                                    If pointer > 4 AndAlso bytes(pointer - 2) = 13 AndAlso bytes(pointer - 1) = 10 Then
                                        isConnected = True
                                    End If

                                End If

                                If isConnected = False Then
                                    GoTo READ
                                Else

                                    ' ReDim with upper bound pointer keeps pointer+1 elements, so
                                    ' a 6-byte reply becomes a 7-element array ending in one zero
                                    ' byte.
                                    ReDim Preserve bytes(pointer)

                                    Dim stmp As String = Utility.getString(bytes)

                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "][MODEM] Received: " & stmp)

                                    ' The expected answer only has to appear somewhere in the
                                    ' reply; a matched command that is not IsConnect moves on to
                                    ' the next command.
                                    If stmp.Contains(command.Answer) Then
                                        ' Only a command flagged IsConnect marks the link as open;
                                        ' if the list ends without one, isOpened stays False and
                                        ' the port stays open.
                                        If command.IsConnect Then
                                            isOpened = True
                                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.READY
                                            _answerQueue.enqueue(answerItem)
                                            _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR
                                            Exit For
                                        Else
                                            'command ok
                                        End If
                                    Else
                                        ' Any unexpected reply aborts the script and closes the
                                        ' port, so the next call starts dialling from scratch.
                                        isOpened = False
                                        _serialPort.Close()
                                        _serialPort = Nothing
                                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                                        _answerQueue.enqueue(answerItem)
                                        Exit For
                                    End If

                                End If

                            Next

                        End If

                    Else
                        isOpened = True
                    End If

                Catch ex As Exception
                    ' Timeouts and port errors end here; the port is closed and the field cleared
                    ' so a later attempt creates and dials a new port.
                    answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                    answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                    _answerQueue.enqueue(answerItem)
                    If _serialPort IsNot Nothing Then
                        _serialPort.Close()
                    End If
                    _serialPort = Nothing
                    isOpened = False
                    _log.Error(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " & ex.Message + vbCrLf + ex.StackTrace)
                End Try


            ElseIf _channel.Type = Channel.CHANNEL_TYPE.CX01 Then

                Try

                    ' The count is stored in a Byte and stays 0 when a device object already
                    ' exists.
                    Dim countUsbAdapterConnected As Byte = 0 'default
                    If _hidDevice Is Nothing Then
                        ' Counts the HID devices matching the CX01 vendor ID and product ID.
                        countUsbAdapterConnected = HidDevices.Enumerate(Constants.CX01VID, {Constants.CX01PID}).Count()
                        If countUsbAdapterConnected > 1 Then
                            'We have found to many usb adapter connected to computer, we need that user select the desired one
                            _log.Warn(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Found " & countUsbAdapterConnected.ToString & " Usb Adapters connected to computer, can choose which adapter select")
                            ' With several adapters attached none is chosen here; the event lets a
                            ' listener pick one, and Exit Try skips straight to the final log with
                            ' isOpened False.
                            RaiseEvent MultiAdapterFound(Me, Nothing)
                            isOpened = False
                            Exit Try
                        Else
                            ' With no adapter attached, FirstOrDefault returns Nothing and the
                            ' AddHandler below throws, which the outer catch turns into a failed
                            ' open.
                            _hidDevice = HidDevices.Enumerate(Constants.CX01VID, {Constants.CX01PID}).FirstOrDefault

                            ' Handlers are attached once, when the device object is created, and
                            ' MonitorDeviceEvents makes the library raise Inserted and Removed.
                            AddHandler _hidDevice.Inserted, AddressOf DeviceAttachedHandler
                            AddHandler _hidDevice.Removed, AddressOf DeviceRemovedHandler

                            _hidDevice.MonitorDeviceEvents = True
                        End If
                    End If

                    ' An already open device skips setup; the result then depends only on
                    ' IsHIDConnected.
                    If Not _hidDevice.IsOpen Then

                        answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.CONNECTING
                        _answerQueue.enqueue(answerItem)

                        Try
                            'open the device
                            If _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.NON_OVERLAPPED Then
                                'SYNERGYAPP-119: Switch to overlapped mode with HID-API older that 1.6.0
                                ' overlapped mode uses the windows Win32 Overlapped IO mode available from windows xp. Running with win32 overlapped mode provides:
                                ' 1) Non-blocking asynchronous response which is processed using the .net thread pool when received 
                                ' 2) the ability to read and write on different threads. 
                                ' However, different writes are still serialized and the device only receives a write command after the previous write is completed.
                                ' 3) no need to run a polling thread to repeatedly send commands to the device to obtain responses.
                                ' Hence, it runs more efficiently without slowing down the .Net GUI but some devices may not be compatible.
                                ' For non-overlapped mode. responses by to the input report is detected by a DeviceRemovalMonitor which calls ReadInput in a polling thread with a specific timeout. 
                                ' Hence, the DeviceRemovalMonitor also detects device removal and monitors if a timeout has occured in a read. .Net will block when trying to read from a device of the same class.
                                ' Therefore its not possible to initiate two asynchronous reads at the same time from devices of the same class
                                ' Consequently, it cannot send messages to the CX01 from the receive thread (.Net delegates of the receiving thread run in a BackgroundWorker thread).
                                ' If this is required, the overlapped mode provides a better alternative.
                                _hidDevice.OpenDevice()
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] USB Opened in NON overlapped mode")
                            Else
                                _hidDevice.OpenDevice(DeviceMode.Overlapped, DeviceMode.Overlapped)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] USB Opened in overlapped mode")
                            End If
                            '' SYNERGYAPP-108: Making Fast transfer mode default
                            _hidDevice.IsFastTransferEnabled = Constants.CX01FastTransfer
                            _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] USB Fast transfer Enabled: " + _hidDevice.IsFastTransferEnabled.ToString)
                            ' This flag, not the open call, is what the end of the branch uses to
                            ' decide the result.
                            _hidDevice.IsHIDConnected = True

                            ' If the last message to the CX01 got no valid answer and a cancel was
                            ' pending during a read request, this open is forced to begin with a
                            ' reset, and the read request is dropped.
                            If Not _cx01ReadDataCorrectly AndAlso _isPendingCancelByManualOrCommError AndAlso _cx01ReadRequest Then
                                _cx01ConnectionSettings = CX01_CONNECTION_SETTING.DEFAULT_CONNECTION_WITH_RESET
                                _cx01ReadRequest = False
                            End If

                            If _cx01ConnectionSettings = CX01_CONNECTION_SETTING.DEFAULT_CONNECTION_WITH_RESET Then

                                If Not _cx01ReadDataCorrectly AndAlso _isPendingCancelByManualOrCommError Then
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Last message sent to CX01 has not been answered, try to do a CX01 reset")
                                End If

                                ' Setting this makes the receive-timeout message below be sent
                                ' again after the reset.
                                _neverConnectedToDevice = True
                                'SYNERGYAPP-236 first communicaton mus be a reset, removed try to maintain the communication
                                bytes = ModbusProtocol.UtilityCX01.build_Reset(getNextMessageIndex)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " + ModbusProtocol.UtilityCX01.fromByteToString(bytes))
                                _hidDevice.Write(bytes, Constants.SerialPortWriteTimeout)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Reset CX01")
                                ' Waits after the reset before further messages; the next log line
                                ' records the wait as 4000 ms.
                                DoingAThreadSleep(4)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Sleep 4000 ms")
                            End If

                            'SYNERGYAPP-218 Discommessi durante la programmazione del device
                            Dim qi As QueueItem = _requestQueue.peek()
                            ' Checks the slave ID whenever the queue is empty or the next request
                            ' is anything other than MODEL_READ, READ_DEVICE_PASSWORDS or
                            ' KEEP_ALIVE; because of AndAlso and OrElse, checkSlaveIdIsOk is
                            ' called only in those cases.
                            If ((qi Is Nothing AndAlso Not checkSlaveIdIsOk()) OrElse (qi IsNot Nothing AndAlso qi.Type <> QueueItem.ITEM_TYPE.MODEL_READ AndAlso qi.Type <> QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS AndAlso qi.Type <> QueueItem.ITEM_TYPE.KEEP_ALIVE AndAlso Not checkSlaveIdIsOk())) Then
                                'SYNERGYAPP-480 E' Possibile scaricare dati da periferiche senza salvarle in archivio
                                'SYNERGYAPP-902 Problemi nella lettura di periferiche 28
                                _messages = Nothing
                                ' Drops the pending messages and the current request before
                                ' closing the device and the connection, then Exit Try skips the
                                ' timing setup and the READY item.
                                _requestQueueItem = Nothing
                                _hidDevice.CloseDevice()
                                closeConnection(False)
                                answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                                answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                                _answerQueue.enqueue(answerItem)
                                Exit Try
                            End If

                            ' The comparison relies on the numeric order of the
                            ' CX01_CONNECTION_SETTING values; settings at or below
                            ' DEFAULT_CONNECTION use the standard timing.
                            If _cx01ConnectionSettings <= CX01_CONNECTION_SETTING.DEFAULT_CONNECTION Then


                                ' The receive timeout is sent only once after a reset, then the
                                ' flag is cleared so later opens skip it.
                                If _neverConnectedToDevice Then
                                    'SYNERGYAPP-236 first communicaton mus be a reset, removed try to maintain the communication
                                    bytes = ModbusProtocol.UtilityCX01.build_ReceiveTimeout(getNextMessageIndex, Constants.CX01ReceiveTimeout)
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " + ModbusProtocol.UtilityCX01.fromByteToString(bytes))
                                    _hidDevice.Write(bytes, Constants.SerialPortWriteTimeout)
                                    _neverConnectedToDevice = False
                                End If


                                ' The intercharacter interval is sent only when configured above
                                ' 1, after a one second pause that keeps it apart from the
                                ' previous message.
                                If Constants.CX01IntercharInterval > 1 Then
                                    Thread.Sleep(1000)
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Sleep 1000 ms")
                                    'SYNERGYAPP-236 first communicaton mus be a reset, removed try to maintain the communication
                                    bytes = ModbusProtocol.UtilityCX01.build_IntercharInterval(getNextMessageIndex, Constants.CX01IntercharInterval)
                                    _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " + ModbusProtocol.UtilityCX01.fromByteToString(bytes))
                                    _hidDevice.Write(bytes, Constants.SerialPortWriteTimeout)
                                End If

                                ' Final pause so the adapter can apply the settings before normal
                                ' traffic starts.
                                DoingAThreadSleep(1.5D)
                            ElseIf _cx01ConnectionSettings = CX01_CONNECTION_SETTING.CONNECTION_WITH_HIGH_DELAYS Then

                                ' High-delay mode always sends both the long receive timeout and
                                ' the long intercharacter interval, with a one second gap between
                                ' them.
                                bytes = ModbusProtocol.UtilityCX01.build_ReceiveTimeout(getNextMessageIndex, Constants.CX01HighReceiveTimeout)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " + ModbusProtocol.UtilityCX01.fromByteToString(bytes))
                                _hidDevice.Write(bytes, Constants.SerialPortWriteTimeout)
                                Thread.Sleep(1000)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] Sleep 1000 ms")
                                bytes = ModbusProtocol.UtilityCX01.build_IntercharInterval(getNextMessageIndex, Constants.CX01HighIntercharInterval)
                                _log.Info(Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()) + "[" & _channel.IdCanale.ToString & "] " + ModbusProtocol.UtilityCX01.fromByteToString(bytes))
                                _hidDevice.Write(bytes, Constants.SerialPortWriteTimeout)
                                DoingAThreadSleep(1.5D)
                            End If


                            _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))

                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.READY
                            ' The READY item carries the caller's flag, set when the open was
                            ' requested from inside the sending process.
                            answerItem.StopChangeBusyStatus = isOpenRequestInsideSendingProcess
                            _answerQueue.enqueue(answerItem)
                            _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR

                            ' Setting DEFAULT_CONNECTION again means a reset or high-delay setup
                            ' runs only on the open that requested it.
                            _cx01ConnectionSettings = CX01_CONNECTION_SETTING.DEFAULT_CONNECTION
                        Catch ex As Exception
                            ' Failure during setup marks the device disconnected and closes it,
                            ' then posts an UNDEFINED read status followed by DISCONNECTED, in
                            ' that order.
                            If _hidDevice IsNot Nothing Then
                                _hidDevice.IsHIDConnected = False
                                _hidDevice.CloseDevice()
                            End If
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.READ_STATUS)
                            answerItem.ReadStatus = Common.Constants.STATUS.UNDEFINED
                            _answerQueue.enqueue(answerItem)
                            answerItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                            answerItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                            _answerQueue.enqueue(answerItem)
                            isOpened = False
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                        End Try

                    End If

                    ' The returned value is taken from IsHIDConnected, which the failure paths
                    ' above leave False.
                    If _hidDevice IsNot Nothing AndAlso _hidDevice.IsHIDConnected Then
                        isOpened = True
                    End If
                Catch ex As Exception
                    ' Catches errors outside the setup Try, such as device enumeration or a
                    ' missing device object.
                    isOpened = False
                    _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                End Try

                _log.Info(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))

            End If

            ' One failure log covers every channel type.
            If Not isOpened Then
                _log.Info(String.Format("{0} {1}: failed", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), _channel.ToString))
            End If


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))

        Finally

            ' Runs on every exit, including the early Exit Function: _isConnected mirrors the
            ' result, and the pending connection request and cancel flag are cleared.
            _isConnected = isOpened
            _requestConnection = False
            _isPendingCancelByManualOrCommError = False

            ' Handles are published even when they are Nothing, so the interaction layer always
            ' reflects the current state.
            Application.InteractionLayer.SerialPort = _serialPort
            Application.InteractionLayer.Socket = _socket
            Application.InteractionLayer.HIDDevice = _hidDevice
            ' The last-read outcome is set to READY whether or not the open succeeded.
            Application.InteractionLayer.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.READY
            Application.InteractionLayer.Device.IsChannelOpen = _isConnected

        End Try

        Return isOpened

    End Function


    ''' <summary>
    ''' Request connection of the channel
    ''' </summary>
    Public Sub RequestConnection()
        ' openConnection's Finally sets this back to False after each attempt, so a request stays
        ' raised until the next open attempt finishes.
        _requestConnection = True
    End Sub


#End Region

End Class
