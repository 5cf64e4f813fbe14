' Holds the state of one device communication channel and runs its polling loop on whichever
' thread calls run. Each cycle opens the connection if one was requested, lets loadMessages pick
' up work, and sends the pending messages with a fixed number of attempts once the interval has
' passed since the last transmission. Results go back through the answer queue: a READING status
' before sending, then either an IDLE status and a typed answer item, or a disconnection notice
' that also closes the connection. The _interval field both gates sending and sets the cycle pace,
' and a zero interval makes each batch one-shot.
Imports System.Threading
Imports HidLibrary
Imports log4net
Imports ModbusProtocol
Imports System.Linq
Imports System.Reflection
Imports System.IO.Ports
Imports System.Net.Sockets


Partial Public Class ChannelClass

#Region "Declaration"

    ''' <summary>
    ''' Logger named after the declaring type; run uses it to log disconnections and unexpected
    ''' errors without leaving its loop.
    ''' </summary>
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Private _device As Device = Nothing 'to be set in constructor
    Private _channel As Channel = Nothing   'to be set in constructor
    Private _user As User = Nothing     'to be set in constructor

    Public Property SerialPort As System.IO.Ports.SerialPort 'Set in constructor
    Public Property Socket As Socket 'Set in constructor
    ''' <summary>
    ''' Backed by _hidDevice rather than an automatic field, so the constructor's assignment goes
    ''' through this setter.
    ''' </summary>
    Public Property HIDevice As HidDevice 'Set in constructor
        Get
            Return _hidDevice
        End Get
        Set(value As HidDevice)
            _hidDevice = value
        End Set
    End Property
    ''' <summary>
    ''' Not used.
    ''' </summary>
    Private _serverSocket As TcpListener = Nothing

    ''' <summary>
    ''' Set to True when the connection is open and False when it is closed. Watch out! It doesn't cover the serial port "colling" line
    ''' </summary>
    Private _isConnected As Boolean = False

    ''' <summary>
    ''' Set to True by SwxWinFormManager to ask the channel to open the connection (on Modbus if serial, on UDP if ethernet).
    ''' Then set to True by SwxWinFormManager at the first answer from the device
    ''' </summary>
    Private _requestConnection As Boolean = False

    ''' <summary>
    ''' Set to True in closeConnection() when the closure of the connection is pending.
    ''' Close connection is enqueued in ChannelClass request queue and will be computed next time from the preceding scan (cycle).
    ''' To be registered among the hystory.
    ''' Set to False instantly when the connection is effectively closed
    ''' </summary>
    Private _isPendingCancelByManualOrCommError As Boolean = False

    ''' <summary>
    ''' One of the possible reasons to close the connection.
    ''' </summary>
    Private _connectionClosedReason As CONNECTION_CLOSED_REASON = CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR

    Public Event ConnectionClosed As EventHandler(Of ConnectionClosedEventArgs)

    ''' <summary>
    ''' Checked right after sendMessages returns; when True, run resets it and discards the pending
    ''' messages and request item, so no answer is built from that send.
    ''' </summary>
    Private _toExit As Boolean = False      'to be set in constructor
    Private _transactionIdentifier As Integer = 0
    ''' <summary>
    ''' Passed to sendMessages on every send; a False result after these attempts makes run treat
    ''' the link as lost and close the connection.
    ''' </summary>
    Private _numAttempts As Integer = 3     'Possible number of attempts

    ''' <summary>
    ''' Declared WithEvents, so replacing either queue through its property detaches any
    ''' Handles-bound handlers from the old queue and attaches them to the new one; run itself only
    ''' writes to the answer queue.
    ''' </summary>
    Private WithEvents _requestQueue As ObservableQueue
    Private WithEvents _answerQueue As ObservableQueue

    Public ReadOnly Property UsbAttached2PC As Boolean
        Get
            Return _usbAttached2PC

        End Get
    End Property


    ''' <summary>
    ''' Shortcut to check if _isPendingCancelByManualOrCommError is True
    ''' </summary>
    Public ReadOnly Property IsCloseConnectionRequestedOrOccurred As Boolean
        Get
            Return _isPendingCancelByManualOrCommError
        End Get
    End Property

    Public ReadOnly Property IsConnectionRequested As Boolean
        Get
            Return _requestConnection
        End Get
    End Property


    Private _requestQueueItem As QueueItem
    Private _answerQueueItem As QueueItem

    ''' <summary>
    ''' Batch sent each cycle; it is kept between cycles while _interval is above zero so the same
    ''' batch repeats, and it is dropped on exit, on a failed send, or after one cycle when
    ''' _interval is zero.
    ''' </summary>
    Private _messages As List(Of Message)
    ''' <summary>
    ''' Attached to the answer in place of _messages when a COMMAND or PARAMETER_SETUP_TO_DEFAULT
    ''' answer carries a reboot request.
    ''' </summary>
    Private _tmpMessages As List(Of Message)

    ''' <summary>
    ''' In seconds: run sends only when more than _interval*1000 ms have passed since _lastTxDate,
    ''' e.g. 20 requires over 20000 ms; 0 lets every cycle send and clears the batch afterwards;
    ''' values above 0 and below 0.5 switch the loop to a 20 ms cycle instead of 500 ms.
    ''' </summary>
    Private _interval As Decimal = 20
    Private _lastTxSpecialDate As Double = 0    'in ms from 01/01/1970

    ''' <summary>
    ''' Sets the answer item's type and which request fields run copies into it; MODEL_READ and
    ''' TREND_LOAD_MEASURES also skip the keep-alive model check before sending.
    ''' </summary>
    Private _lastMessageType As QueueItem.ITEM_TYPE
    ''' <summary>
    ''' Used when the current request item has already been cleared but a repeating batch is still
    ''' being sent, so PAGE_LOAD_MENU answers keep their menu and page ids.
    ''' </summary>
    Private _lastRequestQueueItem As QueueItem

    Private _messageIndex As Byte = 1

    Private _usbAttached2PC As Boolean
    Private _lockThis As Object = New Object

    Private _inputUsbBuffer As New List(Of Byte)
    Private _isMultiPacketMessage As Boolean = False
    Private _errorOnReceivingMessages As Boolean = False

    ''' <summary>
    ''' Raised to True in run just before each send on a CX01 channel.
    ''' </summary>
    Private _cx01ReadRequest As Boolean = False
    Private _cx01ReadDataCorrectly As Boolean = False

