' Base view model that the application's windows bind to. It exposes bindable properties that
' raise PropertyChanged and builds the DelegateCommands for the menus, the password prompt,
' reconnecting and the file selector. At construction it takes the session state (channel, device,
' languages, file lists, logs, connection objects) from Application.InteractionLayer, and it
' writes selection changes back there so the next view model starts from the same state. Requests
' to the device go through _requestQueue as QueueItems for the channel thread, and answers come
' back on _answerQueue. Changing Channel or Device can close the open connection.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Media
Imports Common

Partial Public Class BaseViewModel
    Implements System.ComponentModel.INotifyPropertyChanged

#Region "Constructor"
    ''' <summary>
    ''' viewName is the internal name that createQueues and connect compare ("ViewModelHome"), title
    ''' the text shown for the view (ViewName). The session state that manageDisconnect hands to
    ''' Application.InteractionLayer is read back here, so every new view model starts from it; the
    ''' channel thread must already run, because createQueues attaches this view model's queues to it.
    ''' </summary>
    Public Sub New(viewName As String, title As String)
        ' The logger is created before the Try so the Catch below can use it. GetCurrentMethod
        ' here is BaseViewModel's constructor, so derived view models log under BaseViewModel's
        ' logger too.
        _log = log4net.LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)
        ' Any exception is logged and swallowed, so the object is still built. Every step after
        ' the failing one is skipped. For example, if createQueues throws, all the DelegateCommand
        ' fields stay Nothing and the bound buttons get no command.
        Try
            _internalViewName = viewName
            _viewName = title

            ' These are the same connection objects the interaction layer holds. Every view model
            ' therefore talks to one channel, serial port, socket and HID device instead of
            ' opening its own.
            _channelClass = Application.InteractionLayer.ChannelClass
            _serialPort = Application.InteractionLayer.SerialPort
            _socket = Application.InteractionLayer.Socket
            _hidDevice = Application.InteractionLayer.HIDDevice
            ' The order matters: the device check two lines below reads _device, so it has to come
            ' after loadDevice.
            loadUser()
            loadChannel()
            loadDevice()
            ' As in the Device setter, only a stored device has a project folder.
            If _device IsNot Nothing AndAlso _device.IdDispositivo > 0 Then
                loadProjectFolder()
                loadUserDefaultSaveFolder()
            End If
            ' The shared lists are taken as references from the interaction layer. The setters of
            ' DataLog and FileSelectorList do not write back, so a later replacement stays local
            ' to this view model.
            _deviceLanguages = Application.InteractionLayer.DeviceLanguages
            _fileSelectorList = Application.InteractionLayer.FilesSelectorList
            _dataLog = Application.InteractionLayer.DataLog
            _measuresOffline = Application.InteractionLayer.MeasuresOffline
            ' Queues are created after the connection fields are filled, because the existing
            ' summary says createQueues hands them to the running channel.
            createQueues()
            ' ConnectLabel is set once here. Later changes should go through the ConnectLabel
            ' property so the view is notified.
            setConnectLabel()

            ' All seventeen menu commands share Menu_CanExecute, which returns True, so none of
            ' them is ever disabled by the command itself.
            _menuHome = New DelegateCommand(AddressOf MenuHome_Execute, AddressOf Menu_CanExecute)
            _menuAlarmView = New DelegateCommand(AddressOf MenuAlarmView_Execute, AddressOf Menu_CanExecute)
            _menuChannelNew = New DelegateCommand(AddressOf MenuChannelNew_Execute, AddressOf Menu_CanExecute)
            _menuChannelView = New DelegateCommand(AddressOf MenuChannelView_Execute, AddressOf Menu_CanExecute)
            _menuChartNew = New DelegateCommand(AddressOf MenuChartNew_Execute, AddressOf Menu_CanExecute)
            _menuChartView = New DelegateCommand(AddressOf MenuChartView_Execute, AddressOf Menu_CanExecute)
            _menuCommandView = New DelegateCommand(AddressOf MenuCommandView_Execute, AddressOf Menu_CanExecute)
            _menuDeviceNew = New DelegateCommand(AddressOf MenuDeviceNew_Execute, AddressOf Menu_CanExecute)
            _menuDeviceView = New DelegateCommand(AddressOf MenuDeviceView_Execute, AddressOf Menu_CanExecute)
            _menuEventView = New DelegateCommand(AddressOf MenuEventView_Execute, AddressOf Menu_CanExecute)
            _menuLogView = New DelegateCommand(AddressOf MenuLogView_Execute, AddressOf Menu_CanExecute)
            _menuPageView = New DelegateCommand(AddressOf MenuPageView_Execute, AddressOf Menu_CanExecute)
            _menuTrendView = New DelegateCommand(AddressOf MenuTrendView_Execute, AddressOf Menu_CanExecute)
            _menuParameterView = New DelegateCommand(AddressOf MenuParameterView_Execute, AddressOf Menu_CanExecute)
            _menuUtilityUser = New DelegateCommand(AddressOf MenuUtilityUser_Execute, AddressOf Menu_CanExecute)
            _menuUtilityDriver = New DelegateCommand(AddressOf MenuUtilityDriver_Execute, AddressOf Menu_CanExecute)
            _menuUtilityCulture = New DelegateCommand(AddressOf MenuUtilityCulture_Execute, AddressOf Menu_CanExecute)
            ' Cancel, SetUserLevelPassword and Reconnect each have their own CanExecute method,
            ' and each of those also returns True unconditionally.
            _cancel = New DelegateCommand(AddressOf Cancel_Execute, AddressOf Cancel_CanExecute)
            _setUserLevelPassword = New DelegateCommand(AddressOf SetUserLevelPassword_Execute, AddressOf SetUserLevelPassword_CanExecute)
            _reconnect = New DelegateCommand(AddressOf Reconnect_Execute, AddressOf Reconnect_CanExecute)
            ' The six file selector commands share FileSelector_CanExecute (always True). AddFile
            ' and RemoveFile therefore guard an empty selection inside their Execute methods.
            _addFile = New DelegateCommand(AddressOf AddFile_Execute, AddressOf FileSelector_CanExecute)
            _addAllFiles = New DelegateCommand(AddressOf AddAllFiles_Execute, AddressOf FileSelector_CanExecute)
            _removeFile = New DelegateCommand(AddressOf RemoveFile_Execute, AddressOf FileSelector_CanExecute)
            _removeAllFiles = New DelegateCommand(AddressOf RemoveAllFiles_Execute, AddressOf FileSelector_CanExecute)
            _cancelFileSelector = New DelegateCommand(AddressOf CancelFileSelector_Execute, AddressOf FileSelector_CanExecute)
            _oKFileSelector = New DelegateCommand(AddressOf OKFileSelector_Execute, AddressOf FileSelector_CanExecute)
        Catch ex As Exception
            ' Each log entry has the method identity from Utility.whoIAm, the message, and the
            ' stack trace on a new line. The same format is used by every Catch in this class.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Views bind through this event. Every setter below raises it with the literal property name,
    ''' so renaming a property also means changing its string.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setters may run before any view
        ' binds.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub

    ''' <summary>
    ''' Hands this view model's queues to the channel again, after a dialog has used queues of its own.
    ''' </summary>
    Public Sub attachQueues()
        ' The answer queue is assigned under the same guard as the request queue. With no channel
        ' or no request queue, the channel keeps whatever queues it had before.
        If _channelClass IsNot Nothing AndAlso _requestQueue IsNot Nothing Then
            _channelClass.RequestQueue = _requestQueue
            _channelClass.AnswerQueue = _answerQueue
        End If
    End Sub
