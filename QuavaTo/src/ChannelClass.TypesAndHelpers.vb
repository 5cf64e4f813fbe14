' Helpers for ChannelClass that queue Modbus requests, hand out rolling message and transaction
' counters, wait while reporting progress, and move data from a HID device into a byte buffer. The
' offline-log loader appends write/read request pairs to _messages and sets _interval and
' _numAttempts for the run. OnReport and ReceiveByte share _inputUsbBuffer under _lockThis.
' OnReport keeps itself registered for the next HID report and appends reports whose index byte
' matches _lastMessageIndex, while ReceiveByte removes bytes from the front. getNextMessageIndex
' sets _lastMessageIndex, so each index it issues, including the one SendAckMultiPacket uses,
' decides which reports are accepted next.
Imports System.Threading
Imports System.Reflection
Imports System.IO.Ports
Imports System.Numerics
Imports ModbusProtocol
Imports ModbusProtocol.Constants
Imports Common.Utility
Imports HidLibrary
Imports System.Text
Imports ModbusProtocol.UtilityCX01

Partial Public Class ChannelClass

    Public Enum CONNECTION_CLOSED_REASON As Byte
        CLOSED_BY_USER_OR_ON_ERROR
        CLOSED_AFTER_DEVICE_REBOOT
        CLOSED_AFTER_SWITCH_FROM_TO_COMMANDS_WINDOW
        CLOSED_AFTER_DEVICE_CHECK_CONNECTION
    End Enum

    Public Enum CX01_CONNECTION_SETTING As Byte
        DEFAULT_CONNECTION
        DEFAULT_CONNECTION_WITH_RESET
        CONNECTION_WITH_HIGH_DELAYS
    End Enum

#Region "Inner Class"

    ''' <summary>
    ''' Timer callback target that counts ticks toward 40 per requested second, posting a progress
    ''' item on each tick and signalling the wait handle on the last one.
    ''' </summary>
    Private Class StatusChecker
        Private invokeCount As Decimal
        Private maxCount As Decimal

        Dim answerQueue As ObservableQueue

        Sub New(ByVal count As Integer, ByRef answerQueue As ObservableQueue)
            ' Initialize counter
            Me.invokeCount = 0
            ' At the 25 ms period used by DoingAThreadSleep, 40 ticks span one second, so a count
            ' of 2 gives maxCount 80.
            Me.maxCount = Math.Floor(40 * count)
            Me.answerQueue = answerQueue
        End Sub


        Sub CheckStatus(ByVal stateInfo As Object)
            Dim doneEvent As AutoResetEvent = DirectCast(stateInfo, AutoResetEvent)
            Dim qi As QueueItem
            Dim percInt As Integer
            invokeCount += 1
            qi = New QueueItem(QueueItem.ITEM_TYPE.MESSAGE_RECEIVED)
            qi.ActionType = QueueItem.ACTION_TYPE.DUMMY
            ' The percentage rounds up: with maxCount 80 the first tick reports 2 (1.25 rounded
            ' up) and tick 20 reports 25.
            percInt = Integer.Parse(Convert.ToDouble(Math.Ceiling(invokeCount / maxCount * 100)))
            qi.TaskPercentage = percInt
            Me.answerQueue.enqueue(qi)
            ' The counter is reset before Set so the same instance could count a fresh run; the
            ' set event releases the WaitOne in DoingAThreadSleep.
            If invokeCount = maxCount Then
                invokeCount = 0
                doneEvent.Set()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Carries why a connection was closed; the reason is fixed at construction because the setter
    ''' is private.
    ''' </summary>
    Public Class ConnectionClosedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal ccReason As CONNECTION_CLOSED_REASON)
            _ccReason = ccReason
        End Sub

        Private _ccReason As CONNECTION_CLOSED_REASON
        Public Property CloseReason() As CONNECTION_CLOSED_REASON
            Get
                Return _ccReason
            End Get
            Private Set(ByVal value As CONNECTION_CLOSED_REASON)
                _ccReason = value
            End Set
        End Property
    End Class
#End Region