#If False Then ' The built copy of CX01_CONNECTION_SETTING is in ChannelClass.TypesAndHelpers.vb.
    ''' <summary>
    ''' Excluded from compilation by #If False, so editing these members has no effect on the
    ''' running program.
    ''' </summary>
    Public Enum CX01_CONNECTION_SETTING
        DEFAULT_CONNECTION
        USB_CONNECTION
        BLE_CONNECTION
    End Enum
#End If

    Public Property Cx01ConnectionSettings As CX01_CONNECTION_SETTING = CX01_CONNECTION_SETTING.DEFAULT_CONNECTION

    Private _neverConnectedToDevice As Boolean = True


#End Region 'Declaration

#Region "Events"


    Public Event UsbInserted As InsertedEventHandler
    Public Event UsbRemoved As RemovedEventHandler
    Public Event MultiAdapterFound As EventHandler

#End Region 'Events

    Public Property Channel As Channel
        Get
            Return _channel
        End Get
        Set(value As Channel)
            _channel = value
        End Set
    End Property

    Public Property Device As Device
        Get
            Return _device
        End Get
        Set(value As Device)
            _device = value
        End Set
    End Property

    Public Property User As User
        Get
            Return _user
        End Get
        Set(value As User)
            _user = value
        End Set
    End Property

    Public Property RequestQueue As ObservableQueue
        Get
            Return _requestQueue
        End Get
        Set(value As ObservableQueue)
            _requestQueue = value
        End Set
    End Property

    Public Property AnswerQueue As ObservableQueue
        Get
            Return _answerQueue
        End Get
        Set(value As ObservableQueue)
            _answerQueue = value
        End Set
    End Property

    Public Property Messages As List(Of Message)
        Get
            Return _messages
        End Get
        Set(value As List(Of Message))
            _messages = value
        End Set
    End Property

    Public Property ConnectionClosedReason As CONNECTION_CLOSED_REASON
        Get
            Return _connectionClosedReason
        End Get
        Set(value As CONNECTION_CLOSED_REASON)
            _connectionClosedReason = value
        End Set
    End Property


