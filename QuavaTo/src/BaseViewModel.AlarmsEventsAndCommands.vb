' Handles the results that come back from the device request queue: each manage… routine takes a
' finished QueueItem (or a cancel, disconnect or adapter notice) and turns it into view-model
' state such as alarms, events, the info page, the busy flag and the status message. Several
' handlers enqueue a follow-up request on _requestQueue, so EVENT_CHECK, EVENT_READ and
' EVENT_CHECK again form a repeating polling cycle that stops only when a handler fails before it
' re-enqueues. IsBusy is the shared flag these handlers raise and clear to reflect pending
' communication. On disconnect, the session state is handed to Application.InteractionLayer before
' the local copies are cleared. Exceptions are logged with the method name and stack trace and
' never rethrown, so a failing handler only leaves its own state unchanged or nulled.
Imports System.Timers
Imports ModbusProtocol
Imports Common
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports log4net
Imports System.Web.Script.Serialization
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports Ionic.Zip
Imports Xceed.Wpf.Toolkit
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Threading
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Threading
Imports System.Reflection

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Class Member 1"

#End Region

#Region "Public methods"
    ''' <summary>
    ''' Tears down the session: the current user, channel, device and data are handed to
    ''' Application.InteractionLayer first, and the local copies and bound collections are cleared
    ''' afterwards, so the order matters. closeReason decides how much authentication state
    ''' survives.
    ''' </summary>
    Private Sub manageDisconnect(Optional closeReason As ChannelClass.CONNECTION_CLOSED_REASON = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR)
        Try
            ' A modem channel waits five seconds before anything else runs, which blocks the
            ' calling thread for that time.
            If _channel IsNot Nothing AndAlso _channel.Type = Channel.CHANNEL_TYPE.MODEM Then
                '** mandatory solo su CX0x bloccato.
                System.Threading.Thread.Sleep(5000)
            End If
            ' These assignments read the backing fields before the properties below are set to
            ' Nothing; moving them after the clearing would hand over empty values.
            Application.InteractionLayer.User = _user
            Application.InteractionLayer.Channel = _channel
            Application.InteractionLayer.Device = _device
            Application.InteractionLayer.DeviceLanguages = _deviceLanguages
            Application.InteractionLayer.FilesSelectorList = _fileSelectorList
            If Application.InteractionLayer.Device IsNot Nothing Then
                Application.InteractionLayer.LastIdDeviceConnected = Application.InteractionLayer.Device.IdDispositivo
            End If
            Application.InteractionLayer.ClosedReason = closeReason
            If _device IsNot Nothing Then
                ' Persists the disconnected device's id as setting 1 with an empty value; this
                ' only runs when a device exists.
                Application.InteractionLayer.saveSetting(1, _device.IdDispositivo, String.Empty)
            End If
            Application.InteractionLayer.DataLog = _dataLog
            Application.InteractionLayer.MeasuresOffline = _measuresOffline
            Application.InteractionLayer.ChannelClass = _channelClass
            ' A disconnect caused only by a connection check keeps the previous password level,
            ' and every other reason drops it back to SENSOR.
            If closeReason <> ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.SENSOR
            End If
            ' Dropping the socket and serial port references here does not close them.
            _socket = Nothing
            _serialPort = Nothing
            If Device IsNot Nothing Then
                ' Clearing the event counter makes the next EVENT_CHECK treat the device counter
                ' as unknown, so events are downloaded again after reconnecting.
                Device.ContatoriEventi = Nothing
                ' After a reboot, a switch to or from the commands window, or a connection check,
                ' the device passwords and authentication flags are kept, so the user does not
                ' have to log in again; every other reason wipes them.
                If closeReason <> ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_REBOOT AndAlso closeReason <> ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_SWITCH_FROM_TO_COMMANDS_WINDOW AndAlso closeReason <> ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION Then
                    Device.PswEnValue = -1
                    Device.PswUserValue = String.Empty
                    Device.PswAdvValue = String.Empty
                    ' An authenticated user gets the level text from resource 1076 and an
                    ' unauthenticated one gets an empty string, before User is reassigned from
                    ' _user.
                    If User.IsAuthenticated Then
                        User.AuthenticationLevel = Application.InteractionLayer.getResource("1076")
                    Else
                        User.AuthenticationLevel = String.Empty
                    End If
                    User = _user
                    Device.IsPswUserAuthenticated = False
                    Device.isPswAdvAuthenticated = False
                End If
            End If
            ' Clearing these bound properties empties the views that show alarms, commands,
            ' events, parameters and menus for the closed connection.
            Alarms = Nothing
            Commands = Nothing
            CommandSelected = Nothing
            Events = Nothing
            Parameters = Nothing
            MenusParameters = Nothing
            MenusMeasures = Nothing
            MenuMeasuresSelected = Nothing
            MeasuresOffline = Nothing
            IsMenuParametersSelected = False
            HtmlString = String.Empty
            JavascriptFunctions = String.Empty
            DataLog = Nothing
            ' Resetting the last read result to NONE leaves the connect label built next without a
            ' stale error or success state.
            If Device IsNot Nothing Then
                Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.NONE
            End If

            ' The label is recomputed first, and then Device and ConnectLabel are announced so the
            ' bindings pick up the new values.
            setConnectLabel()
            RaisePropertyChanged("Device")
            RaisePropertyChanged("ConnectLabel")

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Clears the busy flag and warns about several USB adapters only the first time, because
    ''' _moreAdapterConnectedToPc stays True once set and nothing in this method resets it.
    ''' </summary>
    Private Sub manageUsbMultiAdapterFound()
        IsBusy = False
        If _moreAdapterConnectedToPc = False Then
            _moreAdapterConnectedToPc = True
            Dim messageBoxStyle = New Style
            messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 14.0))
            messageBoxStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 400.0))
            Xceed.Wpf.Toolkit.MessageBox.Show(Application.Current.MainWindow, "Più di un adattatore USB connesso. Connettere un solo adattatore e tentare nuovamente la connessione", "Attenzione", MessageBoxButton.OK, MessageBoxImage.Exclamation, messageBoxStyle)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the alarm list from the register-read answers. Only messages whose value is 1
    ''' become Alarm entries, using the message description as the text. A null item or an empty
    ''' message list leaves Alarms unchanged.
    ''' </summary>
    Private Sub manageAlarmsRead(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing Then
                If queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                    Dim alarmList As New ObservableCollection(Of Alarm)
                    For Each item As ModbusProtocol.Message In queueItem.Messages
                        ' Answers of any other Modbus function, or messages without an answer, are
                        ' skipped.
                        If item.AnswerP IsNot Nothing AndAlso (item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS Or item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS) Then
                            If item.Value = 1 Then
                                alarmList.Add(New Alarm(item.Description))
                            End If
                        End If
                    Next
                    ' The property is assigned rather than the field, so the new collection
                    ' replaces the old one in a single step.
                    Me.Alarms = alarmList
                End If
            End If
        Catch ex As Exception
            ' On failure the backing field is nulled directly instead of going through the Alarms
            ' property.
            _alarms = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Called when a queued request is cancelled. Only a timeout is recorded as the device's last
    ''' read result, and any other status leaves it as it was; in every case the busy flag is
    ''' cleared.
    ''' </summary>
    Private Sub manageCancel(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            If _device IsNot Nothing AndAlso queueItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.COMPLETED_WITH_TIMEOUT_ERROR Then
                _device.EsitoUltimaLettura = queueItem.CommunicationStatus
            End If
            IsBusy = False
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Handles the answer to a command write: it may reconnect after a reboot, reports success or
    ''' failure in the status message, and asks for a page refresh when the command came from the
    ''' monitoring page.
    ''' </summary>
    Private Sub manageCommand(ByVal queueItem As QueueItem)
        Try

            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            ' A reboot request whose channel is already closed reconnects with the default setting
            ' and reloads the command list for the device in the user's culture.
            If queueItem.Command.RebootRequest Then
                If _device IsNot Nothing AndAlso Not _device.IsChannelOpen Then
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                    Commands = Model.selectComando(_device.IdDispositivo, Me.User.Culture)
                End If
            End If
            ' Success is judged only from the first message, by comparing its request with its
            ' answer; Messages must hold at least one element, or the catch logs the error.
            If queueItem.Messages(0).isRequestAndAnswerEqual Then
                Message = String.Format("[{0}] {1}", DateTime.Now.ToString(), Application.InteractionLayer.getResource("951"))
                MessageStyle = Application.Current.Resources("TextblockStyleSuccess")
            Else
                Message = String.Format("[{0}] {1}", DateTime.Now.ToString(), Application.InteractionLayer.getResource("952"))
                MessageStyle = Application.Current.Resources("TextblockStyleError")
            End If
            ' Enqueues a PAGE_LOAD_MENU for the selected measures menu and page so the monitoring
            ' view is read again after the command; this needs _menuMeasuresSelected to be set.
            If queueItem.IsCommandFromMonitoring Then
                queueItem = New QueueItem(QueueItem.ITEM_TYPE.PAGE_LOAD_MENU)
                queueItem.IdMenuMeasure = _menuMeasuresSelected.IdMenuMeasure
                queueItem.IdPageIndicators = _menuMeasuresSelected.IdMenuPagina
                _requestQueue.enqueue(queueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Reads two one-byte values from the first answer, the number of events and the event counter.
    ''' A changed counter triggers an EVENT_READ for the missing events, and an unchanged counter
    ''' re-enqueues EVENT_CHECK, which keeps polling. _device is expected to be non-null here.
    ''' </summary>
    Private Sub manageEventCheck(ByVal queueItem As QueueItem)
        Try
            ' Declared without a type, so this variable holds an Object.
            Dim numEventiDaScaricare
            Dim newContatoriEventi As Integer
            Dim numEventi As Integer
            '---------------
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing Then
                If queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                    If queueItem.Messages(0).AnswerP IsNot Nothing Then
                        Dim tmp = queueItem.Messages(0)
                        ' The position of the two values depends on the frame format of the
                        ' answer; a protocol that matches no case leaves both values at 0.
                        Select Case queueItem.Messages(0).AnswerP.ModbusProtocol
                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII_OLD_FORMAT
                                ' ASCII frames carry each byte as two hex characters, so the
                                ' characters at positions 7 and 8, for example '1' and 'A', make
                                ' "1A", which parses to 26.
                                numEventi = Convert.ToInt32(Chr(tmp.AnswerP.Buffer(7)) & Chr(tmp.AnswerP.Buffer(8)), 16)
                                newContatoriEventi = Convert.ToInt32(Chr(tmp.AnswerP.Buffer(9)) & Chr(tmp.AnswerP.Buffer(10)), 16)
                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU_OLD_FORMAT
                                ' In RTU the buffer holds the data bytes alone, so the register's
                                ' two bytes are bytes 0 and 1.
                                numEventi = tmp.AnswerP.Buffer(0)
                                newContatoriEventi = tmp.AnswerP.Buffer(1)
                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP
                                ' In TCP answers the two values are taken directly from bytes 9
                                ' and 10 of the buffer.
                                numEventi = tmp.AnswerP.Buffer(9)
                                newContatoriEventi = CInt(tmp.AnswerP.Buffer(10))
                        End Select
                        ' Only a new or unknown counter causes a download. When the counter grew,
                        ' only the difference is fetched, for example old 10 and new 13 give 3
                        ' events; when it went down, as after a wrap or a reset, all numEventi
                        ' events are fetched.
                        If _device.ContatoriEventi Is Nothing OrElse _device.ContatoriEventi <> newContatoriEventi Then
                            'Faccio solo la differenza
                            If newContatoriEventi >= _device.ContatoriEventi Then
                                ' Integer subtraction of the stored counter from the new one; the
                                ' result is stored in the untyped variable.
                                numEventiDaScaricare = newContatoriEventi - _device.ContatoriEventi
                            Else
                                ' The full event count is used when the new counter is below the
                                ' stored one.
                                numEventiDaScaricare = numEventi
                            End If
                            _device.ContatoriEventi = newContatoriEventi
                            IsBusy = True
                            Dim newQueueItem As New QueueItem(QueueItem.ITEM_TYPE.EVENT_READ)
                            newQueueItem.NumEventsToDownload = numEventiDaScaricare
                            newQueueItem.NumEvents = numEventi
                            _requestQueue.enqueue(newQueueItem)
                        Else
                            '++ Ri-Mando il comando se uguale.
                            Dim newQueueItem As New QueueItem(QueueItem.ITEM_TYPE.EVENT_CHECK)
                            ' With the counter unchanged, a fresh EVENT_CHECK is enqueued, which
                            ' makes the check repeat.
                            _requestQueue.enqueue(newQueueItem)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Builds the event list from an EVENT_READ answer. Each event spans several messages: the
    ''' message whose Tag equals NumMeasures opens a new EventDevice, messages with other tags add
    ''' to its extended text, and the message tagged 1 supplies the main text and closes it. Ids
    ''' count down from NumEvents, and previously read events fill the rest of the list.
    ''' </summary>
    Private Sub manageEventRead(ByVal queueItem As QueueItem)
        Dim eventList As ObservableCollection(Of EventDevice)
        Dim indexEvent As Long
        Dim extendedEvent As EventDevice
        Dim lastIdEventFromDevice As Long
        Dim nullChar As Char = ChrW(0)
        Dim firstCharToRemove As String = nullChar.ToString
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing Then
                If queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                    eventList = New ObservableCollection(Of EventDevice)
                    ' The newest event gets id NumEvents, and every completed event lowers the
                    ' counter by one.
                    indexEvent = queueItem.NumEvents
                    extendedEvent = Nothing
                    For Each item As ModbusProtocol.Message In queueItem.Messages
                        If item.AnswerP IsNot Nothing AndAlso (item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS Or item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS) Then
                            ' A group must begin with the NumMeasures tag, because a tag-1 message
                            ' that arrives with no open event fails on the null extendedEvent and
                            ' ends in the catch block.
                            If CInt(item.Tag) = queueItem.NumMeasures Then
                                extendedEvent = New EventDevice
                            End If
                            If CInt(item.Tag) = 1 Then
                                ' The tag-1 text completes the event, and only then is the event
                                ' added, so the list stays in descending id order.
                                extendedEvent.AddMainElement(indexEvent, GetEncodedString(item.AnswerP.StrData, Constants.ENCODING_DIRECTION.READ_FROM_DEVICE))
                                eventList.Add(extendedEvent)
                                indexEvent -= 1
                            Else
                                '10102019: rimossi ritorni carrello ad inizio stringa.
                                extendedEvent.ExtendedEvent += Regex.Replace(GetEncodedString(item.AnswerP.StrData, Constants.ENCODING_DIRECTION.READ_FROM_DEVICE), "\s+", "").Replace(firstCharToRemove, "").Replace(";", " ")
                            End If
                        End If
                    Next

                    ' Example: NumEvents 20 with 3 events downloaded leaves indexEvent at 17, so
                    ' old entries 0 to 16 are copied below and renumbered 17 down to 1, making 20
                    ' in total.
                    lastIdEventFromDevice = indexEvent - 1
                    If _events IsNot Nothing AndAlso _events.Count > 0 Then
                        '++ Per loggare gli ultimi N eventi gia' letti.
                        For i As Long = 0 To lastIdEventFromDevice
                            ' This needs _events to hold at least indexEvent entries; a shorter
                            ' list throws, and the catch then nulls _events.
                            extendedEvent = _events(i)
                            extendedEvent.Id = indexEvent
                            eventList.Add(extendedEvent)
                            indexEvent -= 1
                        Next
                    End If

                    ' The new list replaces Events only after the old _events entries have been
                    ' copied into it.
                    Events = eventList
                End If
            End If
            ' Re-enqueuing EVENT_CHECK continues the polling cycle; an exception earlier in the
            ' Try skips this line, and polling stops.
            queueItem = New QueueItem(QueueItem.ITEM_TYPE.EVENT_CHECK)
            _requestQueue.enqueue(queueItem)
        Catch ex As Exception
            _events = Nothing
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The busy flag set by manageEventCheck is cleared here whether the read succeeded or
            ' failed.
            IsBusy = False
        End Try
    End Sub
    ''' <summary>
    ''' After the events are cleared, an EVENT_CHECK is enqueued so the counter is read again and
    ''' the list is brought back in line with the device.
    ''' </summary>
    Private Sub manageEventsClear()
        Dim queueItem As QueueItem = Nothing
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            queueItem = New QueueItem(QueueItem.ITEM_TYPE.EVENT_CHECK)
            _requestQueue.enqueue(queueItem)
        Catch ex As Exception
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors the queue's communication status on the device. Timeout, NONE and success count as
    ''' finished states and clear the busy flag unless StopChangeBusyStatus asks to keep it; every
    ''' other status counts as in progress and sets it.
    ''' </summary>
    Private Sub manageCommunicationStatusChange(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            Device.EsitoUltimaLettura = queueItem.CommunicationStatus
            If Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.COMPLETED_WITH_TIMEOUT_ERROR Or Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.NONE Or Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.COMPLETED_SUCCESSFULLY Then
                If Not queueItem.StopChangeBusyStatus Then
                    IsBusy = False
                End If
            Else
                IsBusy = True
            End If
            ' The label is recomputed before Device is announced so the binding sees the new
            ' status.
            setConnectLabel()
            RaisePropertyChanged("Device")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Reads the actual model id from the keep-alive answer; when one is found it is saved through
    ''' Model and copied to the device, and otherwise nothing changes.
    ''' </summary>
    Private Sub manageKeepAlive(ByVal queueItem As QueueItem)
        Dim idModelloReale As Long? = Nothing

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            'Ok con BS con altre classi e' opzionale
            idModelloReale = getIdModello(queueItem.Messages)
            If idModelloReale IsNot Nothing AndAlso idModelloReale.HasValue Then
                Model.saveDispositivoUpdateIdModelloReale(_device.IdDispositivo, idModelloReale)
                _device.IdModelloReale = idModelloReale
            End If
        Catch ex As Exception
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Works like manageKeepAlive, but it also reports whether the connected device is the expected
    ''' model. It returns False on an identification error or on any exception, and True when no
    ''' check ran.
    ''' </summary>
    Private Function manageKeepAliveToCheckModel(ByVal queueItem As QueueItem) As Boolean
        Dim idModelloReale As Long? = Nothing
        Dim result As Boolean = True
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            'Ok con BS con altre classi e' opzionale
            idModelloReale = getIdModello(queueItem.Messages)
            If idModelloReale IsNot Nothing AndAlso idModelloReale.HasValue Then
                Model.saveDispositivoUpdateIdModelloReale(_device.IdDispositivo, idModelloReale)
                _device.IdModelloReale = idModelloReale
            End If
            ' Both operands are evaluated because And does not short-circuit; the result is True
            ' only for a correct model with no identification error.
            result = _device.IsModelCorrect And Not _errorOnIdentificationDevice
        Catch ex As Exception
            result = False
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Joins the data bytes of every register-read answer into one buffer and, when the total is
    ''' exactly 320 bytes, decodes it into an eight-row InfoPage, saves it to Infopage.ipg in the
    ''' project folder and publishes it; any other length leaves InfoPage unchanged.
    ''' </summary>
    Private Sub manageInfoTextRead(ByVal queueItem As QueueItem)
        Dim buffer As Byte() = Nothing
        Dim idx As Integer = 0
        Dim i As Integer
        Dim newInfoPage As InfoPage
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing Then
                If queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                    For Each item As ModbusProtocol.Message In queueItem.Messages
                        If Not item.AnswerP Is Nothing AndAlso (item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS Or item.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS) Then
                            ' The buffer grows with each answer, and idx marks the offset where
                            ' the next answer's bytes are copied, so the answers are joined in
                            ' message order.
                            If buffer Is Nothing Then
                                ReDim buffer(item.AnswerP.Buffer.Length - 1)
                            Else
                                ReDim Preserve buffer(buffer.Length + item.AnswerP.Buffer.Length - 1)
                            End If
                            Array.ConstrainedCopy(item.AnswerP.Buffer, 0, buffer, idx, item.AnswerP.Buffer.Length)
                            idx = buffer.Length
                        End If
                    Next
                End If
                '160 regs*2 bytes per. = 320.
                If buffer IsNot Nothing AndAlso buffer.Length = 320 Then
                    ' The loop reads only odd indexes 1 to 319, that is the second byte of each
                    ' two-byte register, so each register yields one character.
                    newInfoPage = New InfoPage
                    ' Each row covers 40 bytes, which is 20 characters; for example index 41 is
                    ' the first character of Row2, and index 319 is the last character of Row8.
                    With newInfoPage
                        'Per evitare bug del bridge GW-1000, aumento di 1 il giro in modo da essere allineato con lo standard, e per non andare in eccezione di non riuscire ad accedere all'ennesima posizione
                        For i = 1 To 319 Step 2
                            If i < 40 Then
                                .Row1 += Chr(buffer(i))
                            ElseIf i < 80 Then
                                .Row2 += Chr(buffer(i))
                            ElseIf i < 120 Then
                                .Row3 += Chr(buffer(i))
                            ElseIf i < 160 Then
                                .Row4 += Chr(buffer(i))
                            ElseIf i < 200 Then
                                .Row5 += Chr(buffer(i))
                            ElseIf i < 240 Then
                                .Row6 += Chr(buffer(i))
                            ElseIf i < 280 Then
                                .Row7 += Chr(buffer(i))
                            Else
                                .Row8 += Chr(buffer(i))
                            End If
                        Next
                    End With
                    ' The page is saved to disk before it is assigned, so a failed save leaves
                    ' InfoPage unchanged and the catch logs the error.
                    newInfoPage.save(Path.Combine(_projectFolder, "Infopage.ipg"))
                    Me.InfoPage = newInfoPage
                End If
            End If
        Catch ex As Exception
            'LOG
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub
    ''' <summary>
    ''' Called when an info text write completes; it only logs the call and clears the busy flag.
    ''' </summary>
    Private Sub manageInfoTextWrite()
        Try

            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False

        End Try
    End Sub
#End Region

End Class
