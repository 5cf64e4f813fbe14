' Holds the session state that windows and view models share: the selected device and channel, the
' connection objects, the user, the date range, the log settings, and the dictionaries of
' localized texts, enumerator descriptions and settings. The lookup methods read those
' dictionaries by composite keys, and on a miss they log and return an empty string, "???" or
' Nothing rather than throwing. Navigation goes through openWindow, which moves to the UI
' dispatcher, shows an already open window of the requested type, or else creates it. A main
' window closes all other windows and is shown with Show, while a dialog opens with ShowDialog
' over the first application window. Window geometry passes from the closing main window to the
' next through one shared structure, and the ChannelClass worker runs on its own thread, which
' this class starts, stops and restarts.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.IO.Ports
Imports System.Windows
Imports System.Net.Sockets
Imports System.Data
Imports HidLibrary
Imports Common
Imports System.Threading
Imports QuavaTo.ViewModelLog
Imports log4net
Imports System.Reflection

''' <summary>
''' One instance serves the whole application, reached as Application.InteractionLayer, the way
''' openWindowMethod and refreshCurrentMainWindowAfterDeviceAdd reach it.
''' </summary>
Public Class InteractionLayer

#Region "Private Member"

    Private _langCodePage As UInt32 = 1252
    ''' <summary>
    ''' Logger named after this class. Most catch blocks below write the message and stack trace
    ''' here instead of rethrowing, so failures show up in the log rather than to the caller.
    ''' </summary>
    Private _log As log4net.ILog = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Selected channel. initWindow reads its Type to decide whether the CX01 reconnect steps
    ''' apply, and setLastDeviceAndChannel loads it from the chosen device's IdCanale.
    ''' </summary>
    Private _channel As Channel = Nothing
    Private _chart As Chart = Nothing
    Private _dateFrom As Date? = Nothing
    Private _dateTo As Date? = Nothing
    ''' <summary>
    ''' Selected device. While it is Nothing, openWindowMethod opens only the windows in its
    ''' allow-list and sends every other request to ViewDevices.
    ''' </summary>
    Private _device As Device = Nothing

    ''' <summary>
    ''' Cache that the Devices getter fills from Model. Setting it to Nothing, or leaving it empty,
    ''' makes the next read reload it.
    ''' </summary>
    Private _devices As ObservableCollection(Of Device) = Nothing

    Private _measureOfflineLastReadingType As LAST_READING_TYPE = LAST_READING_TYPE.READ_NOTHING
    Private _measuresOffline As ObservableCollection(Of MeasureOffline) = Nothing
    Private _socket As Socket = Nothing
    Private _serialPort As SerialPort = Nothing
    Private _hidDevice As HidDevice = Nothing

    ''' <summary>
    ''' Worker that startChannelClass creates and stopChannelClass drops. initWindow closes and
    ''' requests its connection when the user moves to or from ViewCommand, and
    ''' ResetMessagesAndQueue clears its Messages and RequestQueue.
    ''' </summary>
    Private _channelClass As ChannelClass = Nothing
    Private _user As User = Nothing
    Private _dataLog As DataView = Nothing
    Private _lastRequestedView As String = Nothing

    'impostazioni elaborate lato client
    Private _samplingIntervalHour As Integer? = Nothing
    Private _samplingIntervalMinute As Integer? = Nothing
    Private _samplingIntervalSecond As Integer? = Nothing
    Private _logDaylightSavingTimeEnabled As Int64 = 0
    Private _logSyncWithClockEnabled As Int64 = 0

    'comparing result
    Private _comparingParametersResult As Dictionary(Of Parameter, Object) = Nothing
    Private _deviceLanguages As DeviceLanguages = Nothing
    Private _filesSelectorList As FileSelector = Nothing

    ''' <summary>
    ''' Type of the last window passed to initWindow; dialogs never change it. initWindow compares
    ''' the old value against ViewCommand before overwriting it, openWindowMethod uses it to
    ''' reattach queues after a dialog, and refreshCurrentMainWindowAfterDeviceAdd uses it to find
    ''' the window to rebuild.
    ''' </summary>
    Private _currentMainWindow As Type = Nothing
    ''' <summary>
    ''' When True, openWindowMethod skips showExistingForm, so a second window of an already open
    ''' type gets built. Only refreshCurrentMainWindowAfterDeviceAdd sets it, and its Finally always
    ''' clears it again.
    ''' </summary>
    Private _forceWindowReopen As Boolean = False

#End Region