#Region "Ctor"

    ''' <summary>
    ''' Leaves channel, device, user, transports and both queues unset; they have to be assigned
    ''' through the properties before run, since run writes to the answer queue and reads the
    ''' channel type.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Stores the collaborators given by the caller; the queues go straight into the WithEvents
    ''' fields, which still wires any Handles-bound handlers.
    ''' </summary>
    Public Sub New(ByVal channel As Channel, ByVal device As Device, ByVal user As User, ByVal serialPort As SerialPort, ByVal socket As Socket, ByVal hidDevice As HidDevice, ByVal requestQueue As ObservableQueue, ByVal answerQueue As ObservableQueue)
        _channel = channel
        _device = device
        _user = user
        Me.SerialPort = serialPort
        Me.Socket = socket
        Me.HIDevice = hidDevice
        _requestQueue = requestQueue
        _answerQueue = answerQueue

    End Sub

#End Region 'Ctor

#Region "Run"

    ''' <summary>
    ''' Never returns: each pass of the loop is one cycle, and every exception is caught so a
    ''' failure ends only the current cycle, after which the Finally block still paces the next one.
    ''' </summary>
    Public Sub run()
        Dim statusItem As QueueItem
        Dim sent As Boolean
        Dim cycleWatch As Stopwatch = Nothing
        Dim timeMeasured As Boolean = False
        Dim elapsedMs As Double = 0

        While True
            Try
                elapsedMs = 0
                timeMeasured = False
                ' Times this cycle's work so the Finally block can subtract it from the sleep and
                ' keep the cycle period steady.
                cycleWatch = Stopwatch.StartNew()
                ' Cleared so that only an answer produced in this cycle reaches the answer queue.
                _answerQueueItem = Nothing

                ' Opening is retried on each cycle for as long as a connection is requested and
                ' the channel is still disconnected.
                If _requestConnection AndAlso Not _isConnected Then
                    openConnection(False)
                End If

                If _errorOnReceivingMessages Then
                    _errorOnReceivingMessages = False
                End If

                ' A True result yields a CANCEL answer, which is enqueued at the end of the cycle
                ' unless the send block below builds its own answer and overwrites it.
                If loadMessages() Then
                    _answerQueueItem = New QueueItem(QueueItem.ITEM_TYPE.CANCEL)
                End If

                ' Sending needs a non-empty batch and enough elapsed time, e.g. with _interval =
                ' 20 and the last transmission 15000 ms ago nothing is sent until 20000 ms have
                ' passed.
                If _messages IsNot Nothing AndAlso _messages.Count > 0 AndAlso Common.Utility.getMsFrom1970() - _lastTxDate.Value > _interval * 1000 Then
                    If _lastMessageType <> QueueItem.ITEM_TYPE.MODEL_READ And _lastMessageType <> QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES Then
                        loadKeepAliveToCheckModel()
                    End If

                    ' The READING status is enqueued before the send so listeners see activity
                    ' while sendMessages retries.
                    statusItem = New QueueItem(QueueItem.ITEM_TYPE.READ_STATUS)
                    statusItem.ReadStatus = Common.Constants.STATUS.READING
                    _answerQueue.enqueue(statusItem)

                    _errorOnReceivingMessages = False
                    If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                        _cx01ReadRequest = True
                    End If

                    sent = sendMessages(_numAttempts)

                    ' Exit takes priority over the send result; any CANCEL answer from
                    ' loadMessages is still enqueued below.
                    If _toExit Then
                        _log.Info(String.Format("{0} Exiting from sending messages block", Common.Utility.whoIAm(MethodBase.GetCurrentMethod())))
                        _toExit = False
                        _messages = Nothing
                        _requestQueueItem = Nothing
                    ElseIf sent Then
                        statusItem = New QueueItem(QueueItem.ITEM_TYPE.READ_STATUS)
                        statusItem.ReadStatus = Common.Constants.STATUS.IDLE
                        _answerQueue.enqueue(statusItem)

                        ' Taken only after a successful send, so the next repeat of the batch
                        ' waits a full interval from this moment.
                        _lastTxDate = CLng(Common.Utility.getMsFrom1970())
                        _answerQueueItem = New QueueItem(_lastMessageType)

                        ' Request fields are copied into the answer so the consumer can relate
                        ' each answer to what was asked and continue any chained work.
                        If _requestQueueItem IsNot Nothing Then
                            Select Case _lastMessageType
                                Case QueueItem.ITEM_TYPE.COMMAND, QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT
                                    _answerQueueItem.Command = _requestQueueItem.Command
                                    _answerQueueItem.IsCommandFromMonitoring = _requestQueueItem.IsCommandFromMonitoring
                                Case QueueItem.ITEM_TYPE.EVENT_READ
                                    _answerQueueItem.NumEvents = _requestQueueItem.NumEvents
                                    _answerQueueItem.NumMeasures = _requestQueueItem.NumMeasures
                                Case QueueItem.ITEM_TYPE.LOGO_READ
                                    _answerQueueItem.FileName = _requestQueueItem.FileName
                                Case QueueItem.ITEM_TYPE.MODEL_READ
                                    _answerQueueItem.ChosenIdModel = _requestQueueItem.ChosenIdModel
                                    _answerQueueItem.Measure = _requestQueueItem.Measure
                                Case QueueItem.ITEM_TYPE.PAGE_LOAD_MENU
                                    _answerQueueItem.IdMenuMeasure = _requestQueueItem.IdMenuMeasure
                                    _answerQueueItem.IdPageIndicators = _requestQueueItem.IdPageIndicators
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SETTING_READING
                                    _answerQueueItem.DateFrom = _requestQueueItem.DateFrom
                                    _answerQueueItem.DateTo = _requestQueueItem.DateTo
                                    _answerQueueItem.ActionType = _requestQueueItem.ActionType
                                    _answerQueueItem.NumMeasures = _requestQueueItem.NumMeasures
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READING
                                    _answerQueueItem.Index1 = _requestQueueItem.Index1
                                    _answerQueueItem.Index2 = _requestQueueItem.Index2
                                    _answerQueueItem.DateFrom = _requestQueueItem.DateFrom
                                    _answerQueueItem.DateTo = _requestQueueItem.DateTo
                                    _answerQueueItem.ActionType = _requestQueueItem.ActionType
                                    _answerQueueItem.NumMeasures = _requestQueueItem.NumMeasures
                                Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS
                                    _answerQueueItem.Parameters = _requestQueueItem.Parameters
                                    _answerQueueItem.ParameterMenuCode = _requestQueueItem.ParameterMenuCode
                                Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS
                                    _answerQueueItem.ParametersAll = _requestQueueItem.ParametersAll
                                Case QueueItem.ITEM_TYPE.PARAMETER_WRITE
                                    _answerQueueItem.ParameterMenuCode = _requestQueueItem.ParameterMenuCode
                                Case QueueItem.ITEM_TYPE.PARAMETER_READ
                                    _answerQueueItem.ParameterMenuCode = _requestQueueItem.ParameterMenuCode
                                Case QueueItem.ITEM_TYPE.PARAMETER_READ_ALL
                                    _answerQueueItem.ActionType = _requestQueueItem.ActionType
                                Case QueueItem.ITEM_TYPE.READ_PAR_AUTH
                                    _answerQueueItem.Measure = _requestQueueItem.Measure
                                    _answerQueueItem.Parameters = _requestQueueItem.Parameters
                                    _answerQueueItem.ParameterMenuCode = _requestQueueItem.ParameterMenuCode
                                    _answerQueueItem.ParametersAll = _requestQueueItem.ParametersAll
                                    _answerQueueItem.IsSingleMenuParameterSent = _requestQueueItem.IsSingleMenuParameterSent
                                Case QueueItem.ITEM_TYPE.READ_CLOCK_DEVICE
                                    _answerQueueItem.Measure = _requestQueueItem.Measure
                                Case QueueItem.ITEM_TYPE.SET_CLOCK_DEVICE
                                    _answerQueueItem.Measure = _requestQueueItem.Measure
                                    _answerQueueItem.DateFrom = _requestQueueItem.DateFrom
                                    ' Counts retries across round trips, e.g. a request with
                                    ' NumAttemptsRetry 2 gives an answer with 3, while a request
                                    ' without a value gives 0.
                                    _answerQueueItem.NumAttemptsRetry = If(_requestQueueItem.NumAttemptsRetry.HasValue, _requestQueueItem.NumAttemptsRetry + 1, 0)
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING
                                    _answerQueueItem.MeasuresOffline = _requestQueueItem.MeasuresOffline
                                    _answerQueueItem.ActionType = _requestQueueItem.ActionType
                                Case QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES
                                    _answerQueueItem.TrendingMeasures = _requestQueueItem.TrendingMeasures
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM
                                    _answerQueueItem.NumWaveFormToRead = _requestQueueItem.NumWaveFormToRead
                                    _answerQueueItem.ComplexMeasure = _requestQueueItem.ComplexMeasure
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM
                                    _answerQueueItem.NumWaveFormToRead = _requestQueueItem.NumWaveFormToRead
                                    _answerQueueItem.ComplexMeasure = _requestQueueItem.ComplexMeasure
                                Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM
                                    _answerQueueItem.NumWaveFormToRead = _requestQueueItem.NumWaveFormToRead
                                    _answerQueueItem.BaseWaveFormAddress = _requestQueueItem.BaseWaveFormAddress
                                    _answerQueueItem.ComplexMeasure = _requestQueueItem.ComplexMeasure
                            End Select

                            ' Chaining data is copied for every message type, not only the ones
                            ' listed above.
                            _answerQueueItem.NextItem = _requestQueueItem.NextItem
                            _answerQueueItem.ProjectItems = _requestQueueItem.ProjectItems
                        ElseIf _interval > 0 AndAlso _lastRequestQueueItem IsNot Nothing Then
                            Select Case _lastMessageType
                                Case QueueItem.ITEM_TYPE.PAGE_LOAD_MENU
                                    _answerQueueItem.IdMenuMeasure = _lastRequestQueueItem.IdMenuMeasure
                                    _answerQueueItem.IdPageIndicators = _lastRequestQueueItem.IdPageIndicators
                            End Select
                        End If
                    ElseIf Not sent Then
                        _messages = Nothing
                        _interval = 0
                        _isPendingCancelByManualOrCommError = True
                        _answerQueueItem = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                        _answerQueueItem.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DISCONNECTED
                        closeConnection(_isPendingCancelByManualOrCommError)
                    End If
                End If

                ' Every answer carries the batch it came from; this is Nothing when the batch was
                ' dropped on exit or failure.
                If _answerQueueItem IsNot Nothing Then
                    _answerQueueItem.Messages = _messages
                    If _answerQueueItem.Type = QueueItem.ITEM_TYPE.COMMAND OrElse _answerQueueItem.Type = QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT Then
                        If _answerQueueItem.Command.RebootRequest Then
                            _answerQueueItem.Messages = _tmpMessages
                        End If
                    End If
                    _answerQueue.enqueue(_answerQueueItem)
                End If

                ' With a zero interval each batch is sent once; new work has to come from
                ' loadMessages on a later cycle.
                If _interval = 0 Then
                    _messages = Nothing
                    _requestQueueItem = Nothing
                End If
            Catch ex As DisconnectedException
                _log.Info(String.Format("{0} Disconnected", Common.Utility.whoIAm(MethodBase.GetCurrentMethod())))
            Catch ex As Exception
                _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
            Finally
                ' Elapsed time is measured only if the stopwatch exists; otherwise the full cycle
                ' period is slept.
                If cycleWatch IsNot Nothing Then
                    cycleWatch.Stop()
                    elapsedMs = cycleWatch.Elapsed.TotalMilliseconds
                    timeMeasured = True
                End If

                ' Fast mode keeps a 20 ms cycle: with 7.8 ms of work it sleeps 20 - 7 = 13 ms, and
                ' with 20 ms or more it does not sleep at all.
                If _interval > 0 AndAlso Convert.ToDouble(_interval) < 0.5 Then
                    If Not (timeMeasured AndAlso elapsedMs > 20) AndAlso Not (timeMeasured AndAlso elapsedMs >= 20) Then
                        Thread.Sleep(CInt(20 - Math.Truncate(elapsedMs)))
                    End If
                ElseIf Not (timeMeasured AndAlso elapsedMs > 500) Then
                    If Not (timeMeasured AndAlso elapsedMs >= 500) Then
                        Thread.Sleep(CInt(500 - Math.Truncate(elapsedMs)))
                    End If
                End If
            End Try
        End While
    End Sub

#End Region 'Run

End Class