#End Region

#Region "Properties"
    'Log
    Protected _log As log4net.ILog
    'Member
    Protected _connectLabel As String
    ''' <summary>
    ''' The notification fires on every assignment, even when the text is unchanged.
    ''' </summary>
    Public Property ConnectLabel As String
        Get
            Return _connectLabel
        End Get
        Set(value As String)
            _connectLabel = value
            RaisePropertyChanged("ConnectLabel")
        End Set
    End Property


    'Gestione View
    Protected _htmlString As String
    ''' <summary>
    ''' Text of the page shown in the embedded browser. MenuMeasuresSelected clears it while a new
    ''' page is being requested.
    ''' </summary>
    Public Property HtmlString As String
        Get
            Return _htmlString
        End Get
        Set(value As String)
            _htmlString = value
            RaisePropertyChanged("HtmlString")
        End Set
    End Property

    Protected _isBusy As Boolean
    ''' <summary>
    ''' Setting IsBusy to False also resets IsBusyValue to 0, so a progress value does not linger
    ''' after the work ends. For example, with IsBusyValue at 70, IsBusy = False notifies
    ''' IsBusyValue (now 0) first and IsBusy second.
    ''' </summary>
    Public Property IsBusy As Boolean
        Get
            Return _isBusy
        End Get
        Set(value As Boolean)
            _isBusy = value
            If _isBusy = False Then
                IsBusyValue = 0
            End If
            RaisePropertyChanged("IsBusy")
        End Set
    End Property

    Protected _isBusyValue As Integer
    ''' <summary>
    ''' Progress value shown while IsBusy is True. It goes back to 0 whenever IsBusy is set to
    ''' False.
    ''' </summary>
    Public Property IsBusyValue As Integer
        Get
            Return _isBusyValue
        End Get
        Set(value As Integer)
            _isBusyValue = value
            RaisePropertyChanged("IsBusyValue")
        End Set
    End Property

    Protected _javascriptFunctions As String
    ''' <summary>
    ''' Script text for the browser page. It is cleared alongside HtmlString when a new menu page is
    ''' requested.
    ''' </summary>
    Public Property JavascriptFunctions As String
        Get
            Return _javascriptFunctions
        End Get
        Set(value As String)
            _javascriptFunctions = value
            RaisePropertyChanged("JavascriptFunctions")
        End Set
    End Property


    Protected _isNew As Boolean
    ''' <summary>
    ''' Unlike most properties here, this one raises no PropertyChanged, so a binding will not see
    ''' changes. MenuMeasuresSelected sets the field directly.
    ''' </summary>
    Public Property IsNew As Boolean
        Get
            Return _isNew
        End Get
        Set(value As Boolean)
            _isNew = value
        End Set
    End Property

    Protected _message As String
    ''' <summary>
    ''' CommandSelected empties this, so a result message never stays attached to a different
    ''' command.
    ''' </summary>
    Public Property Message As String
        Get
            Return _message
        End Get
        Set(value As String)
            _message = value
            RaisePropertyChanged("Message")
        End Set
    End Property

    Protected _messageStyle As Style
    ''' <summary>
    ''' Style applied to Message; it is notified separately, so set it alongside Message.
    ''' </summary>
    Public Property MessageStyle As Style
        Get
            Return _messageStyle
        End Get
        Set(value As Style)
            _messageStyle = value
            RaisePropertyChanged("MessageStyle")
        End Set
    End Property

    Protected _readStatus As Nullable(Of Byte)
    ''' <summary>
    ''' Read-only with no notification. Code that changes _readStatus must raise "ReadStatus" and
    ''' "ReadStatusImage" itself if the view should update.
    ''' </summary>
    Public ReadOnly Property ReadStatus As Nullable(Of Byte)
        Get
            Return _readStatus
        End Get
    End Property

    Public ReadOnly Property ReadStatusImage As String
        Get
            Dim path As String
            ' Only a value of exactly 1 selects Images\1.png. Nothing, 0 or any other byte (for
            ' example 2) all fall back to Images\0.png.
            If _readStatus.HasValue AndAlso _readStatus.HasValue AndAlso _readStatus.Value = 1 Then
                ' The relative path is appended directly to the application base directory.
                path = String.Format("{0}Images\1.png", AppDomain.CurrentDomain.BaseDirectory)
            Else
                path = String.Format("{0}Images\0.png", AppDomain.CurrentDomain.BaseDirectory)
            End If
            Return path
        End Get
    End Property

    Protected _viewName As String
    ''' <summary>
    ''' Display title passed as the constructor's second argument. It is separate from
    ''' _internalViewName, which holds the first argument.
    ''' </summary>
    Public Property ViewName As String
        Get
            Return _viewName
        End Get
        Set(value As String)
            _viewName = value
            RaisePropertyChanged("ViewName")
        End Set
    End Property

    Protected _projectFolder As String
    ''' <summary>
    ''' Filled by loadProjectFolder only for a device that has an IdDispositivo greater than 0.
    ''' Otherwise it keeps its previous value.
    ''' </summary>
    Public Property ProjectFolder As String
        Get
            Return _projectFolder
        End Get
        Set(value As String)
            _projectFolder = value
            RaisePropertyChanged("ProjectFolder")
        End Set
    End Property

    Protected _userDefaultSaveFolder As String
    ''' <summary>
    ''' The setter writes through to the interaction layer, so view models built later start from
    ''' this folder. It raises no PropertyChanged.
    ''' </summary>
    Public Property UserDefaultSaveFolder As String
        Get
            Return _userDefaultSaveFolder
        End Get
        Set(value As String)
            _userDefaultSaveFolder = value
            Application.InteractionLayer.UserDefaultSaveFolder = _userDefaultSaveFolder
        End Set
    End Property

    ''' <summary>
    ''' Holds the constructor's viewName argument (for example "ViewModelHome"). It is never shown
    ''' to the user.
    ''' </summary>
    Protected _internalViewName As String
    Protected _projectMainFolder As String
    Protected _isOperationCancelledByUser As Boolean

    Protected _alarms As ObservableCollection(Of Alarm)
    ''' <summary>
    ''' The whole collection is replaced and notified. Changes inside the collection are reported by
    ''' ObservableCollection itself.
    ''' </summary>
    Public Property Alarms() As ObservableCollection(Of Alarm)
        Get
            Return _alarms
        End Get
        Set(ByVal value As ObservableCollection(Of Alarm))
            _alarms = value
            RaisePropertyChanged("Alarms")
        End Set
    End Property

    Protected _browserHeight As Integer
    ''' <summary>
    ''' Height given to the embedded browser control.
    ''' </summary>
    Public Property BrowserHeight() As Integer
        Get
            Return _browserHeight
        End Get
        Set(ByVal value As Integer)
            _browserHeight = value
            RaisePropertyChanged("BrowserHeight")
        End Set
    End Property

    ''' <summary>
    ''' The sensor and protection HTML strings below are separate page fragments. Each one notifies
    ''' under its own name, so each can be bound and refreshed independently.
    ''' </summary>
    Protected _sensorPressHtmlString As String
    Public Property SensorPressHtmlString() As String
        Get
            Return _sensorPressHtmlString
        End Get
        Set(ByVal value As String)
            _sensorPressHtmlString = value
            RaisePropertyChanged("SensorPressHtmlString")
        End Set
    End Property

    Protected _sensorTempHtmlString As String
    Public Property SensorTempHtmlString() As String
        Get
            Return _sensorTempHtmlString
        End Get
        Set(ByVal value As String)
            _sensorTempHtmlString = value
            RaisePropertyChanged("SensorTempHtmlString")
        End Set
    End Property

    Protected _sensorFuelHtmlString As String
    Public Property SensorFuelHtmlString() As String
        Get
            Return _sensorFuelHtmlString
        End Get
        Set(ByVal value As String)
            _sensorFuelHtmlString = value
            RaisePropertyChanged("SensorFuelHtmlString")
        End Set
    End Property

    Protected _sensorAuxsHtmlString As String
    Public Property SensorAuxsHtmlString() As String
        Get
            Return _sensorAuxsHtmlString
        End Get
        Set(ByVal value As String)
            _sensorAuxsHtmlString = value
            RaisePropertyChanged("SensorAuxsHtmlString")
        End Set
    End Property

    Protected _sensorAux2HtmlString As String
    Public Property SensorAux2HtmlString() As String
        Get
            Return _sensorAux2HtmlString
        End Get
        Set(ByVal value As String)
            _sensorAux2HtmlString = value
            RaisePropertyChanged("SensorAux2HtmlString")
        End Set
    End Property

    Protected _thermProtectionHtmlString As String
    Public Property ThermProtectionHtmlString() As String
        Get
            Return _thermProtectionHtmlString
        End Get
        Set(ByVal value As String)
            _thermProtectionHtmlString = value
            RaisePropertyChanged("ThermProtectionHtmlString")
        End Set
    End Property

    Protected _browserVisibility As Visibility
    ''' <summary>
    ''' MenuMeasuresSelected collapses the browser while a page loads. Something else must make it
    ''' visible again.
    ''' </summary>
    Public Property BrowserVisibility() As Visibility
        Get
            Return _browserVisibility
        End Get
        Set(ByVal value As Visibility)
            _browserVisibility = value
            RaisePropertyChanged("BrowserVisibility")
        End Set
    End Property

    Protected _browserLoadCompleted As Boolean
    ''' <summary>
    ''' Flag for whether the browser has finished loading the current page.
    ''' </summary>
    Public Property BrowserLoadCompleted() As Boolean
        Get
            Return _browserLoadCompleted
        End Get
        Set(ByVal value As Boolean)
            _browserLoadCompleted = value
            RaisePropertyChanged("BrowserLoadCompleted")
        End Set
    End Property

    Protected _channel As Channel
    ''' <summary>
    ''' The setter acts only when the channel changes. A current value of Nothing always counts as a
    ''' change, even when Nothing is assigned again. Equal channels (per Channel.Equals) are ignored
    ''' and the connection stays open.
    ''' </summary>
    Public Property Channel() As Channel
        Get
            Return _channel
        End Get
        Set(ByVal value As Channel)
            If _channel Is Nothing OrElse Not _channel.Equals(value) Then
                _channel = value
                ' A device belongs to one channel, so it is cleared through the field. This skips
                ' the Device setter's own logic and raises no "Device" notification.
                _device = Nothing
                Application.InteractionLayer.Channel = _channel
                Application.InteractionLayer.Device = _device
                ' The shared state is updated first, so anything reacting to the disconnect
                ' already sees the new channel and no device.
                disconnect(False)
                RaisePropertyChanged("Channel")
            End If
        End Set
    End Property

    Protected _chart As Chart
    ''' <summary>
    ''' Same change check as Channel, but switching charts does not touch the connection.
    ''' </summary>
    Public Property Chart() As Chart
        Get
            Return _chart
        End Get
        Set(ByVal value As Chart)
            If _chart Is Nothing OrElse Not _chart.Equals(value) Then
                _chart = value
                Application.InteractionLayer.Chart = _chart
                RaisePropertyChanged("Chart")
            End If
        End Set
    End Property

    Protected _commands As ObservableCollection(Of Command)
    Public Property Commands() As ObservableCollection(Of Command)
        Get
            Return _commands
        End Get
        Set(ByVal value As ObservableCollection(Of Command))
            _commands = value
            RaisePropertyChanged("Commands")
        End Set
    End Property

    Protected _commandSelected As Command
    ''' <summary>
    ''' Going through Message instead of the field makes the view clear the old text too.
    ''' </summary>
    Public Property CommandSelected() As Command
        Get
            Return _commandSelected
        End Get
        Set(ByVal value As Command)
            _commandSelected = value
            Message = String.Empty
            RaisePropertyChanged("CommandSelected")
        End Set
    End Property

    Protected _dataLog As DataView
    ''' <summary>
    ''' Taken from Application.InteractionLayer.DataLog in the constructor. The setter does not
    ''' write back to it.
    ''' </summary>
    Public Property DataLog() As DataView
        Get
            Return _dataLog
        End Get
        Set(ByVal value As DataView)
            _dataLog = value
            RaisePropertyChanged("DataLog")
        End Set
    End Property

    Protected _dataLogSelectedTabIndex As Integer
    ''' <summary>
    ''' Index of the tab shown in the data log view.
    ''' </summary>
    Public Property DataLogSelectedTabIndex() As Integer
        Get
            Return _dataLogSelectedTabIndex
        End Get
        Set(ByVal value As Integer)
            _dataLogSelectedTabIndex = value
            RaisePropertyChanged("DataLogSelectedTabIndex")
        End Set
    End Property

    Protected _logDateMemoryFull As String
    ''' <summary>
    ''' The log settings below are stored as display strings or Long flags, each with its own
    ''' notification. The Enabled values are Long flags paired with a separate description string.
    ''' </summary>
    Public Property LogDateMemoryFull() As String
        Get
            Return _logDateMemoryFull
        End Get
        Set(ByVal value As String)
            _logDateMemoryFull = value
            RaisePropertyChanged("LogDateMemoryFull")
        End Set
    End Property

    Protected _logStopLoop As String
    Public Property LogStopLoop() As String
        Get
            Return _logStopLoop
        End Get
        Set(ByVal value As String)
            _logStopLoop = value
            RaisePropertyChanged("LogStopLoop")
        End Set
    End Property

    Protected _logStartType As String
    Public Property LogStartType() As String
        Get
            Return _logStartType
        End Get
        Set(ByVal value As String)
            _logStartType = value
            RaisePropertyChanged("LogStartType")
        End Set
    End Property

    Protected _logDaylightSavingTimeEnabled As Long
    Public Property LogDaylightSavingTimeEnabled() As Long
        Get
            Return _logDaylightSavingTimeEnabled
        End Get
        Set(ByVal value As Long)
            _logDaylightSavingTimeEnabled = value
            RaisePropertyChanged("LogDaylightSavingTimeEnabled")
        End Set
    End Property

    Protected _logdaylightSavingTimeDesc As String
    Public Property LogDaylightSavingTimeDesc() As String
        Get
            Return _logdaylightSavingTimeDesc
        End Get
        Set(ByVal value As String)
            _logdaylightSavingTimeDesc = value
            RaisePropertyChanged("LogDaylightSavingTimeDesc")
        End Set
    End Property

    Protected _logSyncWithClockEnabled As Long
    Public Property LogSyncWithClockEnabled() As Long
        Get
            Return _logSyncWithClockEnabled
        End Get
        Set(ByVal value As Long)
            _logSyncWithClockEnabled = value
            RaisePropertyChanged("LogSyncWithClockEnabled")
        End Set
    End Property

    Protected _logsyncWithClockDesc As String
    Public Property LogSyncWithClockDesc() As String
        Get
            Return _logsyncWithClockDesc
        End Get
        Set(ByVal value As String)
            _logsyncWithClockDesc = value
            RaisePropertyChanged("LogSyncWithClockDesc")
        End Set
    End Property

    ''' <summary>
    ''' Flag kept for the log view's command handling, alongside the settings above.
    ''' </summary>
    Protected _avoidLogExecuteCommand As Boolean
    Protected _samplingIntervalHour As Nullable(Of Integer)
    ''' <summary>
    ''' The sampling interval is split into hours, minutes and seconds. Each part is nullable, so
    ''' Nothing can mean an empty field instead of zero.
    ''' </summary>
    Public Property SamplingIntervalHour() As Nullable(Of Integer)
        Get
            Return _samplingIntervalHour
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _samplingIntervalHour = value
            RaisePropertyChanged("SamplingIntervalHour")
        End Set
    End Property

    Protected _samplingIntervalMinute As Nullable(Of Integer)
    Public Property SamplingIntervalMinute() As Nullable(Of Integer)
        Get
            Return _samplingIntervalMinute
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _samplingIntervalMinute = value
            RaisePropertyChanged("SamplingIntervalMinute")
        End Set
    End Property

    Protected _samplingIntervalSecond As Nullable(Of Integer)
    Public Property SamplingIntervalSecond() As Nullable(Of Integer)
        Get
            Return _samplingIntervalSecond
        End Get
        Set(ByVal value As Nullable(Of Integer))
            _samplingIntervalSecond = value
            RaisePropertyChanged("SamplingIntervalSecond")
        End Set
    End Property

    ''' <summary>
    ''' Each menu command is created once in the constructor and exposed read-only, so bindings
    ''' always get the same instance.
    ''' </summary>
    Private _menuHome As DelegateCommand
    Public ReadOnly Property MenuHome() As DelegateCommand
        Get
            Return _menuHome
        End Get
    End Property

    Private _menuAlarmView As DelegateCommand
    Public ReadOnly Property MenuAlarmView() As DelegateCommand
        Get
            Return _menuAlarmView
        End Get
    End Property


    Private _menuChannelNew As DelegateCommand
    Public ReadOnly Property MenuChannelNew() As DelegateCommand
        Get
            Return _menuChannelNew
        End Get
    End Property

    Private _menuChannelView As DelegateCommand
    Public ReadOnly Property MenuChannelView() As DelegateCommand
        Get
            Return _menuChannelView
        End Get
    End Property

    Private _menuChartNew As DelegateCommand
    Public ReadOnly Property MenuChartNew() As DelegateCommand
        Get
            Return _menuChartNew
        End Get
    End Property

    Private _menuChartView As DelegateCommand
    Public ReadOnly Property MenuChartView() As DelegateCommand
        Get
            Return _menuChartView
        End Get
    End Property

    Private _menuCommandView As DelegateCommand
    Public ReadOnly Property MenuCommandView() As DelegateCommand
        Get
            Return _menuCommandView
        End Get
    End Property

    Private _menuDeviceNew As DelegateCommand
    Public ReadOnly Property MenuDeviceNew() As DelegateCommand
        Get
            Return _menuDeviceNew
        End Get
    End Property

    Private _menuDeviceView As DelegateCommand
    Public ReadOnly Property MenuDeviceView() As DelegateCommand
        Get
            Return _menuDeviceView
        End Get
    End Property

    Private _menuEventView As DelegateCommand
    Public ReadOnly Property MenuEventView() As DelegateCommand
        Get
            Return _menuEventView
        End Get
    End Property

    Private _menuLogView As DelegateCommand
    Public ReadOnly Property MenuLogView() As DelegateCommand
        Get
            Return _menuLogView
        End Get
    End Property

    Private _menuPageView As DelegateCommand
    Public ReadOnly Property MenuPageView() As DelegateCommand
        Get
            Return _menuPageView
        End Get
    End Property

    Private _menuTrendView As DelegateCommand
    Public ReadOnly Property MenuTrendView() As DelegateCommand
        Get
            Return _menuTrendView
        End Get
    End Property

    Private _menuParameterView As DelegateCommand
    Public ReadOnly Property MenuParameterView() As DelegateCommand
        Get
            Return _menuParameterView
        End Get
    End Property

    Private _menuUtilityUser As DelegateCommand
    Public ReadOnly Property MenuUtilityUser() As DelegateCommand
        Get
            Return _menuUtilityUser
        End Get
    End Property

    Private _menuUtilityDriver As DelegateCommand
    Public ReadOnly Property MenuUtilityDriver() As DelegateCommand
        Get
            Return _menuUtilityDriver
        End Get
    End Property

    Private _menuUtilityCulture As DelegateCommand
    Public ReadOnly Property MenuUtilityCulture() As DelegateCommand
        Get
            Return _menuUtilityCulture
        End Get
    End Property

    Private _cancel As DelegateCommand
    ''' <summary>
    ''' Closes the window whose DataContext is this instance (see Cancel_Execute).
    ''' </summary>
    Public ReadOnly Property Cancel() As DelegateCommand
        Get
            Return _cancel
        End Get
    End Property

    Private _setUserLevelPassword As DelegateCommand
    Public ReadOnly Property SetUserLevelPassword() As DelegateCommand
        Get
            Return _setUserLevelPassword
        End Get
    End Property

    Private _reconnect As DelegateCommand
    ''' <summary>
    ''' Toggles the connection (see Reconnect_Execute).
    ''' </summary>
    Public ReadOnly Property Reconnect() As DelegateCommand
        Get
            Return _reconnect
        End Get
    End Property