#Region "Public Property"

    Public Property Channel As Channel
        Get
            Return _channel
        End Get
        Set(value As Channel)
            _channel = value
        End Set
    End Property

    Public Property Chart As Chart
        Get
            Return _chart
        End Get
        Set(value As Chart)
            _chart = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only from outside; only initWindow assigns the backing field.
    ''' </summary>
    Public ReadOnly Property CurrentMainWindow As Type
        Get
            Return _currentMainWindow
        End Get
    End Property

    Public Property DateFrom As Date?
        Get
            Return _dateFrom
        End Get
        Set(value As Date?)
            _dateFrom = value
        End Set
    End Property

    Public Property DateTo As Date?
        Get
            Return _dateTo
        End Get
        Set(value As Date?)
            _dateTo = value
        End Set
    End Property

    ''' <summary>
    ''' Before replacing the device, the setter remembers the outgoing device's id in
    ''' LastIdDispositivo, but only when that id is not 0. Example: replacing device 7 with Nothing
    ''' leaves LastIdDispositivo = 7, while replacing a device whose id is 0 leaves the earlier
    ''' value in place. setLastDeviceAndChannel writes _device directly and so does not update it.
    ''' </summary>
    Public Property Device As Device
        Get
            Return _device
        End Get
        Set(value As Device)
            If _device IsNot Nothing Then
                If _device.IdDispositivo <> 0 Then
                    LastIdDispositivo = _device.IdDispositivo
                End If
            End If
            _device = value
        End Set
    End Property

    Public Property CurrentTmpDevice As Device = Nothing

    Public Property Devices As ObservableCollection(Of Device)
        Get
            ' A Nothing or empty collection both trigger a reload from Model. A database with no
            ' devices therefore queries Model on every read, and assigning Nothing (as
            ' refreshCurrentMainWindowAfterDeviceAdd does) forces a fresh list on the next read.
            If _devices Is Nothing OrElse _devices.Count = 0 Then
                _devices = Model.selectAllDispositivo()
            End If
            Return _devices
        End Get
        Set(value As ObservableCollection(Of Device))
            _devices = value
        End Set
    End Property

    ''' <summary>
    ''' Updated only by the Device setter, as the id of the device that was selected before the
    ''' current one.
    ''' </summary>
    Public Property LastIdDispositivo As Int64 = 0

    Public Property MeasuresOffline As ObservableCollection(Of MeasureOffline)
        Get
            Return _measuresOffline
        End Get
        Set(value As ObservableCollection(Of MeasureOffline))
            _measuresOffline = value
        End Set
    End Property

    Public Property MeasureOfflineLastReadingType As ViewModelLog.LAST_READING_TYPE
        Get
            Return _measureOfflineLastReadingType
        End Get
        Set(value As ViewModelLog.LAST_READING_TYPE)
            _measureOfflineLastReadingType = value
        End Set
    End Property

    Public Property Socket As Socket
        Get
            Return _socket
        End Get
        Set(value As Socket)
            _socket = value
        End Set
    End Property

    Public Property SerialPort As System.IO.Ports.SerialPort
        Get
            Return _serialPort
        End Get
        Set(value As System.IO.Ports.SerialPort)
            _serialPort = value
        End Set
    End Property

    Public Property HIDDevice As HidDevice
        Get
            Return _hidDevice
        End Get
        Set(value As HidDevice)
            _hidDevice = value
        End Set
    End Property

    Public Property ChannelClass As ChannelClass
        Get
            Return _channelClass
        End Get
        Set(value As ChannelClass)
            _channelClass = value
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

    Public Property DataLog As DataView
        Get
            Return _dataLog
        End Get
        Set(value As DataView)
            _dataLog = value
        End Set
    End Property

    Public Property DeviceLanguages As DeviceLanguages
        Get
            Return _deviceLanguages
        End Get
        Set(value As DeviceLanguages)
            _deviceLanguages = value
        End Set
    End Property

    Public Property FilesSelectorList As FileSelector
        Get
            Return _filesSelectorList
        End Get
        Set(value As FileSelector)
            _filesSelectorList = value
        End Set
    End Property

    Public Property LastRequestedView As String
        Get
            Return _lastRequestedView
        End Get
        Set(value As String)
            _lastRequestedView = value
        End Set
    End Property

    Public Property SamplingIntervalHour As Integer?
        Get
            Return _samplingIntervalHour
        End Get
        Set(value As Integer?)
            _samplingIntervalHour = value
        End Set
    End Property

    Public Property SamplingIntervalMinute As Integer?
        Get
            Return _samplingIntervalMinute
        End Get
        Set(value As Integer?)
            _samplingIntervalMinute = value
        End Set
    End Property

    Public Property SamplingIntervalSecond As Integer?
        Get
            Return _samplingIntervalSecond
        End Get
        Set(value As Integer?)
            _samplingIntervalSecond = value
        End Set
    End Property

    Public Property LogDaylightSavingTimeEnabled As Int64
        Get
            Return _logDaylightSavingTimeEnabled
        End Get
        Set(value As Int64)
            _logDaylightSavingTimeEnabled = value
        End Set
    End Property

    Public Property LogSyncWithClockEnabled As Int64
        Get
            Return _logSyncWithClockEnabled
        End Get
        Set(value As Int64)
            _logSyncWithClockEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Together with UserChangePassword, decides which title openWindowMethod gives the
    ''' ViewUserPassword dialog.
    ''' </summary>
    Public Property LastPasswordLevel As Common.Constants.PASSWORD_LEVEL = Common.Constants.PASSWORD_LEVEL.NONE

    Public Property UserChangePassword As Common.Constants.USER_CHANGE_PASSWORD = Common.Constants.USER_CHANGE_PASSWORD.NO_CHANGE

    Public Property ComparingParametersResult As Dictionary(Of Parameter, Object)
        Get
            Return _comparingParametersResult
        End Get
        Set(value As Dictionary(Of Parameter, Object))
            _comparingParametersResult = value
        End Set
    End Property

    Public Property UserDefaultSaveFolder As String = ""

    Public Property ApplicationTitle As String = ""

    Public Property RunSwMode As Common.Constants.SW_MODE = Common.Constants.SW_MODE.VIEWER_ENABLED

    Public Property ReloadDevices As Boolean = False

    Public Property LastIdDeviceConnected As Int64? = Nothing

    ''' <summary>
    ''' Starts at CLOSED_BY_USER_OR_ON_ERROR. initWindow sets the separate ConnectionClosedReason on
    ''' the ChannelClass, not this property.
    ''' </summary>
    Public Property ClosedReason As ChannelClass.CONNECTION_CLOSED_REASON = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR

    ''' <summary>
    ''' Auto-properties name their store with a leading underscore, and VB names ignore case, so
    ''' _measureEnumerator in getEnumeratorDescription is the store behind this property. The same
    ''' holds for the two enumerator dictionaries below, Resources and Settings. The enumerator keys
    ''' take the form "id_value".
    ''' </summary>
    Public Property MeasureEnumerator As Dictionary(Of String, MeasureEnumerator)

    Public Property ParameterEnumerator As Dictionary(Of String, MeasureEnumerator)

    Public Property ParameterCkbEnumerator As Dictionary(Of String, MeasureEnumerator)

    Public Property Resources As Dictionary(Of String, String)

    Public Property Colors As List(Of String)

    Public Property Settings As Dictionary(Of Int32, Setting)

    Public Property LangCodePage As UInt32
        Get
            Return _langCodePage
        End Get
        Set(value As UInt32)
            _langCodePage = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Reads the localized text for key. When the key is missing, Item throws, the key is logged,
    ''' and result stays String.Empty, so the caller gets an empty string. With no dictionary loaded
    ''' the result is also empty. "???" is returned only when the dictionary maps the key to
    ''' Nothing.
    ''' </summary>
    Public Function getResource(key As String) As String
        Dim result As String = String.Empty
        Try
            If _resources IsNot Nothing Then
                result = _resources.Item(key)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace} Missing key: {key}")
        Finally
            If result Is Nothing Then result = "???"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Builds the key as "id_valore", so id 12 with valore 3 looks up "12_3". A missing key throws
    ''' inside the Try, is logged, and returns an empty string, and the same happens when the entry
    ''' itself is Nothing. An entry whose Descrizione is Nothing yields "???".
    ''' </summary>
    Public Function getEnumeratorDescription(ByVal idMisuraEnumeratore As Int64, ByVal valore As Int64) As String
        Dim result As String = String.Empty
        Try
            If _measureEnumerator IsNot Nothing Then
                result = _measureEnumerator.Item(String.Format("{0}_{1}", idMisuraEnumeratore.ToString(), valore.ToString())).Descrizione
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If result Is Nothing Then result = "???"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Same lookup and fallbacks as getEnumeratorDescription, but against the parameter enumerator
    ''' dictionary.
    ''' </summary>
    Public Function getParameterEnumeratorDescription(ByVal idParametroEnumeratore As Int64, ByVal valore As Int64) As String
        Dim result As String = String.Empty
        Try
            If _parameterEnumerator IsNot Nothing Then
                result = _parameterEnumerator.Item(String.Format("{0}_{1}", idParametroEnumeratore.ToString(), valore.ToString())).Descrizione
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If result Is Nothing Then result = "???"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Treats valore as a bitmask and joins the descriptions of every set bit with "; ", lowest bit
    ''' first. Missing keys are skipped through ContainsKey, so they log nothing, and a valore of 0
    ''' returns an empty string. getMenuParameterCkbDescription is the single-bit counterpart.
    ''' </summary>
    Public Function getMenuParameterCkbDescriptions(ByVal idParametroEnumeratore As Int64, ByVal valore As Int64) As String
        Dim result As String = String.Empty
        Dim sBinValue As String = String.Empty
        Dim i As Integer = 0
        Dim objChk As MeasureEnumerator = Nothing
        Dim sMeasureEnumeratorKey As String = String.Empty
        Try
            If _parameterCkbEnumerator IsNot Nothing Then
                ' For a valore from 0 to 2^24-1 the padded string is exactly 24 characters, so
                ' character 23 - i is bit i. Example: 5 pads to ...0101, so i = 0 and i = 2 match,
                ' the keys are "id_0" and "id_2", and the result is "A; B".
                sBinValue = Convert.ToString(valore, 2).PadLeft(24, "0"c)
                For i = 0 To 23
                    If sBinValue(23 - i) = "1" Then
                        sMeasureEnumeratorKey = String.Format("{0}_{1}", idParametroEnumeratore.ToString(), i.ToString())
                        If _parameterCkbEnumerator.ContainsKey(sMeasureEnumeratorKey) Then
                            objChk = _parameterCkbEnumerator.Item(sMeasureEnumeratorKey)
                            If objChk IsNot Nothing Then
                                ' The separator goes in only once result already holds text, so no
                                ' leading "; " appears.
                                result += If(result <> String.Empty, "; ", "") + objChk.Descrizione
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If result Is Nothing Then result = "???"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Looks up one entry whose key uses valore directly as the bit position, e.g. id 8 with valore
    ''' 2 gives "8_2". A missing key returns an empty string without logging.
    ''' </summary>
    Public Function getMenuParameterCkbDescription(ByVal idParametroEnumeratore As Int64, ByVal valore As Int64) As String
        Dim result As String = String.Empty
        Dim objChk As MeasureEnumerator = Nothing
        Dim sMeasureEnumeratorKey As String = String.Empty
        Try
            If _parameterCkbEnumerator IsNot Nothing Then
                sMeasureEnumeratorKey = String.Format("{0}_{1}", idParametroEnumeratore.ToString(), valore.ToString())
                If _parameterCkbEnumerator.ContainsKey(sMeasureEnumeratorKey) Then
                    objChk = _parameterCkbEnumerator.Item(sMeasureEnumeratorKey)
                    If objChk IsNot Nothing Then result = objChk.Descrizione
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If result Is Nothing Then result = "???"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Returns the cached Setting for idKey. With no dictionary loaded it returns Nothing without
    ''' logging. An unknown id throws inside Item, which is logged with the id, and it also returns
    ''' Nothing.
    ''' </summary>
    Public Function getSetting(idKey As Integer) As Setting
        Dim result As Setting = Nothing
        Try
            If _settings IsNot Nothing Then
                result = _settings.Item(idKey)
            End If
        Catch ex As Exception
            result = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace} Missing key setting: {idKey}")
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Changes only a setting that already exists in the cache; for an unknown id nothing is saved
    ''' and only getSetting's log entry remains. Both values are overwritten, so passing Nothing for
    ''' one clears it. The cached object is edited in place before Model.saveImpostazione persists
    ''' it, so later getSetting calls see the new values.
    ''' </summary>
    Public Sub saveSetting(idKey As Integer, valueInt As Int64?, valueString As String)
        Dim objImpostazione As Setting = Nothing
        Try
            objImpostazione = getSetting(idKey)
            If objImpostazione IsNot Nothing Then
                objImpostazione.ValoreInt = valueInt
                objImpostazione.ValoreString = valueString
                Model.saveImpostazione(objImpostazione)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Picks the device whose id is stored in setting 1's ValoreInt, and falls back to the device
    ''' with the highest IdDispositivo when that setting, its value or the device is missing.
    ''' Example: with ids 2, 5 and 9 and a stored 7, the result is device 9. With no devices, Max
    ''' throws, the error is logged, and Nothing is returned.
    ''' </summary>
    Public Function getLastDeviceFromSetting() As Device
        Dim result As Device = Nothing
        Dim oSetting As Setting = Nothing
        Try
            Dim devices As List(Of Device) = Model.selectAllDispositivo().ToList()
            oSetting = getSetting(1)
            If oSetting IsNot Nothing Then
                If oSetting.ValoreInt.HasValue AndAlso Not devices Is Nothing Then
                    result = devices.FirstOrDefault(Function(dev As Device) dev.IdDispositivo = oSetting.ValoreInt.Value)
                End If
            End If
            If result Is Nothing AndAlso Not devices Is Nothing Then
                Dim maxId = devices.Max(Function(dev As Device) dev.IdDispositivo)
                result = devices.First(Function(dev As Device) dev.IdDispositivo = maxId)
            End If
        Catch ex As Exception
            result = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Writes _device rather than Device, so LastIdDispositivo stays as it was. When no device is
    ''' found, _device becomes Nothing and _channel keeps its previous value.
    ''' </summary>
    Public Sub setLastDeviceAndChannel()
        Try
            _device = getLastDeviceFromSetting()
            If _device IsNot Nothing Then
                _channel = Model.selectCanaleByIdCanale(_device.IdCanale)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' The one User of the session, which every view model takes in loadUser: the saved account,
    ''' or a new one in the start's culture while none is saved.
    ''' </summary>
    Public Sub setUser(culture As String)
        _user = If(Model.selectUtente(), New User With {.Culture = culture})
    End Sub

    ''' <summary>
    ''' Uses setting 3's ValoreString as the title, or the assembly name when that string is empty,
    ''' missing or unreadable. Every caption openWindowMethod builds starts with ApplicationTitle,
    ''' so until this runs captions begin with an empty title.
    ''' </summary>
    Public Sub setApplicationTitle()
        Dim objSetting As Setting = Nothing
        Try
            objSetting = getSetting(3)
            If objSetting IsNot Nothing AndAlso Not String.IsNullOrEmpty(objSetting.ValoreString) Then
                ApplicationTitle = objSetting.ValoreString
            Else
                ApplicationTitle = My.Application.Info.AssemblyName
            End If
        Catch ex As Exception
            ApplicationTitle = My.Application.Info.AssemblyName
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Setting 4's ValoreInt is assigned directly as the SW_MODE value. Any missing setting,
    ''' missing value or failure leaves VIEWER_ENABLED.
    ''' </summary>
    Public Sub setSwMode()
        Dim oSetting As Setting = Nothing
        Try
            oSetting = getSetting(4)
            If oSetting IsNot Nothing Then
                If oSetting.ValoreInt.HasValue Then
                    RunSwMode = oSetting.ValoreInt.Value
                Else
                    RunSwMode = Common.Constants.SW_MODE.VIEWER_ENABLED
                End If
            Else
                RunSwMode = Common.Constants.SW_MODE.VIEWER_ENABLED
            End If
        Catch ex As Exception
            RunSwMode = Common.Constants.SW_MODE.VIEWER_ENABLED
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a main window. On a CX01 channel it first adjusts the connection for the move
    ''' between windows, then records the window type and applies the title, style and saved
    ''' geometry on the UI thread. It runs after closeOthersWindows, so LoadWindowSettings sees the
    ''' geometry just saved from the window being replaced.
    ''' </summary>
    Private Sub initWindow(w As Window, title As String)
        Try
            If _channel IsNot Nothing Then
                If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    ' Leaving ViewCommand: this check reads the previous main window type, which
                    ' is why it must run before _currentMainWindow is overwritten below. The
                    ' default-with-reset setting is stored even when no reconnect follows, and an
                    ' open channel on a correct model is closed and requested again with it.
                    If _currentMainWindow IsNot Nothing AndAlso _currentMainWindow.Equals(GetType(ViewCommand)) Then
                        If _channelClass IsNot Nothing Then
                            _channelClass.Cx01ConnectionSettings = ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION_WITH_RESET
                            If _device IsNot Nothing AndAlso _device.IsChannelOpen AndAlso _device.IsModelCorrect Then
                                _channelClass.ConnectionClosedReason = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_SWITCH_FROM_TO_COMMANDS_WINDOW
                                _channelClass.closeConnection(False)
                                _channelClass.RequestConnection()
                            End If

                        End If
                    End If
                    ' Entering ViewCommand with an open channel on a correct model: the connection
                    ' is closed and requested again with high delays. If both the old and the new
                    ' window are ViewCommand (possible only on a forced reopen), both reconnects
                    ' run and the high-delay setting is the one left.
                    If _channelClass IsNot Nothing Then
                        If _device IsNot Nothing AndAlso _device.IsChannelOpen AndAlso _device.IsModelCorrect AndAlso w.GetType().Equals(GetType(ViewCommand)) Then
                            _channelClass.ConnectionClosedReason = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_SWITCH_FROM_TO_COMMANDS_WINDOW
                            _channelClass.closeConnection(False)
                            _channelClass.Cx01ConnectionSettings = ChannelClass.CX01_CONNECTION_SETTING.CONNECTION_WITH_HIGH_DELAYS
                            _channelClass.RequestConnection()
                        End If

                    End If
                End If
            End If
            _currentMainWindow = w.GetType()
            ' Window properties may only be set on the dispatcher thread, so a call from another
            ' thread is sent there with a synchronous Invoke.
            If Application.Current.Dispatcher.CheckAccess() Then
                With w
                    .Title = title
                    .Style = Application.Current.Resources("WindowStyle")
                    LoadWindowSettings(w)
                End With
            Else
                Application.Current.Dispatcher.Invoke(
                    Sub()
                        With w
                            .Title = title
                            .Style = Application.Current.Resources("WindowStyle")
                            LoadWindowSettings(w)
                        End With
                    End Sub
                )
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a dialog. The "modal" Tag makes SaveWindowSettings ignore its geometry, and
    ''' _currentMainWindow is left unchanged. No saved geometry is loaded into it.
    ''' </summary>
    Private Sub initModalWindow(w As Window, title As String)
        Try
            If Application.Current.Dispatcher.CheckAccess() Then
                With w
                    .Title = title
                    .ShowInTaskbar = False
                    .Tag = "modal"
                    Try
                        ' The owner is the first window in the application's collection, so the
                        ' dialog centers over it. If setting the owner throws, for instance when
                        ' there is no usable window, the error is swallowed and the dialog centers
                        ' on the screen instead.
                        .Owner = Application.Current.Windows(0)
                        .WindowStartupLocation = WindowStartupLocation.CenterOwner
                    Catch
                        .WindowStartupLocation = WindowStartupLocation.CenterScreen
                    End Try
                    .Style = Application.Current.Resources("ModalWindow")
                End With
            Else
                Application.Current.Dispatcher.Invoke(
                    Sub()
                        With w
                            .Title = title
                            .ShowInTaskbar = False
                            .Tag = "modal"
                            Try
                                .Owner = Application.Current.Windows(0)
                                .WindowStartupLocation = WindowStartupLocation.CenterOwner
                            Catch
                                .WindowStartupLocation = WindowStartupLocation.CenterScreen
                            End Try
                            .Style = Application.Current.Resources("ModalWindow")
                        End With
                    End Sub
                )
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Thread running _channelClass.run. startChannelClass replaces it and stopChannelClass aborts
    ''' and clears it.
    ''' </summary>
    Protected _t As Thread = Nothing

#Region "Public Function"

    ''' <summary>
    ''' Entry point for navigation from any thread. Invoke is synchronous and the dialog branches
    ''' use ShowDialog, so a call that opens a dialog returns only after that dialog closes.
    ''' </summary>
    Public Sub openWindow(type As Type)
        If Application.Current.Dispatcher.CheckAccess() Then
            openWindowMethod(type)
        Else
            Application.Current.Dispatcher.Invoke(
                Sub()
                    openWindowMethod(type)
                End Sub
            )
        End If
    End Sub

    Private Sub openWindowMethod(type As Type)
        Try
            ' An authenticated user clears LastRequestedView. Otherwise it keeps whatever value
            ' another part of the program stored.
            If Me.User IsNot Nothing AndAlso Me.User.IsAuthenticated Then
                LastRequestedView = String.Empty
            End If
            ' A window of this type that is already open is shown, and nothing else runs: no reset
            ' of queues, no closing of other windows and no queue reattach.
            ' refreshCurrentMainWindowAfterDeviceAdd turns this path off with _forceWindowReopen.
            If Not _forceWindowReopen AndAlso showExistingForm(type) Then

            Else
                ' With no device selected, only these device-independent windows may open. Any
                ' other type falls to the Else branch, which opens ViewDevices instead.
                If _device IsNot Nothing OrElse type Is GetType(ViewHome) OrElse type Is GetType(ViewChannel) OrElse type Is GetType(ViewChannels) OrElse type Is GetType(ViewDevice) OrElse type Is GetType(ViewDevices) OrElse type Is GetType(ViewUser) OrElse type Is GetType(ViewUserPassword) OrElse type Is GetType(ViewDriver) OrElse type Is GetType(ViewCulture) Then
                    Select Case type
                        Case GetType(ViewAlarm)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewAlarm).Name}")
                            ResetMessagesAndQueue()
                            Dim viewAlarm As New ViewAlarm
                            closeOthersWindows(type)
                            initWindow(viewAlarm, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1057")}")
                            viewAlarm.Show()
                        ' Dialog pattern, repeated in each ShowDialog case: no queue reset and no
                        ' closing of other windows. initModalWindow sets owner and style, and
                        ' ShowDialog blocks this method until the dialog closes.
                        Case GetType(ViewChannel)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewChannel).Name}")
                            Dim viewChannel As New ViewChannel
                            initModalWindow(viewChannel, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1058")}")
                            viewChannel.ShowDialog()
                        Case GetType(ViewChannels)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewChannels).Name}")
                            ResetMessagesAndQueue()
                            Dim viewChannels As New ViewChannels
                            closeOthersWindows(type)
                            initWindow(viewChannels, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1059")}")
                            viewChannels.Show()
                        Case GetType(ViewChart)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewChart).Name}")
                            Dim viewChart As New ViewChart
                            initModalWindow(viewChart, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1060")}")
                            viewChart.ShowDialog()
                        Case GetType(ViewChartBoard)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewChartBoard).Name}")
                            ResetMessagesAndQueue()
                            Dim viewChartBoard As New ViewChartBoard
                            closeOthersWindows(type)
                            initWindow(viewChartBoard, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1061")}")
                            viewChartBoard.Show()
                        Case GetType(ViewCharts)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewCharts).Name}")
                            ResetMessagesAndQueue()
                            Dim viewCharts As New ViewCharts
                            closeOthersWindows(type)
                            initWindow(viewCharts, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1062")}")
                            viewCharts.Show()
                        Case GetType(ViewCommand)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewCommand).Name}")
                            ResetMessagesAndQueue()
                            Dim viewComand As New ViewCommand
                            closeOthersWindows(type)
                            initWindow(viewComand, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1063")}")
                            viewComand.Show()
                        Case GetType(ViewCompare)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewCompare).Name}")
                            Dim viewCompare As New ViewCompare
                            initModalWindow(viewCompare, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("20027")}")
                            viewCompare.ShowDialog()
                        Case GetType(ViewCulture)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewCulture).Name}")
                            Dim viewCulture As New ViewCulture
                            initModalWindow(viewCulture, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1064")}")
                            viewCulture.ShowDialog()
                        Case GetType(ViewDevice)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewDevice).Name}")
                            Dim viewDevice As New ViewDevice
                            initModalWindow(viewDevice, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1065")}")
                            viewDevice.ShowDialog()
                        Case GetType(ViewDevices)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewDevices).Name}")
                            ResetMessagesAndQueue()
                            Dim viewDevices As New ViewDevices
                            closeOthersWindows(type)
                            initWindow(viewDevices, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1066")}")
                            viewDevices.Show()
                        Case GetType(ViewDriver)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewDriver).Name}")
                            Dim viewDriver As New ViewDriver
                            initModalWindow(viewDriver, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1067")}")
                            viewDriver.ShowDialog()
                        Case GetType(ViewEvent)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewEvent).Name}")
                            ResetMessagesAndQueue()
                            Dim viewEvent As New ViewEvent
                            closeOthersWindows(type)
                            initWindow(viewEvent, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1068")}")
                            viewEvent.Show()
                        Case GetType(ViewHome)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewHome).Name}")
                            ResetMessagesAndQueue()
                            Dim viewHome As New ViewHome
                            closeOthersWindows(type)
                            initWindow(viewHome, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1069")}")
                            viewHome.Show()
                        Case GetType(FileSelectorControl)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(FileSelectorControl).Name}")
                            Dim fileSelector As New FileSelectorControl
                            initModalWindow(fileSelector, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("20114")}")
                            fileSelector.ShowDialog()
                        Case GetType(ViewLanguageSelector)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewLanguageSelector).Name}")
                            Dim viewLanguageSelector As New ViewLanguageSelector
                            initModalWindow(viewLanguageSelector, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("20100")}")
                            viewLanguageSelector.ShowDialog()
                        Case GetType(ViewLog)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewLog).Name}")
                            ResetMessagesAndQueue()
                            Dim viewLog As New ViewLog
                            closeOthersWindows(type)
                            initWindow(viewLog, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1070")}")
                            viewLog.Show()
                        Case GetType(ViewLogConfiguration)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewLogConfiguration).Name}")
                            Dim viewLogConfiguration As New ViewLogConfiguration
                            initModalWindow(viewLogConfiguration, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1071")}")
                            viewLogConfiguration.ShowDialog()
                        Case GetType(ViewPage)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewPage).Name}")
                            ResetMessagesAndQueue()
                            Dim viewPage As New ViewPage
                            closeOthersWindows(type)
                            initWindow(viewPage, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1072")}")
                            viewPage.Show()
                        Case GetType(ViewParameter)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewParameter).Name}")
                            ResetMessagesAndQueue()
                            Dim viewParameter As New ViewParameter
                            closeOthersWindows(type)
                            initWindow(viewParameter, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1073")}")
                            viewParameter.Show()
                        Case GetType(ViewProject)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewProject).Name}")
                            ResetMessagesAndQueue()
                            Dim viewProject As New ViewProject
                            closeOthersWindows(type)
                            initWindow(viewProject, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1074")}")
                            viewProject.Show()
                        Case GetType(ViewTrend)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewTrend).Name}")
                            ResetMessagesAndQueue()
                            Dim viewTrend As New ViewTrend
                            closeOthersWindows(type)
                            initWindow(viewTrend, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("20018")}")
                            viewTrend.Show()
                        Case GetType(ViewUser)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewUser).Name}")
                            Dim viewUser As New ViewUser
                            initModalWindow(viewUser, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1075")}")
                            viewUser.ShowDialog()
                        Case GetType(ViewUserPassword)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewUserPassword).Name}")
                            Dim ViewUserPassword As New ViewUserPassword

                            ' The dialog title depends on the last password level (the application
                            ' user's, the device user's or the device advanced one), or becomes a
                            ' fixed two-part text when a password change is pending.
                            If Application.InteractionLayer.UserChangePassword = Common.Constants.USER_CHANGE_PASSWORD.NO_CHANGE Then
                                Select Case Application.InteractionLayer.LastPasswordLevel
                                    ' If LastPasswordLevel holds a value outside these cases,
                                    ' initModalWindow is skipped and the dialog opens with its own
                                    ' default title, owner and style.
                                    Case Common.Constants.PASSWORD_LEVEL.NONE, Common.Constants.PASSWORD_LEVEL.SYNERGY
                                        initModalWindow(ViewUserPassword, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1076")}")
                                    Case Common.Constants.PASSWORD_LEVEL.VIEWER
                                        initModalWindow(ViewUserPassword, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1366")}")
                                    Case Common.Constants.PASSWORD_LEVEL.ADVANCED, Common.Constants.PASSWORD_LEVEL.SETTINGS
                                        initModalWindow(ViewUserPassword, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1367")}")
                                End Select
                            Else
                                ' Two localized texts joined with a single space form the caption
                                ' here.
                                initModalWindow(ViewUserPassword, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("935") & " " & getResource("731")}")
                            End If

                            ViewUserPassword.ShowDialog()
                        Case GetType(ViewWaveform)
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Open {GetType(ViewWaveform).Name}")
                            ResetMessagesAndQueue()
                            Dim viewWaveform As New ViewWaveform
                            closeOthersWindows(type)
                            initWindow(viewWaveform, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("20076")}")
                            viewWaveform.Show()
                    End Select
                    ' A dialog's view model attaches queues of its own to the channel (createQueues):
                    ' once the dialog is closed, the main window's view model gets its own back.
                    If type IsNot _currentMainWindow Then
                        For Each w As Window In Application.Current.Windows
                            If w.GetType() Is _currentMainWindow AndAlso TypeOf w.DataContext Is BaseViewModel Then CType(w.DataContext, BaseViewModel).attachQueues()
                        Next
                    End If
                Else
                    ' ResetMessagesAndQueue runs even when ViewDevices turns out to be open
                    ' already. In that case the method returns without creating a second one.
                    _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Device not SET - Open {GetType(ViewDevices).Name}")
                    ResetMessagesAndQueue()
                    For Each w As Window In Application.Current.Windows
                        If w.GetType() = GetType(ViewDevices) Then
                            Return
                        End If
                    Next
                    Dim viewDevices As New ViewDevices
                    closeOthersWindows(GetType(ViewDevices))
                    initWindow(viewDevices, $"{ApplicationTitle} v{Assembly.GetExecutingAssembly().GetName().Version.ToString()} - {getResource("1066")}")
                    viewDevices.Show()
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Closes every window whose exact type matches, since GetType ignores subclasses. Each
    ''' window's geometry is saved before it closes.
    ''' </summary>
    Public Sub closeWindows(type As Type)
        If Application.Current.Dispatcher.CheckAccess Then
            For Each _form As Window In Application.Current.Windows
                If _form.GetType = type Then
                    _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Close {type.ToString()}")
                    SaveWindowSettings(_form)
                    _form.Close()
                End If
            Next
        Else
            Application.Current.Dispatcher.Invoke(
                Sub()
                    For Each _form As Window In Application.Current.Windows
                        If _form.GetType = type Then
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Close {type.ToString()}")
                            SaveWindowSettings(_form)
                            _form.Close()
                        End If
                    Next
                End Sub
            )
        End If
    End Sub

    ''' <summary>
    ''' Closes every window whose type differs, dialogs included. Each visible, non-modal window
    ''' overwrites the shared geometry in turn, so the last one enumerated wins.
    ''' </summary>
    Public Sub closeOthersWindows(type As Type)
        If Application.Current.Dispatcher.CheckAccess Then
            For Each _form As Window In Application.Current.Windows
                If _form.GetType <> type Then
                    _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Close {type.ToString()}")
                    SaveWindowSettings(_form)
                    _form.Close()
                End If
            Next
        Else
            Application.Current.Dispatcher.Invoke(
                Sub()
                    For Each _form As Window In Application.Current.Windows
                        If _form.GetType <> type Then
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Close {type.ToString()}")
                            SaveWindowSettings(_form)
                            _form.Close()
                        End If
                    Next
                End Sub
            )
        End If
    End Sub

    ''' <summary>
    ''' After a device has been added, rebuilds the current main window so it shows the new device
    ''' list. Only a ViewDevice caller triggers it, and ViewDevices itself is left alone.
    ''' </summary>
    Public Sub refreshCurrentMainWindowAfterDeviceAdd(type As Type)
        Dim win As Window = Nothing
        If type = GetType(ViewDevice) Then
            _forceWindowReopen = True
            Try
            ' SingleOrDefault throws when more than one window of that type is open, and returns
            ' Nothing when none is, in which case win.GetType throws. There is no Catch here, so
            ' the exception reaches the caller after Finally clears the flag.
            win = Application.Current.Windows.Cast(Of Window).SingleOrDefault(Function(x) x.GetType = _currentMainWindow)
            If win.GetType <> GetType(ViewDevices) Then
                Application.InteractionLayer.Devices = Nothing
                Dim t As Type = win.GetType

                SaveWindowSettings(win)
                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Reopen current Main Window {t.ToString()}")
                ' With the flag set, openWindow builds a second window of type t. Its
                ' closeOthersWindows keeps windows of type t, so the old window survives until the
                ' explicit Close below, and the geometry saved just above is loaded into the new
                ' one.
                openWindow(t)
                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Close current Main Window {t.ToString()}")
                win.Close()
                _forceWindowReopen = False
            Else
                _forceWindowReopen = False
            End If
            Finally
                _forceWindowReopen = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Shows the first open window of the exact type and reports whether one was found. The lambda
    ''' writes bFound, and because Invoke is synchronous the value is set before the method returns.
    ''' </summary>
    Private Function showExistingForm(type As Type) As Boolean
        Dim bFound As Boolean = False
        Try
            If Application.Current.Dispatcher.CheckAccess() Then
                For Each _form As Window In Application.Current.Windows
                    If _form.GetType = type Then
                        _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Show {_form.Name}")
                        _form.Show()
                        bFound = True
                        Exit For
                    End If
                Next
            Else
                Application.Current.Dispatcher.Invoke(
                    Sub()
                        For Each _form As Window In Application.Current.Windows
                            If _form.GetType = type Then
                                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Show {_form.Name}")
                                _form.Show()
                                bFound = True
                                Exit For
                            End If
                        Next
                    End Sub
                )
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
        Return bFound
    End Function

#End Region

#Region "Private Function"

    ''' <summary>
    ''' Stores the geometry of a visible, non-modal window in the one shared slot. Visibility 0 is
    ''' Visibility.Visible. An unset Width is NaN, which fails the &gt; 0 test, so windows without
    ''' an explicit size are skipped.
    ''' </summary>
    Private Sub SaveWindowSettings(win As Window)
        Try
            If win.Visibility = 0 AndAlso win.Width > 0 Then
                If win.Tag Is Nothing OrElse win.Tag <> "modal" Then
                    _curWindowSettings.WindowHeight = win.Height
                    _curWindowSettings.WindowWidth = win.Width
                    _curWindowSettings.WindowTop = win.Top
                    _curWindowSettings.WindowLeft = win.Left
                    _curWindowSettings.WindowState = win.WindowState
                    _curWindowSettings.WindowStartupPosition = WindowStartupLocation.Manual
                    ' Manual startup makes the stored Top and Left take effect, and isDefault = 1
                    ' tells LoadWindowSettings that the slot holds captured values.
                    _curWindowSettings.isDefault = 1

                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' The structure starts with isDefault 0, so the first main window opened, before any geometry
    ''' has been captured, is centered on the screen. After a capture, every main window takes the
    ''' last saved size, position and state.
    ''' </summary>
    Private Sub LoadWindowSettings(win As Window)
        Try
            If _curWindowSettings.isDefault > 0 Then
                win.Height = _curWindowSettings.WindowHeight
                win.Width = _curWindowSettings.WindowWidth
                win.Top = _curWindowSettings.WindowTop
                win.Left = _curWindowSettings.WindowLeft
                win.WindowState = _curWindowSettings.WindowState
                win.WindowStartupLocation = _curWindowSettings.WindowStartupPosition
            Else
                win.WindowStartupLocation = WindowStartupLocation.CenterScreen
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' A single slot for all window types, so each new main window inherits the geometry of the
    ''' last main window closed before it.
    ''' </summary>
    Private _curWindowSettings As WindowSettings
    Private Structure WindowSettings
        Public WindowTop As Double
        Public WindowLeft As Double
        Public WindowHeight As Double
        Public WindowWidth As Double
        Public WindowState As System.Windows.WindowState
        Public WindowStartupPosition As System.Windows.WindowStartupLocation
        Public isDefault As Integer
    End Structure

#Region "ModelClass"

    ''' <summary>
    ''' Stops, then starts, so the old connection and thread are torn down before a new worker
    ''' exists. Any exception is swallowed.
    ''' </summary>
    Public Sub restartChannelClass()
        Try
            stopChannelClass()
            startChannelClass()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each call builds a new ChannelClass and runs its run method on a new thread. The field is
    ''' assigned before the thread starts, so other methods here see the new worker from then on.
    ''' Errors are swallowed.
    ''' </summary>
    Public Sub startChannelClass()
        Try
            _channelClass = New ChannelClass
            _t = New Thread(AddressOf _channelClass.run)
            _t.Start()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes the connection before dropping the worker and aborting its thread. Errors are
    ''' swallowed, so a failure part-way leaves any fields not yet cleared in place.
    ''' </summary>
    Public Sub stopChannelClass()
        Try
            If _channelClass IsNot Nothing Then
                _channelClass.closeConnection(False)
                _channelClass = Nothing
            End If
            If _t IsNot Nothing Then
                _t.Abort()
                _t = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other helpers, this rethrows. A failure here therefore reaches openWindowMethod's
    ''' catch, which logs it and opens no window.
    ''' </summary>
    Private Sub ResetMessagesAndQueue()
        Try
            If _channelClass IsNot Nothing Then
                _channelClass.Messages = Nothing
                _channelClass.RequestQueue = Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

End Class