#Region "Enum"
    Private Enum MESSAGE_SENT_RESULT As Byte
        SENT
        PAUSE
        NOT_SENT
        [ERROR]
    End Enum
    Public Enum EXIT_TYPE As Byte
        NOT_EXIT
        [EXIT]
        EXIT_AND_CLOSE
    End Enum
#End Region

#Region "Variables"
    ''' <summary>
    ''' Index most recently returned by getNextMessageIndex; OnReport accepts only reports whose
    ''' third byte equals it.
    ''' </summary>
    Private _lastMessageIndex As Byte
#End Region

    ''' <summary>
    ''' Builds the request list that reads the offline log from device memory. For each stored
    ''' sample it queues a function 06 request on the measure's base address, built with the loop
    ''' index, followed by a function 03 or 04 read of the data registers.
    ''' </summary>
    Private Sub loadLogOfflineBuiltInMemoryReadMeasures(ByVal queueItem As QueueItem)
        Dim message As ModbusProtocol.Message = Nothing
        Dim prot As ModbusProtocol.ProtocolModbus = Nothing
        Dim mo As MeasureOffline = Nothing
        Dim m As Measure = Nothing
        Dim strAddr As String = String.Empty
        Dim strRegister As String = String.Empty
        Dim bigAddr As BigInteger
        bigAddr = New BigInteger()
        Dim bigReg As BigInteger
        bigReg = New BigInteger()
        Dim channelMeasureNumOfEpochs As Integer = 1
        Dim deviceMemorySlotSamples As Integer
        Dim item_Length As Decimal = 0D
        Dim numOfRegister2Read As Integer = 0
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodInfo.GetCurrentMethod())}")
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING
            ''READ ID EPOCH MEASURE
            mo = queueItem.MeasuresOffline.FirstOrDefault(Function(x) x.IndiceMisura = 1)
            ''READ THE LOG OFFLINE MEASURE
            If mo IsNot Nothing Then

                m = Model.selectMisura(_device.IdDispositivo, mo.IdMisura, _user.Culture)
                ' IndirizzoModbus is comma-separated: a hex base address, then either the sample
                ' count alone or the epoch count followed by the sample count.
                strAddr = m.IndirizzoModbus.Split(",")(0).Trim()
                bigAddr = BigInteger.Parse(strAddr.ToUpper.Replace("0X", ""), Globalization.NumberStyles.HexNumber)
                bigReg = BigInteger.Parse("2", Globalization.NumberStyles.Integer)
                ' Data registers start two past the base address, so 0x1000 gives strRegister
                ' 0x1002.
                strRegister = String.Format("0x{0:X}", BigInteger.Add(bigAddr, bigReg))
                'READ THE NUMBER OF LOG OFFLINE READING PER DEVICE
                If m.IndirizzoModbus.Split(",").Count > 2 Then
                    channelMeasureNumOfEpochs = Integer.Parse(m.IndirizzoModbus.Split(",")(1).Trim())
                    deviceMemorySlotSamples = Integer.Parse(m.IndirizzoModbus.Split(",")(2).Trim())
                Else
                    deviceMemorySlotSamples = Integer.Parse(m.IndirizzoModbus.Split(",")(1).Trim())
                End If
                'READ THE MEASURE LENGTH IN THE MEMORY SLOT AND COMPUTE 
                'THE NUMBER OF REGISTER TO READ TO OBTAIN A SINGLE VALUE
                For Each item As MeasureOffline In queueItem.MeasuresOffline
                    ' Register lengths of all offline measures are summed and rounded up once, so
                    ' one read covers the whole record; for example 1.5 + 2 gives 4 registers.
                    item_Length += Common.Utility.getComplexMeasureRegistersLength(item.Lunghezza, item.Mask)
                Next
                numOfRegister2Read = Convert.ToInt32(Math.Ceiling(item_Length))
            End If
            ' READ x TIMES IN THE DEVICE MEMORY SLOT ONE EPOCH OF THE MEASURE BUT FOR SOME MEASUREMENTS AN EPOCH INCLUDES SEVERAL DATAREAD
            For index As Integer = 0 To channelMeasureNumOfEpochs * deviceMemorySlotSamples - 1
                message = New ModbusProtocol.Message()

                prot = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                With prot
                    ' Convert.ToInt32 with base 16 accepts the 0x prefix kept in strAddr.
                    .create06(_device.Nodo, Convert.ToInt32(strAddr, 16), index, 1)
                End With
                message.RequestP = prot
                message.IdDevice = _device.IdDispositivo
                message.MeasureId = Convert.ToInt64(strAddr, 16)
                _messages.Add(message)
                message = New ModbusProtocol.Message()

                prot = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                With prot
                    ' FunzioneLettura 3 selects Read Holding Registers; any other value falls back
                    ' to function 04, Read Input Registers.
                    If _device.FunzioneLettura = 3 Then
                        .create03(_device.Nodo, Convert.ToInt32(strRegister, 16), numOfRegister2Read)
                    Else
                        .create04(_device.Nodo, Convert.ToInt32(strRegister, 16), numOfRegister2Read)
                    End If

                End With
                message.RequestP = prot
                message.Format = "BUFFER"
                _messages.Add(message)
            Next

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            ' Any parse or lookup failure discards the whole list, including messages already
            ' added, by setting _messages to Nothing.
            _messages = Nothing
            _log.Error($"{Common.Utility.whoIAm(MethodInfo.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the current index and then advances it. After 255 it wraps to 1, so a wrap never
    ''' hands out 0 (254, 255, 1, 2...).
    ''' </summary>
    Private Function getNextMessageIndex() As Byte
        Dim result As Byte
        Try
            result = _messageIndex
            If (_messageIndex = 255) Then
                _messageIndex = 1
            Else
                _messageIndex += 1
            End If
        Catch ex As Exception
            _messageIndex = 1
            result = _messageIndex
        End Try
        ' Recorded here so OnReport can match incoming reports to the latest request or ACK.
        _lastMessageIndex = result
        Return result
    End Function

    Private Function getNextTransactionIdentifier() As Integer
        ' Increments before returning, so the call after 65535 yields 0 and values stay within a
        ' 16-bit Modbus transaction identifier.
        If (_transactionIdentifier = 65535) Then _transactionIdentifier = 0 Else _transactionIdentifier += 1
        Return _transactionIdentifier
    End Function
    Private Function getMemorySlot(modbusAddress As Integer) As Integer
        Dim slot As Long = 0
        Try
            ' Each slot spans 8192 addresses; address 20000 falls in slot 2 (20000 / 8192 = 2.44,
            ' rounded down).
            slot = Math.Floor((modbusAddress / 8192))
        Catch ex As Exception
            slot = 0
        End Try
        Return slot
    End Function

    Private Function DataToString(buffer() As Byte) As String
        Dim strText As New StringBuilder
        Try
            For Each byteValue As Byte In buffer
                ' Each byte becomes two uppercase hex digits plus a space, so {10, 255} gives "0A
                ' FF " with a trailing space. A null buffer makes For Each throw, and the method
                ' then returns Nothing.
                strText.Append(Convert.ToString(byteValue, 16).PadLeft(2, "0").ToUpper)
                strText.Append(" ")
            Next
        Catch ex As Exception
            Return Nothing
        End Try
        Return strText.ToString
    End Function

    ''' <summary>
    ''' Blocks the caller for up to secToSleep seconds while a 25 ms timer posts progress items to
    ''' _answerQueue.
    ''' </summary>
    Private Sub DoingAThreadSleep(ByVal secToSleep As Decimal)
        Dim doneEvent As AutoResetEvent
        Dim sc As StatusChecker
        Dim stateTimer As TimerCallback
        Dim waitTimer As Timer
        Try
            doneEvent = New AutoResetEvent(False)
            ' secToSleep is converted to Integer here, so fractional seconds are rounded for the
            ' tick target, while the timeout below still uses the exact value.
            sc = New StatusChecker(secToSleep, _answerQueue)
            stateTimer = New TimerCallback(AddressOf sc.CheckStatus)

            _log.Info($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} Waiting {secToSleep} seconds for CX01 connection")

            ' The first tick comes after 25 ms and then every 25 ms, each on a thread-pool thread.
            waitTimer = New Timer(stateTimer, doneEvent, 25, 25)
            ' Returns when StatusChecker signals after its last tick or when the timeout expires,
            ' whichever comes first; disposing the timer afterwards stops it scheduling further
            ' ticks.
            doneEvent.WaitOne(secToSleep * 1000, False)
            waitTimer.Dispose()
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)}[{_channel.IdCanale.ToString}] {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Completion callback for HidDevice.ReadReport. It processes one report and then registers
    ''' itself again, so reading continues until the device is null or disconnected.
    ''' </summary>
    Private Sub OnReport(report As HidReport)
        If _hidDevice IsNot Nothing AndAlso _hidDevice.IsConnected Then
            ' Compares with the index last handed out by getNextMessageIndex, which advances
            ' after handing out an index.
            If report.ReadStatus = HidDeviceData.ReadStatus.Success AndAlso report.Data(2) = _lastMessageIndex Then
                SyncLock _lockThis
                    ' The whole report, including the header bytes checked here, is appended, and
                    ' ReceiveByte then consumes it byte by byte.
                    _inputUsbBuffer.AddRange(report.Data)
                    'If the received message has the more bit at 0x01 an ACK needs to be sent to the target
                    If report.Data(1) = &H1 Then SendAckMultiPacket()
                End SyncLock
            End If
            Try
                ' Checked again before re-arming, guarding against _hidDevice being cleared after
                ' the first check.
                If _hidDevice Is Nothing Then Exit Sub
                _hidDevice.ReadReport(AddressOf OnReport)
            Catch ex As Exception
                _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}[{_channel.IdCanale.ToString}] {ex.Message}{vbCrLf}{ex.StackTrace}")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Raises UsbInserted only when a device object exists, and before the attached flag is set.
    ''' </summary>
    Private Sub DeviceAttachedHandler()
        If _hidDevice IsNot Nothing Then
            'Raise event
            RaiseEvent UsbInserted()
            _usbAttached2PC = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the attached flag and sets _neverConnectedToDevice unconditionally before raising
    ''' UsbRemoved.
    ''' </summary>
    Private Sub DeviceRemovedHandler()
        _usbAttached2PC = False
        _neverConnectedToDevice = True
        RaiseEvent UsbRemoved()
    End Sub

    ''' <summary>
    ''' Takes the oldest buffered byte, or returns -1 when none is available.
    ''' </summary>
    Private Function ReceiveByte() As Integer
        Dim result As Integer = -1
        Dim sw As Stopwatch

        Try
            sw = New Stopwatch()
            If _isMultiPacketMessage Then sw.Start()
            ' In single-packet mode the buffer is checked once. In multi-packet mode it is polled
            ' every 7 ms until a byte arrives or 35 ms pass, which is roughly six checks.
            Do
                SyncLock _lockThis
                    If _inputUsbBuffer.Count > 0 Then
                        result = _inputUsbBuffer.Item(0)
                        _inputUsbBuffer.RemoveAt(0)
                    End If
                End SyncLock
                If _isMultiPacketMessage Then Task.Delay(7).Wait()
            Loop While _isMultiPacketMessage AndAlso result < 0 AndAlso sw.ElapsedMilliseconds < 35
            If _isMultiPacketMessage Then
                sw.Stop()
                sw = Nothing
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}[{_channel.IdCanale.ToString}] {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Acknowledges a report whose byte 1 is 0x01 using a fresh message index, so the next accepted
    ''' report must carry that index. When called from OnReport it runs under _lockThis, so the
    ''' buffer lock is held during the write.
    ''' </summary>
    Private Sub SendAckMultiPacket()
        Dim packet() As Byte = Nothing
        Try
            packet = ModbusProtocol.UtilityCX01.build_Ack(getNextMessageIndex)
            _log.Info($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}[{_channel.IdCanale.ToString}] ACK {ModbusProtocol.UtilityCX01.fromByteToString(packet)}")
            _hidDevice.Write(packet, Constants.SerialPortWriteTimeout)
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}[{_channel.IdCanale.ToString}] {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