#End Region

#Region "Device"
    Protected _device As Device
    ''' <summary>
    ''' Selecting a different device does several things in order. It closes the old device's open
    ''' channel, publishes the new device, looks up its channel by IdCanale, and, for a stored
    ''' device, reloads folders and drops cached languages. It then notifies both Device and
    ''' Channel, because _channel was changed through the field.
    ''' </summary>
    Public Property Device() As Device
        Get
            Return _device
        End Get
        Set(ByVal value As Device)
            ' Nothing as the current value always counts as a change, so even assigning Nothing
            ' again runs the whole block.
            If _device Is Nothing OrElse Not _device.Equals(value) Then
                If _device IsNot Nothing Then
                    ' The disconnect happens before _device is replaced, so it closes the channel
                    ' of the device being left.
                    If _device.IsChannelOpen Then
                        disconnect(False)
                    End If
                End If
                _device = value
                Application.InteractionLayer.Device = _device
                If _device IsNot Nothing Then
                    ' The channel follows the device, so Channel and Device always agree after
                    ' this setter. Assigning Nothing also clears the channel.
                    _channel = Model.selectCanaleByIdCanale(_device.IdCanale)
                Else
                    _channel = Nothing
                End If
                ' Only a device with IdDispositivo greater than 0 gets folders and a language
                ' reset. For example, a device with IdDispositivo 0 still gets its channel looked
                ' up, but it keeps the previous folders and languages.
                If _device IsNot Nothing AndAlso _device.IdDispositivo > 0 Then
                    loadProjectFolder()
                    loadUserDefaultSaveFolder()
                    ' Languages are cleared both locally and in the interaction layer, so no view
                    ' model reuses another device's list.
                    Me.DeviceLanguages = Nothing
                    Application.InteractionLayer.DeviceLanguages = Nothing
                End If
                Application.InteractionLayer.Channel = _channel
                RaisePropertyChanged("Device")
                RaisePropertyChanged("Channel")
            End If
        End Set
    End Property


    Protected _devices As ObservableCollection(Of Device)
    ''' <summary>
    ''' List shown in device selectors. It is replaced whole and notified.
    ''' </summary>
    Public Property Devices() As ObservableCollection(Of Device)
        Get
            Return _devices
        End Get
        Set(ByVal value As ObservableCollection(Of Device))
            _devices = value
            RaisePropertyChanged("Devices")
        End Set
    End Property

    'Check Device
    Protected _isNewDeviceSelected As Boolean
    Protected _deviceModelRead As Nullable(Of Long)
    ''' <summary>
    ''' A read model value is copied into the current device's IdModello. For example, 12 sets
    ''' IdModello to 12. Nothing, or no device, leaves the device untouched.
    ''' </summary>
    Public Property DeviceModelRead() As Nullable(Of Long)
        Get
            Return _deviceModelRead
        End Get
        Set(ByVal value As Nullable(Of Long))
            _deviceModelRead = value
            If _device IsNot Nothing AndAlso _deviceModelRead.HasValue Then
                _device.IdModello = value.Value
            End If
            RaisePropertyChanged("DeviceModelRead")
            ' "Device" is raised too, so bindings on device fields re-read IdModello.
            RaisePropertyChanged("Device")
        End Set
    End Property

    ''' <summary>
    ''' State of the identification check and its error and disconnect flags, kept for the code that
    ''' reads the device model.
    ''' </summary>
    Protected _CheckDeviceStatus As CHECK_DEVICE_STATUS
    Protected _errorOnIdentificationDevice As Boolean
    Protected _avoidADisconnectAfterModelRead As Boolean
    Private _NotShowErrorMessageOnModelRead As Boolean
    ''' <summary>
    ''' Plain flag with no notification, read when a model-read error would be shown.
    ''' </summary>
    Public Property NotShowErrorMessageOnModelRead() As Boolean
        Get
            Return _NotShowErrorMessageOnModelRead
        End Get
        Set(ByVal value As Boolean)
            _NotShowErrorMessageOnModelRead = value
        End Set
    End Property
