' Part of the channel's send cycle. loadMessages takes the next request from the request queue and
' has a loader for its type fill _messages; when the queue is empty and nothing is loaded, it
' builds a keep-alive instead. sendMessages then walks that list: it opens the connection as
' needed, sends each message through sendMessage, waits for the answer with receiveMessage and
' retries up to the given number of attempts. sendMessage frames the request in the channel's
' Modbus mode and writes it to the serial port, socket or USB HID device, stamping _lastTxDate.
' Progress and disconnection are reported through _answerQueue, and sendMessages does nothing
' until loadMessages has left a non-empty _messages.
Imports Common
Imports System.Data.SQLite
Imports System.Net.Sockets
Imports HidLibrary
Imports System.Runtime.InteropServices
Imports ModbusProtocol
Imports Common.Utility
Imports System.IO.Ports
Imports System.Threading

Partial Public Class ChannelClass

    ''' <summary>
    ''' Time in milliseconds since 1970 of the last transmission. sendMessage sets it after each
    ''' write, and loadMessages moves it back one day whenever a new request is loaded. sendMessages
    ''' copies it into _lastTxSpecialDate to time the FLASHLOADER retries.
    ''' </summary>
    Dim _lastTxDate? As Long

    ''' <summary>
    ''' Returns True only when a real request was dequeued and handed to its loader. It returns
    ''' False when there is no queue, when the keep-alive fallback is used, or when an exception
    ''' occurs, so the caller can tell a user request from idle traffic.
    ''' </summary>
    Private Function loadMessages() As Boolean
        Dim result As Boolean = False

        Try
            If _requestQueue IsNot Nothing Then
                ' A Nothing result means the queue is empty, which sends control to the keep-alive
                ' branch below.
                _requestQueueItem = _requestQueue.dequeue()
                If _requestQueueItem IsNot Nothing Then
                    result = True

                    ' Each new request starts from an empty list, and any list held back by a
                    ' closing special message in sendMessages is dropped.
                    _tmpMessages = Nothing
                    _messages = New List(Of Message)

                    ' 86400000 ms is 24 hours, so until the first send of this request stamps it,
                    ' the last transmission reads as one day old.
                    _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
                    ' Each loader appends the messages for its request type to _messages. A type
                    ' with no Case here leaves the list empty, so sendMessages sends nothing for
                    ' it.
                    Select Case _requestQueueItem.Type
                        Case QueueItem.ITEM_TYPE.ALARMS_READ
                            loadAlarmsRead(_requestQueueItem)
                        ' A reset of parameters to defaults is built by the same loader as a
                        ' generic command.
                        Case QueueItem.ITEM_TYPE.COMMAND, QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT
                            loadCommand(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.EVENT_CHECK
                            loadEventCheck()
                        Case QueueItem.ITEM_TYPE.EVENT_READ
                            loadEventRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.EVENTS_CLEAR
                            loadEventsClear(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.KEEP_ALIVE
                            loadKeepAlive(False)
                    '####### LOAD INFO TEXT
                        Case QueueItem.ITEM_TYPE.INFO_TEXT_READ
                            loadInfoTextRead()
                        Case QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
                        loadInfoTextWrite(_requestQueueItem)
                    '####### LOAD OFFLINE
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_CONFIGURATION
                            loadLogOfflineReadConfiguration()
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SETTING_READING
                            loadLogOfflineSettingReading(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READING
                            loadLogOfflineReading(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_CLOCK
                            loadLogOfflineSetClock()
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_TYPE
                            loadLogOfflineSetType(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_START_TYPE
                            loadLogOfflineSetStartType(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_WRITE_CONFIGURATION
                            loadLogOfflineWriteConfiguration(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM
                            loadWaveFormReadBaseAddress(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM
                            loadWaveFormReadHeaderDate(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM
                            loadWaveFormRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME
                            loadLogOfflineSetDaylightSavingTime(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_SYNC_WITH_CLOCK
                            loadLogOfflineSetSyncWithClock(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING
                            loadLogOfflineBuiltInMemoryReadMeasures(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.LOGO_READ
                            loadLogoRead()
                        Case QueueItem.ITEM_TYPE.LOGO_WRITE
                            loadLogoWrite(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.MODEL_READ
                            loadModelRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PAGE_LOAD_MENU
                            loadPageMenu(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_READ
                            loadParameterRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_READ_ALL
                            loadParameterReadAll(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_WRITE
                            loadParameterWrite(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL
                            loadParameterWriteAll(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS
                            loadParameterWriteCheckPasswords(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS
                            loadParameterWriteAllCheckPasswords(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS
                            loadReadDevicePassword()
                        Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_FLASHLOADER
                            loadReadDevicePasswordFlashloader()
                        Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_PROJECT
                            loadReadDevicePasswordProject()
                        Case QueueItem.ITEM_TYPE.SENS_READ
                            loadSensRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.SENS_WRITE
                            loadSensWrite(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.READ_PAR_AUTH
                            loadParAuthRead(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.READ_CLOCK_DEVICE
                            loadReadClockDevice(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.SET_CLOCK_DEVICE
                            loadSetClockDevice(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.THERM_PROT_READ
                            loadThermProtRead()
                        Case QueueItem.ITEM_TYPE.THERM_PROT_WRITE
                            loadThermProtWrite(_requestQueueItem)
                        Case QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES
                            loadTrendMeasures(_requestQueueItem)
                    End Select

                    ' Remembered only for dequeued requests; the keep-alive built in the Else
                    ' branch does not replace it.
                    _lastRequestQueueItem = _requestQueueItem

                Else
                    ' A keep-alive is loaded only when the queue is empty, no list is pending, and
                    ' the channel has KeepAlive set to 1. _requestQueueItem is set first so later
                    ' handling sees a KEEP_ALIVE request.
                    If _messages Is Nothing Then
                        If _channel IsNot Nothing Then
                            If _channel.KeepAlive = 1 Then
                                _requestQueueItem = New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                                loadKeepAlive(True)
                            End If
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            ' Loader failures are logged, not raised, and reported to the caller as "no request
            ' loaded".
            result = False

            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Sends every loaded message in order and returns False if any send failed or an unexpected
    ''' exception occurred. A DisconnectedException is raised again so the caller can handle the
    ''' lost link. numAttemps is the number of receive failures allowed per message before moving
    ''' on.
    ''' </summary>
    Private Function sendMessages(numAttemps As Integer) As Boolean

        Dim result As Boolean = True
        Dim attempts As Integer = 0
        Dim retryToCheckModelNeeded As Boolean = False
        Dim _lastSentResult As MESSAGE_SENT_RESULT
        Dim answerQueueItem As QueueItem
        ' Counts failed receives across the whole list, not per message, and is never reset on
        ' success, so ten misses anywhere in one batch stop it.
        Dim numMessagesWithNoReply As Integer = 0

        Try

            If _messages IsNot Nothing Then
                If _messages.Count > 0 Then

                    ' Deve essere sempre fatto in polling, non fuziona su una connessione già effettuata. Si blocca a 0
                    If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                        ' On a CX01 adapter the HID device is reopened in report-reading mode
                        ' before sending when any message has an RTU buffer of 128 bytes or more,
                        ' asks for reading on report, or is a SYNERGY_HELP_SERVICE parameter right
                        ' after a parameter write.
                        If _messages.FirstOrDefault(Function(p) p.RequestP IsNot Nothing AndAlso p.RequestP.BufferRTU.Length >= 128) IsNot Nothing OrElse
                            _messages.FirstOrDefault(Function(m) m.UseUsbReadingOnReportForMessage) IsNot Nothing OrElse
                            (_messages.FirstOrDefault(Function(c) c.ParameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.SYNERGY_HELP_SERVICE) IsNot Nothing AndAlso
                                (_lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE OrElse _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL)) Then

                            ' The connected flag is cleared around the close and open and set
                            ' again only after fast transfer is configured.
                            _hidDevice.IsHIDConnected = False
                            _hidDevice.CloseDevice()

                            _hidDevice.OpenDevice()   ' temporaneo 
                            _log.Info(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] USB Opened in NON overlapped mode")

                            _hidDevice.IsFastTransferEnabled = Constants.CX01FastTransfer
                            _log.Info(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] USB Fast transfer Enabled: " & _hidDevice.IsFastTransferEnabled.ToString)

                            _hidDevice.IsHIDConnected = True
                            _hidDevice.ReadingOnReportActive = True

                            ' Starts asynchronous report reading, with incoming reports delivered
                            ' to OnReport for the rest of the batch.
                            _hidDevice.ReadReport(AddressOf OnReport)

                        End If
                    End If

                    Dim k As Integer = 0
                    ' Zero means no FLASHLOADER retry timing is running; it is started by the
                    ' first unfinished FLASHLOADER answer below.
                    _lastTxSpecialDate = 0

                    For k = 0 To _messages.Count - 1
                        ' The bound is read once, and ten missing replies below replace the list
                        ' with the shorter keep-alive one.
                        If k >= _messages.Count Then Exit For
                        If _messages(k).SpecialType = Message.SPECIAL_TYPE.USERINTERACTION OrElse
                            _messages(k).SpecialType = Message.SPECIAL_TYPE.RESET_USB OrElse
                            _messages(k).SpecialType = Message.SPECIAL_TYPE.CLOSE_CONNECTION_SLAVE OrElse
                            _messages(k).SpecialType = Message.SPECIAL_TYPE.DISCONNECT Then
                            ' The whole list is kept in _tmpMessages and the connection is closed,
                            ' with the reason the loader set (CLOSED_AFTER_DEVICE_REBOOT after a
                            ' reboot). RESET_USB, CLOSE_CONNECTION_SLAVE and DISCONNECT end their
                            ' lists; the closing empties the USB adapter's queue on CX01. The close
                            ' clears _messages, so the list is put back for the answer to carry.
                            _tmpMessages = _messages
                            closeConnection(False)
                            _messages = _tmpMessages
                        Else

                            ' A pending cancel or a failed open skips this message without
                            ' counting an error, and the loop goes on to the next one.
                            If _isPendingCancelByManualOrCommError OrElse Not openConnection(True) Then
                                Continue For
                            End If

                            If Not _isConnected Then
                                Throw New DisconnectedException
                            End If

                            ' Attempts restart for each message; only failed receives increase it.
                            attempts = 0
                            ' The retry flag can keep the loop running after numAttemps is used
                            ' up, but only while IsRetryAttemptsToCheckModelNeeded allows further
                            ' tries of the first REPORT_SLAVE_ID message.
                            While (attempts < numAttemps OrElse retryToCheckModelNeeded)
                                If Not _isConnected Then
                                    Throw New DisconnectedException
                                End If

                                ' A cancel jumps to the end of the method, so no progress item is
                                ' queued and the returned result stays as it was.
                                If _isPendingCancelByManualOrCommError Then
                                    _log.Error(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] * Operation ABORTED *")
                                    _toExit = True
                                    GoTo resumeProcess
                                End If

                                ' The USB input buffer is cleared after every send, so bytes left
                                ' from an earlier exchange are not read as this answer.
                                _lastSentResult = sendMessage(_messages(k))
                                _inputUsbBuffer.Clear()

                                ' A send error ends only this message. sendMessage has already
                                ' closed the connection, and the next message reopens it through
                                ' openConnection.
                                If _lastSentResult = MESSAGE_SENT_RESULT.ERROR Then
                                    result = False
                                    Exit While
                                ElseIf Not _messages(k).WaitAnswer Then
                                    Exit While
                                Else
                                    If _lastSentResult = MESSAGE_SENT_RESULT.SENT Then
                                        If receiveMessage(_messages(k)) Then
                                            If isAnsweredMessageDone(_messages(k)) Then
                                                Exit While
                                            Else
                                                Select Case _messages(k).SpecialType
                                                    Case Message.SPECIAL_TYPE.FLASHLOADER
                                                        ' FLASHLOADER retries are limited in time: once more
                                                        ' than 300 ms have passed since the first retry was
                                                        ' stamped, the whole batch is abandoned.
                                                        If _lastTxSpecialDate > 0 AndAlso (Common.Utility.getMsFrom1970() - _lastTxSpecialDate) > 300 Then
                                                            _lastTxSpecialDate = 0
                                                            _log.Info(String.Format("{0} ************** Messages aborted **************", whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
                                                            GoTo resumeProcess
                                                        Else
                                                            'If SK202 is in Flashloader then the second read of fw rev on message with special type flashlace is not needed
                                                            If _messages(k).AnswerP IsNot Nothing AndAlso _messages(k).AnswerP.Is21F7_02 Then
                                                                '   Skip next messages with type Flashloader
                                                                Exit While
                                                            Else
                                                                ' Stepping k back makes the loop send the previous
                                                                ' message again and then this FLASHLOADER message.
                                                                ' For example, with k = 3 the loop resends message
                                                                ' 2; the For loop then moves back to 3. attempts is
                                                                ' not increased, so only the 300 ms limit ends the
                                                                ' repetition.
                                                                k = k - 1
                                                                If _lastTxSpecialDate = 0 Then
                                                                    _lastTxSpecialDate = _lastTxDate
                                                                End If
                                                            End If
                                                        End If
                                                End Select
                                            End If
                                                ' Any answer received ends the extended retries of
                                                ' the first keep-alive message.
                                                retryToCheckModelNeeded = False
                                        Else
                                            ' Counted before the cancel check, so a cancelled
                                            ' receive still counts toward the limit of ten.
                                            numMessagesWithNoReply = numMessagesWithNoReply + 1
                                            If _isPendingCancelByManualOrCommError Then
                                                _log.Error(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] ** Operation ABORTED **")
                                                _toExit = True
                                                GoTo resumeProcess
                                            Else
                                                attempts = attempts + 1
                                                ' Failures are handled here only on the last allowed
                                                ' attempt, on the first message of the list, or
                                                ' during extended retries. Any other failure just
                                                ' loops and sends again.
                                                If result AndAlso numMessagesWithNoReply < 10 Then
                                                    If attempts = numAttemps OrElse k = 0 OrElse retryToCheckModelNeeded Then
                                                        ' The first message of a keep-alive is a Report
                                                        ' Slave ID that checks the device model. If every
                                                        ' retry of it fails, the device is reported as
                                                        ' DISCONNECTED and the batch ends.
                                                        If k = 0 AndAlso _messages(k).RequestP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.REPORT_SLAVE_ID Then
                                                            _log.Error(String.Format("{0} Failed attempt to send first message of Keep alive to Check Model", whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
                                                            retryToCheckModelNeeded = IsRetryAttemptsToCheckModelNeeded(attempts)
                                                            If retryToCheckModelNeeded Then
                                                                Continue While
                                                            End If
                                                            _log.Error(String.Format("{0} Failed ALL attempts to send first message of Keep alive to Check Model, Stop retrieving messages", whoIAm(System.Reflection.MethodBase.GetCurrentMethod), k))
                                                            ' Zero interval makes the next cycle run at once, so
                                                            ' the model check is repeated soon after the
                                                            ' disconnection.
                                                            _interval = 0
                                                            answerQueueItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                                                            answerQueueItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                                                            _answerQueue.enqueue(answerQueueItem)
                                                            GoTo resumeProcess
                                                        End If
                                                        ' For other messages the failure is logged and
                                                        ' flagged in _errorOnReceivingMessages. Continue
                                                        ' While then ends the loop once attempts reaches
                                                        ' numAttemps, and the For loop moves on to the next
                                                        ' message.
                                                        _log.Error(String.Format("{0} Failed attempt to receive reply from message with index {1}", whoIAm(System.Reflection.MethodBase.GetCurrentMethod), k))
                                                        _errorOnReceivingMessages = True
                                                        Continue While
                                                    End If
                                                End If
                                                ' Reached only while result is still True; after a
                                                ' send error, the limit of ten no-reply messages no
                                                ' longer switches the list.
                                                If result AndAlso numMessagesWithNoReply >= 10 Then
                                                    _log.Error(String.Format("{0} High number [{1}] of messages without reply - STOP sending process", whoIAm(System.Reflection.MethodBase.GetCurrentMethod), numMessagesWithNoReply))

                                                    '   Force loading of alive Keep to Check Model after disconnection
                                                    _interval = 0

                                                    '   Clear the read queue
                                                    _messages.Clear()

                                                    ' With k at 0 the While loop goes on with the first
                                                    ' message of the new keep-alive list, and Next then
                                                    ' moves to its second one. That list is usually
                                                    ' shorter than the For bound, hence the guard at the
                                                    ' top of the loop.
                                                    k = 0
                                                    attempts = 0
                                                    numMessagesWithNoReply = 0

                                                    Call loadKeepAliveToCheckModel()
                                                End If
                                            End If
                                        End If 'answer
                                    ElseIf _lastSentResult = MESSAGE_SENT_RESULT.PAUSE Then
                                        ' A pause message is never retried; its delay already
                                        ' happened inside sendMessage.
                                        Exit While
                                    End If
                                End If
                            End While

                            ' Progress is reported after each message, answered or not.
                            answerQueueItem = New QueueItem(QueueItem.ITEM_TYPE.MESSAGE_RECEIVED)
                            ' The percentage comes from the index, not from completed messages:
                            ' with 4 messages, k = 0, 1, 2, 3 give 0, 25, 50 and 75. k /
                            ' _messages.Count is a floating division, rounded up by Ceiling.
                            Dim taskPercentage As Integer = CInt(Math.Ceiling(k / _messages.Count * 100))
                            answerQueueItem.TaskPercentage = taskPercentage
                            _answerQueue.enqueue(answerQueueItem)

                        End If
                    Next
                End If
            End If
' Target of the abort jumps; it skips the rest of the list and the progress reports and leads
' straight to Return.
resumeProcess:
        Catch ex As DisconnectedException
            ' A lost link is passed on to the caller instead of being turned into a False result.
            Throw ex
        Catch ex As Exception
            ' Other exceptions are logged and end the batch with a False result.
            result = False

            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return result
    End Function

    ''' <summary>
    ''' True when an answered message needs no further send: a plain one and a LOG step of the
    ''' logger reads. A FLASHLOADER step is sent again with the message before it (sendMessages).
    ''' </summary>
    Private Function isAnsweredMessageDone(currentMessage As Message) As Boolean
        Return currentMessage.SpecialType = Message.SPECIAL_TYPE.NONE OrElse currentMessage.SpecialType = Message.SPECIAL_TYPE.LOG
    End Function

    ''' <summary>
    ''' Writes one message on the channel's transport and returns PAUSE, SENT or ERROR. ERROR comes
    ''' only from an exception, after the connection has been closed. SENT is returned whenever no
    ''' exception occurs, so a failed USB write, which is only logged, still counts as sent.
    ''' </summary>
    Private Function sendMessage(currentMessage As Message) As MESSAGE_SENT_RESULT
        Dim result As MESSAGE_SENT_RESULT
        Dim messageString As String = Nothing
        Dim messageBuffer As Byte() = Nothing
        Dim messageCX01 As List(Of Byte()) = Nothing

        Dim proto As ProtocolModbus = Nothing

        Try

            '   Message with pause only
            If currentMessage.Pause IsNot Nothing Then
                ' A message that carries a Pause is only a delay: the thread sleeps and nothing is
                ' written, and _lastTxDate is not updated.
                _log.Info(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] Pause message: " & currentMessage.Pause.ToString)
                Thread.Sleep(currentMessage.Pause)
                Return MESSAGE_SENT_RESULT.PAUSE
            End If

            '   Message to sent
            proto = currentMessage.RequestP

            ' The framing follows the channel's Modbus mode; if RequestP is Nothing, both string
            ' and buffer stay Nothing, and the transport branches below write nothing.
            If _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU Then
                If proto IsNot Nothing Then
                    messageString = proto.MessageRTU
                    messageBuffer = proto.BufferRTU
                End If
            ElseIf _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII Then
                If proto IsNot Nothing Then
                    messageString = proto.MessageASCII
                    messageBuffer = proto.BufferASCII
                End If
            ElseIf _channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP Then
                If proto IsNot Nothing Then
                    ' Every send, retries included, takes a new transaction identifier, so each
                    ' TCP frame has its own identifier even when the request is the same.
                    proto.TransactionIdentifier = getNextTransactionIdentifier()
                    messageString = proto.MessageTCP
                    messageBuffer = proto.BufferTCP
                End If
            End If

            ' The outgoing frame is logged before writing, so a failed write still appears in the
            ' log.
            _log.Info(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] " & Common.Utility.DataStringToString(messageString))

            'Send message
            If _channel.Type = Channel.CHANNEL_TYPE.SERIAL Then

                ' Serial and modem channels send the string form; both port buffers are emptied
                ' first, so leftover bytes do not mix with this exchange.
                If Not (messageString Is Nothing) Then
                    _serialPort.DiscardInBuffer()
                    _serialPort.DiscardOutBuffer()
                    _serialPort.Write(messageString)
                End If

            ElseIf (_channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT) Or
                   (_channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER) Or
                   (_channel.Type = Channel.CHANNEL_TYPE.CX02) Then

                ' Socket channels, including CX02, send the byte form, and an empty buffer is
                ' skipped.
                If (messageBuffer IsNot Nothing) AndAlso (messageBuffer.Count > 0) Then
                    _socket.Send(messageBuffer)
                End If

            ElseIf _channel.Type = Channel.CHANNEL_TYPE.MODEM Then

                If Not (messageString Is Nothing) Then
                    _serialPort.DiscardInBuffer()
                    _serialPort.DiscardOutBuffer()
                    _serialPort.Write(messageString)
                End If

            ElseIf _channel.Type = Channel.CHANNEL_TYPE.CX01 Then

                ' On CX01 the buffer of the chosen Modbus mode is split by build_Send_Message into
                ' USB packets tagged with the next message index, and the packets are written in
                ' order.
                If _hidDevice IsNot Nothing AndAlso _hidDevice.IsOpen Then

                    'Build messages CX01 list
                    messageCX01 = ModbusProtocol.UtilityCX01.build_Send_Message(getNextMessageIndex(), messageBuffer)

                    For Each item As Byte() In messageCX01
                        _log.Info(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] " & ModbusProtocol.UtilityCX01.fromByteToString(item))
                        ' A failed packet write is only logged; the remaining packets are still
                        ' written and the result is unchanged.
                        If Not _hidDevice.Write(item, Constants.SerialPortWriteTimeout) Then
                            _log.Error(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] ERROR WRITING DATA TO USB")
                        End If
                    Next
                End If

            End If

            ' Stamped after the write, so the FLASHLOADER timing in sendMessages counts from the
            ' end of this transmission.
            _lastTxDate = Common.Utility.getMsFrom1970()
            result = MESSAGE_SENT_RESULT.SENT

        Catch ex As Exception

            _log.Error(whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString() & "] " & ex.Message & vbCrLf & ex.StackTrace)

            ' The connection is closed on any send exception; sendMessages reopens it through
            ' openConnection before its next message.
            closeConnection(False)

            result = MESSAGE_SENT_RESULT.ERROR
        End Try

        Return result
    End Function

End Class