#End Region

#Region "Files Selector"

    Protected _events As ObservableCollection(Of EventDevice)
    ''' <summary>
    ''' Events read from the device, replaced whole and notified.
    ''' </summary>
    Public Property Events() As ObservableCollection(Of EventDevice)
        Get
            Return _events
        End Get
        Set(ByVal value As ObservableCollection(Of EventDevice))
            _events = value
            RaisePropertyChanged("Events")
        End Set
    End Property

    Protected _fileObjAvailableSelectedItem As FileClass
    ''' <summary>
    ''' Item chosen in the available files list, consumed by AddFile_Execute.
    ''' </summary>
    Public Property FileObjAvailableSelectedItem() As FileClass
        Get
            Return _fileObjAvailableSelectedItem
        End Get
        Set(value As FileClass)
            _fileObjAvailableSelectedItem = value
            RaisePropertyChanged("FileObjAvailableSelectedItem")
        End Set
    End Property

    Protected _fileObjSelectedSelectedItem As FileClass
    ''' <summary>
    ''' Item chosen in the selected files list, consumed by RemoveFile_Execute.
    ''' </summary>
    Public Property FileObjSelectedSelectedItem() As FileClass
        Get
            Return _fileObjSelectedSelectedItem
        End Get
        Set(value As FileClass)
            _fileObjSelectedSelectedItem = value
            RaisePropertyChanged("FileObjSelectedSelectedItem")
        End Set
    End Property

    Protected _fileSelectorList As FileSelector
    ''' <summary>
    ''' The same FileSelector instance that the interaction layer holds. The add and remove commands
    ''' change its SelectedFiles and IsButtonOkEnabled directly.
    ''' </summary>
    Public Property FileSelectorList() As FileSelector
        Get
            Return _fileSelectorList
        End Get
        Set(value As FileSelector)
            _fileSelectorList = value
            RaisePropertyChanged("FileSelectorList")
        End Set
    End Property


    ''' <summary>
    ''' The file selector commands below are built in the constructor and exposed read-only.
    ''' </summary>
    Private _addFile As DelegateCommand
    Public ReadOnly Property AddFile() As DelegateCommand
        Get
            Return _addFile
        End Get
    End Property

    Private _addAllFiles As DelegateCommand
    Public ReadOnly Property AddAllFiles() As DelegateCommand
        Get
            Return _addAllFiles
        End Get
    End Property

    Private _removeFile As DelegateCommand
    Public ReadOnly Property RemoveFile() As DelegateCommand
        Get
            Return _removeFile
        End Get
    End Property

    Private _removeAllFiles As DelegateCommand
    Public ReadOnly Property RemoveAllFiles() As DelegateCommand
        Get
            Return _removeAllFiles
        End Get
    End Property

    Private _cancelFileSelector As DelegateCommand
    Public ReadOnly Property CancelFileSelector() As DelegateCommand
        Get
            Return _cancelFileSelector
        End Get
    End Property

    Private _oKFileSelector As DelegateCommand
    Public ReadOnly Property OKFileSelector() As DelegateCommand
        Get
            Return _oKFileSelector
        End Get
    End Property


#End Region

#Region "Images"
    Public ReadOnly Property ImageLogoCompanyUrl As String
        Get
            Dim logoUrl As String
            Dim logoPath As String = String.Format("{0}Repository\Custom\Logo.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(logoPath) Then
                logoUrl = String.Format("file:///{0}", logoPath)
            Else
                logoUrl = String.Format("/{0};component/Images/Logo.png", My.Application.Info.AssemblyName)
            End If

            Return logoUrl
        End Get
    End Property

    ''' <summary>
    ''' Same override rule as ImageLogoCompanyUrl, using LogoApp.png.
    ''' </summary>
    Public ReadOnly Property ImageLogoAppUrl As String
        Get
            Dim logoAppUrl As String
            Dim logoAppPath As String = String.Format("{0}Repository\Custom\LogoApp.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(logoAppPath) Then
                logoAppUrl = String.Format("file:///{0}", logoAppPath)
            Else
                logoAppUrl = String.Format("/{0};component/Images/LogoApp.png", My.Application.Info.AssemblyName)
            End If

            Return logoAppUrl
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the page button image.
    ''' </summary>
    Public ReadOnly Property ImagePageUrl As String
        Get
            Dim path As String
            Dim logoAppPath As String = String.Format("{0}Repository\Custom\button_page.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(logoAppPath) Then
                path = String.Format("file:///{0}", logoAppPath)
            Else
                path = String.Format("/{0};component/Images/button_page.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the parameters button image.
    ''' </summary>
    Public ReadOnly Property ImageParameterUrl As String
        Get
            Dim path As String
            Dim logoAppPath As String = String.Format("{0}Repository\Custom\button_parameters.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(logoAppPath) Then
                path = String.Format("file:///{0}", logoAppPath)
            Else
                path = String.Format("/{0};component/Images/button_parameters.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the command button image.
    ''' </summary>
    Public ReadOnly Property ImageCommandUrl As String
        Get
            Dim path As String
            Dim pathApp As String = String.Format("{0}Repository\Custom\button_command.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(pathApp) Then
                path = String.Format("file:///{0}", pathApp)
            Else
                path = String.Format("/{0};component/Images/button_command.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the events button image.
    ''' </summary>
    Public ReadOnly Property ImageEventUrl As String
        Get
            Dim path As String
            Dim pathApp As String = String.Format("{0}Repository\Custom\button_events.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(pathApp) Then
                path = String.Format("file:///{0}", pathApp)
            Else
                path = String.Format("/{0};component/Images/button_events.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the alarm button image.
    ''' </summary>
    Public ReadOnly Property ImageAlarmUrl As String
        Get
            Dim path As String
            Dim pathApp As String = String.Format("{0}Repository\Custom\button_alarm.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(pathApp) Then
                path = String.Format("file:///{0}", pathApp)
            Else
                path = String.Format("/{0};component/Images/button_alarm.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, applied to the icon file.
    ''' </summary>
    Public ReadOnly Property ImageFaviconUrl As String
        Get
            Dim path As String
            Dim pathApp As String = String.Format("{0}Repository\Custom\favicon.ico", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(pathApp) Then
                path = String.Format("file:///{0}", pathApp)
            Else
                path = String.Format("/{0};component/Images/favicon.ico", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Same override rule, for the top banner image.
    ''' </summary>
    Public ReadOnly Property ImageTop As String
        Get
            Dim path As String
            Dim logoAppPath As String = String.Format("{0}Repository\Custom\Top.png", AppDomain.CurrentDomain.BaseDirectory)
            If IO.File.Exists(logoAppPath) Then
                path = String.Format("file:///{0}", logoAppPath)
            Else
                path = String.Format("/{0};component/Images/Top.png", My.Application.Info.AssemblyName)
            End If
            Return path
        End Get
    End Property

    ''' <summary>
    ''' No override here: the path always points into Images under the base directory, and the
    ''' file's existence is not checked.
    ''' </summary>
    Public ReadOnly Property ImageExportXls As String
        Get
            Dim path As String
            path = String.Format("{0}Images\IcoExcel.png", AppDomain.CurrentDomain.BaseDirectory)
            Return path
        End Get
    End Property

    ''' <summary>
    ''' Like ImageExportXls, a fixed path with no override and no existence check.
    ''' </summary>
    Public ReadOnly Property ImageDisconnected As String
        Get
            Dim path As String
            path = String.Format("{0}Images\disconnected.png", AppDomain.CurrentDomain.BaseDirectory)
            Return path
        End Get
    End Property

#End Region

    Protected _infoPage As InfoPage
    ''' <summary>
    ''' Page information object, replaced whole and notified.
    ''' </summary>
    Public Property InfoPage() As InfoPage
        Get
            Return _infoPage
        End Get
        Set(ByVal value As InfoPage)
            _infoPage = value
            RaisePropertyChanged("InfoPage")
        End Set
    End Property

    Protected _deviceLanguage As DeviceLanguage
    ''' <summary>
    ''' Single language value, notified on change.
    ''' </summary>
    Public Property DeviceLanguage() As DeviceLanguage
        Get
            Return _deviceLanguage
        End Get
        Set(ByVal value As DeviceLanguage)
            _deviceLanguage = value
            RaisePropertyChanged("DeviceLanguage")
        End Set
    End Property

    Protected _deviceLanguageSelected As DeviceLanguage
    ''' <summary>
    ''' Language chosen in the view, kept separate from DeviceLanguage.
    ''' </summary>
    Public Property DeviceLanguageSelected() As DeviceLanguage
        Get
            Return _deviceLanguageSelected
        End Get
        Set(ByVal value As DeviceLanguage)
            _deviceLanguageSelected = value
            RaisePropertyChanged("DeviceLanguageSelected")
        End Set
    End Property

    Protected _deviceLanguages As DeviceLanguages
    ''' <summary>
    ''' Starts from the interaction layer's list. The Device setter resets it to Nothing when a
    ''' stored device is selected.
    ''' </summary>
    Public Property DeviceLanguages() As DeviceLanguages
        Get
            Return _deviceLanguages
        End Get
        Set(ByVal value As DeviceLanguages)
            _deviceLanguages = value
            RaisePropertyChanged("DeviceLanguages")
        End Set
    End Property

    Protected _imageLogoSource As ImageSource
    ''' <summary>
    ''' Image source for the logo, notified on change.
    ''' </summary>
    Public Property ImageLogoSource() As ImageSource
        Get
            Return _imageLogoSource
        End Get
        Set(ByVal value As ImageSource)
            _imageLogoSource = value
            RaisePropertyChanged("ImageLogoSource")
        End Set
    End Property

#Region "MenuMeasure Control"
    Private _image As System.Windows.Media.Imaging.BitmapImage
    Private _menusMeasures As ObservableCollection(Of MenuMeasure)
    ''' <summary>
    ''' A non-empty list selects its first entry through MenuMeasuresSelected, which immediately
    ''' requests that page. An empty list or Nothing keeps the previous selection. The selection's
    ''' notification is raised before "MenusMeasures".
    ''' </summary>
    Public Property MenusMeasures() As ObservableCollection(Of MenuMeasure)
        Get
            Return _menusMeasures
        End Get
        Set(ByVal value As ObservableCollection(Of MenuMeasure))
            _menusMeasures = value
            If _menusMeasures IsNot Nothing AndAlso _menusMeasures.Count > 0 Then
                MenuMeasuresSelected = _menusMeasures(0)
            End If
            RaisePropertyChanged("MenusMeasures")
        End Set
    End Property

    Private _menuMeasuresSelected As MenuMeasure
    ''' <summary>
    ''' Choosing an entry sends a PAGE_LOAD_MENU request carrying the menu and page ids. It then
    ''' blanks the page, hides the browser and sets IsBusy until the answer arrives. Nothing, or no
    ''' menu list, only stores and notifies. Choosing the same entry again sends a new request,
    ''' since there is no change check.
    ''' </summary>
    Public Property MenuMeasuresSelected() As MenuMeasure
        Get
            Return _menuMeasuresSelected
        End Get
        Set(ByVal value As MenuMeasure)
            _menuMeasuresSelected = value
            If _menuMeasuresSelected IsNot Nothing AndAlso _menusMeasures IsNot Nothing Then
                _log.Info(String.Format("{0} Requested New Page to load with ID: {1} and PageIndicator ID: {2}", Utility.whoIAm(MethodBase.GetCurrentMethod), _menuMeasuresSelected.IdMenuMeasure, _menuMeasuresSelected.IdMenuPagina))
                Dim requestItem As New QueueItem(QueueItem.ITEM_TYPE.PAGE_LOAD_MENU)
                requestItem.IdMenuMeasure = _menuMeasuresSelected.IdMenuMeasure
                requestItem.IdPageIndicators = _menuMeasuresSelected.IdMenuPagina
                ' This needs createQueues to have produced _requestQueue. The item goes to the
                ' channel thread, which answers on _answerQueue.
                _requestQueue.enqueue(requestItem)
                ' Set through the field, so no notification is raised for IsNew.
                _isNew = True
                HtmlString = String.Empty
                JavascriptFunctions = String.Empty
                BrowserVisibility = Visibility.Collapsed
                IsBusy = True
            End If
            RaisePropertyChanged("MenuMeasuresSelected")
        End Set
    End Property

    Private _isClickableMenuMeasures As Boolean
    ''' <summary>
    ''' Whether the measure menu accepts clicks, notified on change.
    ''' </summary>
    Public Property IsClickableMenuMeasures() As Boolean
        Get
            Return _isClickableMenuMeasures
        End Get
        Set(ByVal value As Boolean)
            _isClickableMenuMeasures = value
            RaisePropertyChanged("IsClickableMenuMeasures")
        End Set
    End Property
#End Region

#Region "MenusParameters"
    ''' <summary>
    ''' Parameter menu list, replaced whole and notified.
    ''' </summary>
    Protected _menusParameters As ObservableCollection(Of MenuParameter)
    Public Property MenusParameters() As ObservableCollection(Of MenuParameter)
        Get
            Return _menusParameters
        End Get
        Set(ByVal value As ObservableCollection(Of MenuParameter))
            _menusParameters = value
            RaisePropertyChanged("MenusParameters")
        End Set
    End Property

    ''' <summary>
    ''' Selection state for the parameter menu, kept without notification.
    ''' </summary>
    Protected _isMenuParametersSelected As Boolean
    Protected _menuSelected As MenuParameter
#End Region

#Region "MeasuresOffline"
    ''' <summary>
    ''' Taken from the interaction layer in the constructor.
    ''' </summary>
    Protected _measuresOffline As ObservableCollection(Of MeasureOffline)
    Protected _measureOfflineSelected As MeasureOffline
#End Region

    ''' <summary>
    ''' Parameter data used by the parameter views: all known parameters, those read from the
    ''' device, and the result of comparing the two.
    ''' </summary>
    Protected _parametersAll As Hashtable
    Protected _parametersAllFromDevice As List(Of Parameter)
    Protected _comparingParametersResult As Dictionary(Of Parameter, Object)
    ''' <summary>
    ''' The current parameter list, the selected parameter and the choices of an enumerated
    ''' parameter.
    ''' </summary>
    Protected _parameters As ObservableCollection(Of Parameter)
    Protected _parameterSelected As Parameter
    Protected _parameterEnumerator As ObservableCollection(Of ComboboxListValue)
    '' Variabili di visibilita
    Protected _parameterSelectedEnumVisibility As Visibility
    ''' <summary>
    ''' One visibility per editor kind, so the view shows only the editor that fits the selected
    ''' parameter.
    ''' </summary>
    Protected _parameterSelectedNumVisibility As Visibility
    Protected _parameterSelectedNumExtVisibility As Visibility
    Protected _parameterSelectedIpVisibility As Visibility
    Protected _parameterSelectedCkbVisibility As Visibility
    Protected _parameterSelectedStrVisibility As Visibility
    Protected _parameterSelectedCosVisibility As Visibility
    Protected _parameterMinValueOffCosVisibility As Visibility
    Protected _parameterMinValueVisibility As Visibility
    Protected _parameterMaxValueVisibility As Visibility
    Protected _parameterDefaultVisibility As Visibility
    '' Variabili che indicano le proprieta di visibilita
    Protected _parameterFormatString As String
    ''' <summary>
    ''' Step used when the selected parameter's value is changed, next to its format string and edit
    ''' permission.
    ''' </summary>
    Protected _parameterIncrement As Double
    Protected _parameterModifyEnabled As Boolean
    Protected _sensors As Sensors
    Protected _reloadChartRequested As Boolean

    ''' <summary>
    ''' WithEvents lets this class handle the channel's events with Handles clauses. Assigning a new
    ''' instance moves those handlers to it.
    ''' </summary>
    Protected WithEvents _channelClass As ChannelClass
    ''' <summary>
    ''' Thread handle kept for the view model's work.
    ''' </summary>
    Protected _t As System.Threading.Thread
    ''' <summary>
    ''' These hold the same objects as the interaction layer (see the constructor).
    ''' </summary>
    Protected _serialPort As IO.Ports.SerialPort
    Protected _socket As Net.Sockets.Socket
    Protected _hidDevice As HidLibrary.HidDevice
    ''' <summary>
    ''' Both queues are WithEvents, so reassigning them also rewires any Handles clauses.
    ''' attachQueues hands these same instances back to the channel.
    ''' </summary>
    Protected WithEvents _requestQueue As ObservableQueue
    Protected WithEvents _answerQueue As ObservableQueue
    Protected _thermProtection As Protection
    ''' <summary>
    ''' Messages of trended measures, keyed by an Integer id.
    ''' </summary>
    Protected _trendingMeasures As Dictionary(Of Integer, ModbusProtocol.Message)
    Protected _moreAdapterConnectedToPc As Boolean
    ''' <summary>
    ''' openBehindUserPassword reads this. Nothing counts as not authenticated.
    ''' </summary>
    Protected _user As User
    Private _validationErrorMessage As String
    Protected _waveforms As WaveForms

#Region "Menu commands"
    ''' <summary>
    ''' Every menu entry is always enabled; openWindow itself sends a request that needs a device to
    ''' the device list while none is selected.
    ''' </summary>
    Public Function Menu_CanExecute() As Boolean
        Return True
    End Function

    Public Sub MenuHome_Execute()
        ' The window opens through the interaction layer, which decides how it is shown and what
        ' its view model is.
        Application.InteractionLayer.openWindow(GetType(ViewHome))
    End Sub

    Public Sub MenuAlarmView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewAlarm))
    End Sub

    ''' <summary>
    ''' As ViewModelChannels.ChannelNew: the editor starts from an empty channel and no device.
    ''' </summary>
    Public Sub MenuChannelNew_Execute()
        ' Channel = Nothing runs the Channel setter even when no channel was set, so
        ' disconnect(False) is called. Device = Nothing then runs with _device already Nothing, so
        ' it only clears the channel again and notifies. The two lines after it push the same
        ' Nothing values to the interaction layer.
        Channel = Nothing
        Device = Nothing
        Application.InteractionLayer.Channel = _channel
        Application.InteractionLayer.Device = _device
        Application.InteractionLayer.openWindow(GetType(ViewChannel))
    End Sub

    Public Sub MenuChannelView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewChannels))
    End Sub

    ''' <summary>
    ''' As ViewModelCharts.ChartNew: no chart is left selected for the editor.
    ''' </summary>
    Public Sub MenuChartNew_Execute()
        ' Only the shared chart is cleared; this view model's _chart keeps its value.
        Application.InteractionLayer.Chart = Nothing
        Application.InteractionLayer.openWindow(GetType(ViewChart))
    End Sub

    Public Sub MenuChartView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewCharts))
    End Sub

    Public Sub MenuCommandView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewCommand))
    End Sub

    ''' <summary>
    ''' As ViewModelDevices.DeviceNew: the editor starts with no device, channel or copy.
    ''' </summary>
    Public Sub MenuDeviceNew_Execute()
        ' The temporary device copy is cleared too, so the editor shows no leftover values.
        Application.InteractionLayer.CurrentTmpDevice = Nothing
        Application.InteractionLayer.Channel = Nothing
        Application.InteractionLayer.Device = Nothing
        Application.InteractionLayer.openWindow(GetType(ViewDevice))
    End Sub

    Public Sub MenuDeviceView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewDevices))
    End Sub

    Public Sub MenuEventView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewEvent))
    End Sub

    Public Sub MenuLogView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewLog))
    End Sub

    Public Sub MenuPageView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewPage))
    End Sub

    Public Sub MenuTrendView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewTrend))
    End Sub

    Public Sub MenuParameterView_Execute()
        Application.InteractionLayer.openWindow(GetType(ViewParameter))
    End Sub

    Public Sub MenuUtilityUser_Execute()
        ' The user, driver and culture utilities all go through the password check below.
        openBehindUserPassword(GetType(ViewUser))
    End Sub

    Public Sub MenuUtilityDriver_Execute()
        openBehindUserPassword(GetType(ViewDriver))
    End Sub

    Public Sub MenuUtilityCulture_Execute()
        openBehindUserPassword(GetType(ViewCulture))
    End Sub

    ''' <summary>
    ''' An authenticated user goes straight to the utility. Otherwise the user password is asked,
    ''' and ViewModelUserPassword opens LastRequestedView (the window's type name) once it matches.
    ''' </summary>
    Private Sub openBehindUserPassword(viewType As Type)
        Try
            ' With _user Nothing or not authenticated, the password window is shown instead of the
            ' utility.
            If _user IsNot Nothing AndAlso _user.IsAuthenticated Then
                Application.InteractionLayer.openWindow(viewType)
            Else
                ' Both values are set before the password window opens, so it can read the level
                ' and the target view as soon as it starts.
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER
                Application.InteractionLayer.LastRequestedView = viewType.Name
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
#End Region

#Region "Password, cancel and reconnect commands"
    Public Function SetUserLevelPassword_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' With the level undefined, the password window accepts the device's advanced or user password
    ''' or the application user's one, and sets the level that the password matched.
    ''' </summary>
    Public Sub SetUserLevelPassword_Execute()
        ' The undefined level makes the password window decide the level from the password entered
        ' (see the summary above).
        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.PASSWORD_LEVEL_UNDEFINED
        Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
    End Sub

    Public Function Cancel_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Closes the window this view model is the data context of.
    ''' </summary>
    Public Sub Cancel_Execute()
        Try
            ' Windows are matched by reference to this instance, and the loop stops at the first
            ' match. If no window uses this view model, nothing is closed.
            For Each w As Window In Application.Current.Windows
                If w.DataContext Is Me Then
                    ' The close request goes through the interaction layer by window type, not
                    ' through the window object.
                    Application.InteractionLayer.closeWindows(w.GetType())
                    Exit For
                End If
            Next
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function Reconnect_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Disconnects an open channel; otherwise connects again and checks the device with a
    ''' keep-alive, whose answer sets the status that ConnectLabel shows.
    ''' </summary>
    Public Sub Reconnect_Execute()
        Try
            ' This reads _device directly, so a device must be selected before the command runs.
            If _device.IsChannelOpen Then
                disconnect(False)
            Else
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                ' The keep-alive is queued after connect, so it travels on the newly opened
                ' connection.
                _requestQueue.enqueue(New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE))
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
#End Region

#Region "Files selector commands"
    ''' <summary>
    ''' The lists are FileSelectorList's: a file of AvailableFiles is added to SelectedFiles once
    ''' (matched by name) and removed from there; OK is enabled while something is selected.
    ''' </summary>
    Public Function FileSelector_CanExecute() As Boolean
        Return True
    End Function

    Public Sub AddFile_Execute()
        Try
            ' With nothing highlighted the command does nothing, even though it is always enabled.
            If FileObjAvailableSelectedItem Is Nothing Then Exit Sub
            addSelectedFile(FileObjAvailableSelectedItem)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Sub AddAllFiles_Execute()
        Try
            ' Files already selected under the same name are skipped by addSelectedFile, so
            ' running this twice adds nothing new.
            For Each f As FileClass In FileSelectorList.AvailableFiles
                addSelectedFile(f)
            Next
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Sub RemoveFile_Execute()
        Try
            If FileObjSelectedSelectedItem Is Nothing Then Exit Sub
            ' The item is removed by reference. OK is then recomputed, so removing the last file
            ' disables it.
            FileSelectorList.SelectedFiles.Remove(FileObjSelectedSelectedItem)
            FileSelectorList.IsButtonOkEnabled = FileSelectorList.SelectedFiles.Count > 0
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Sub RemoveAllFiles_Execute()
        Try
            FileSelectorList.SelectedFiles.Clear()
            ' Clearing the whole selection always disables OK.
            FileSelectorList.IsButtonOkEnabled = False
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Sub CancelFileSelector_Execute()
        ' Closes the selector without changing SelectedFiles, so the selection is still there next
        ' time.
        Application.InteractionLayer.closeWindows(GetType(FileSelectorControl))
    End Sub

    Private Sub addSelectedFile(file As FileClass)
        ' Duplicates are judged by Name, so a different FileClass object with an existing name is
        ' not added. OK is enabled in every case, because at least one file is then selected.
        If Not FileSelectorList.SelectedFiles.Any(Function(x) x.Name = file.Name) Then
            FileSelectorList.SelectedFiles.Add(file)
        End If
        FileSelectorList.IsButtonOkEnabled = True
    End Sub
#End Region

End Class
