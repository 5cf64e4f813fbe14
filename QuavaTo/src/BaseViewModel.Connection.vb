' Connects the view model to shared application objects and to a device link, and routes the
' device's replies. The load methods take the Channel, Device and User held by
' Application.InteractionLayer, or create one and store it there, so later view models share the
' same objects. loadProjectFolder reads _device, so loadDevice must run first, and
' loadUserDefaultSaveFolder reads the _projectFolder that loadProjectFolder builds. createQueues
' gives ChannelClass a request queue and an answer queue, and connect hands it the channel,
' device, user and transports before asking it to open the link. Replies arrive on the answer
' queue, where _answerQueue_QueueItemEnqueued handles message errors and passes each item to a
' manage method chosen by its type.
Imports OxyPlot
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports Common
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports HidLibrary
Imports Ionic
Imports System.Windows.Threading
Imports System.Data.SQLite
Imports Xceed.Wpf.Toolkit
Imports System.IO.Compression

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Extracts the files chosen in FileSelectorList into UserDefaultSaveFolder after the user
    ''' confirms. With nothing selected it shows an error and leaves the selector open. Otherwise it
    ''' shows a Yes/No prompt with the target folder formatted into it. On Yes it extracts the
    ''' files, shows an error if unzipFilesFromZip returns False, and closes the FileSelectorControl
    ''' window in both cases. Choosing No leaves the window open.
    ''' </summary>
    Public Sub OKFileSelector_Execute()

        Dim warningStyle As Style = New Style

        Try

            ' Every message box in this method uses this style, which sets a larger font and a
            ' minimum width of 500.
            warningStyle.Setters.Add(New Setter(Control.FontSizeProperty, 14.0))
            warningStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 500.0))

            If FileSelectorList.SelectedFiles.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("20118"), Application.InteractionLayer.getResource("20110"), MessageBoxButton.OK, MessageBoxImage.Error, warningStyle)
            Else
                If MessageBox.Show(String.Format(Application.InteractionLayer.getResource("20119"), UserDefaultSaveFolder), Application.InteractionLayer.getResource("20110"), MessageBoxButton.YesNo, MessageBoxImage.Warning, warningStyle) = MessageBoxResult.Yes Then
                    _log.Info(String.Format("Selected Files: {0}", FileSelectorList.ToString()))
                    If FileSelectorList.unzipFilesFromZip(UserDefaultSaveFolder) = False Then
                        MessageBox.Show(Application.InteractionLayer.getResource("20120"), Application.InteractionLayer.getResource("20110"), MessageBoxButton.OK, MessageBoxImage.Error, warningStyle)
                    End If
                    Application.InteractionLayer.closeWindows(GetType(FileSelectorControl))
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Reuses the Channel already held by InteractionLayer so that all view models work on one
    ''' object; a new one is created and stored there only when none exists. The property
    ''' notification lets bindings refresh even when the object came from the shared store.
    ''' </summary>
    Public Sub loadChannel()

        Try
            If Application.InteractionLayer.Channel IsNot Nothing Then
                _channel = Application.InteractionLayer.Channel
            Else
                _channel = New Channel
                Application.InteractionLayer.Channel = _channel
            End If

            RaisePropertyChanged("Channel")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same share-or-create pattern as loadChannel. loadProjectFolder, connect and the
    ''' device checks below read _device, so this should run before them.
    ''' </summary>
    Public Sub loadDevice()
        Try
            If Application.InteractionLayer.Device IsNot Nothing Then
                _device = Application.InteractionLayer.Device
            Else
                _device = New Device
                Application.InteractionLayer.Device = _device
            End If

            RaisePropertyChanged("Device")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the device's project folder path from IdDispositivo and DescrizioneUnentify. For
    ''' example, with IdDispositivo 7 and DescrizioneUnentify "X" the default is the application
    ''' base directory followed by "Repository\Projects\Projects\7_X". If _device is Nothing, the
    ''' first statement throws, the outer Catch logs it and _projectFolder keeps its previous value.
    ''' </summary>
    Public Sub loadProjectFolder()
        Try
            ' Project Folder Default value
            _projectFolder = $"{AppDomain.CurrentDomain.BaseDirectory}Repository\Projects\Projects\{_device.IdDispositivo.ToString()}_{_device.DescrizioneUnentify}"
            ' When setting 2 holds a non-empty string, its environment variables are expanded and
            ' that folder is created if missing. The device subfolder name is then appended to it,
            ' but the subfolder itself is not created here. On an invalid path or denied access
            ' the error is logged and the default path stays in place.
            Dim proj_folder As Setting = Application.InteractionLayer.getSetting(2)
            If proj_folder IsNot Nothing AndAlso Not String.IsNullOrEmpty(proj_folder.ValoreString) Then
                Try
                    Dim projects_folder As System.IO.DirectoryInfo = Directory.CreateDirectory(Environment.ExpandEnvironmentVariables(proj_folder.ValoreString))
                    _projectFolder = Path.Combine(projects_folder.FullName, $"{_device.IdDispositivo.ToString()}_{_device.DescrizioneUnentify}")
                Catch ex As Exception When TypeOf ex Is IOException OrElse
                                           TypeOf ex Is ArgumentException OrElse
                                           TypeOf ex Is NotSupportedException
                    _log.Error(String.Format("{0} Path specified: {1} in not valid - {2}{3}{4}", Utility.whoIAm(MethodBase.GetCurrentMethod()), proj_folder.ValoreString, ex.Message, vbCrLf, ex.StackTrace))
                Catch ex As UnauthorizedAccessException
                    _log.Error(String.Format("{0} User is unauthorized to create specified path: {1} - {2}{3}{4}", Utility.whoIAm(MethodBase.GetCurrentMethod()), proj_folder.ValoreString, ex.Message, vbCrLf, ex.StackTrace))
                End Try

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the shared User. Otherwise it loads one through Model.selectUtente and stores that
    ''' result in InteractionLayer, even when the result is Nothing.
    ''' </summary>
    Public Sub loadUser()
        Try
            If Application.InteractionLayer.User IsNot Nothing Then
                _user = Application.InteractionLayer.User
            Else
                _user = Model.selectUtente()
                Application.InteractionLayer.User = _user
            End If

            ' The start has already given InteractionLayer its User (setUser), saved or new, so
            ' every view model takes that one object above.
            If _user Is Nothing Then
                ' This fallback object keeps later code from dereferencing Nothing, but it belongs
                ' only to this view model and is not stored in InteractionLayer.
                _user = New User
            End If

            RaisePropertyChanged("User")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Sub loadUserDefaultSaveFolder()

        ' GetParent runs before the Try, so any exception it raises, for example on an empty
        ' _projectFolder, is not caught here and reaches the caller.
        Dim defaultProjectsFolder As String = Directory.GetParent(_projectFolder).FullName

        Try
            ' A stored folder is kept only if it does not contain the projects parent folder as a
            ' substring. With _projectFolder "C:\P\7_X" the parent is "C:\P". A stored "D:\Out" is
            ' reused, while "C:\P\9_Y" contains "C:\P" and is replaced by "C:\P\7_X". The Contains
            ' check is case-sensitive.
            If Not String.IsNullOrEmpty(Application.InteractionLayer.UserDefaultSaveFolder) AndAlso Not Application.InteractionLayer.UserDefaultSaveFolder.Contains(defaultProjectsFolder) Then
                ' The backing field is written directly here, whereas the other branch assigns
                ' through the UserDefaultSaveFolder property.
                _userDefaultSaveFolder = Application.InteractionLayer.UserDefaultSaveFolder
            Else
                UserDefaultSaveFolder = _projectFolder
                Try
                    ' Creates the default target so that it exists before files are extracted into
                    ' it; a failure is only logged and the folder setting is kept.
                    Directory.CreateDirectory(_projectFolder)
                Catch ex As Exception When TypeOf ex Is IOException OrElse
                                           TypeOf ex Is ArgumentException OrElse
                                           TypeOf ex Is NotSupportedException
                    _log.Error(String.Format("{0} Path specified: {1} in not valid - {2}{3}{4}", Utility.whoIAm(MethodBase.GetCurrentMethod()), _projectFolder, ex.Message, vbCrLf, ex.StackTrace))
                Catch ex As UnauthorizedAccessException
                    _log.Error(String.Format("{0} User is unauthorized to create specified path: {1} - {2}{3}{4}", Utility.whoIAm(MethodBase.GetCurrentMethod()), _projectFolder, ex.Message, vbCrLf, ex.StackTrace))
                End Try
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' The views in this list get no queues, so their _requestQueue, _answerQueue and ChannelClass
    ''' queue references keep whatever they held before. Every other view creates fresh queues and
    ''' gives the same objects to ChannelClass. Because _answerQueue is used with Handles, assigning
    ''' it here also hooks _answerQueue_QueueItemEnqueued to the new queue.
    ''' </summary>
    Private Sub createQueues()
        Try
            If _internalViewName <> "ViewModelUserPassword" And _internalViewName <> "ViewModelUser" And _internalViewName <> "ViewModelLogConfiguration" And _internalViewName <> "ViewModelMessageBox" And _internalViewName <> "ViewModelCulture" And _internalViewName <> "ViewModelDriver" And _internalViewName <> "ViewModelCompare" And _internalViewName <> "ViewModelLanguageSelector" Then
                _requestQueue = New ObservableQueue
                _answerQueue = New ObservableQueue
                _channelClass.RequestQueue = _requestQueue
                _channelClass.AnswerQueue = _answerQueue
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Opens the channel if needed, asks for a model read and, when waitForExecution is True, waits
    ''' for the result. When the channel has to be opened here, _avoidADisconnectAfterModelRead
    ''' takes the value of mantainConnection, because the local flag is always False. When the
    ''' channel is already open, the flag is set to True.
    ''' </summary>
    Protected Sub CheckDeviceConnectedAndRecognized(Optional showBusyProgressBar As Boolean = True, Optional waitForExecution As Boolean = True, Optional mantainConnection As Boolean = False)
        Dim dt1 As DateTime
        Dim _avoidADisconnectAfterModelReadFlag As Boolean = False
        Dim item As QueueItem
        Try
            If _device IsNot Nothing AndAlso _device.IsChannelOpen = False Then
                _avoidADisconnectAfterModelRead = _avoidADisconnectAfterModelReadFlag Or mantainConnection
                ' A CX01 channel is forced to OVERLAPPED USB before connecting. connect is called
                ' with getSerialFromDevice set to False so that it does not enqueue a second model
                ' read beside the one below.
                If Me._channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.OVERLAPPED
                End If
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, False)
            Else
                _avoidADisconnectAfterModelRead = True
            End If

            ' Manage Busy Dialog
            If showBusyProgressBar Then
                IsBusy = True
            End If

            ' Enqueue read Model
            Device.IsResetDeviceModel = True
            item = New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
            item.ChosenIdModel = Device.IdModello
            _requestQueue.enqueue(item)
            ' This line avoid the sending of the error message in manageModelRead. We don't want the error messages if the device is disconnected or connected but not recognized
            NotShowErrorMessageOnModelRead = True

            ' Wait until ModelRead or 3 seconds
            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_START
            ' With waitForExecution False the method returns right after enqueuing.
            ' NotShowErrorMessageOnModelRead then stays True, and no status item is posted.
            If waitForExecution Then
                dt1 = DateTime.Now
                Do While _CheckDeviceStatus <> CHECK_DEVICE_STATUS.CHECK_DEVICE_COMPLETE
                    ' Pumps the dispatcher so that pending work can run while this loop holds the
                    ' calling thread. Completion is seen only when other code sets
                    ' _CheckDeviceStatus to CHECK_DEVICE_COMPLETE.
                    DoEvents()

                    ' If the read has not completed after more than about three seconds, the
                    ' device is marked as not recognized and the wait ends.
                    If DateDiff(DateInterval.Second, dt1, DateTime.Now) > 3 Then
                        Device.IsDeviceRecognized = False
                        ' Disconnect the device
                        If _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER OrElse _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT OrElse _channel.Type = Channel.CHANNEL_TYPE.CX02 Then
                            disconnect(False)
                        End If
                        Exit Do
                    End If
                Loop

                ' Inform UI about the result of the check 
                If Device.IsDeviceRecognized = False Then
                    item = New QueueItem(QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE)
                    item.CommunicationStatus = Common.Constants.COMMUNICATION_STATUS.DEVICE_CONNECTED_IDENTIFIED_WRONG_MODEL
                    _answerQueue.enqueue(item)
                ElseIf Not _device.IsModelCorrect Then
                    Device.IsDeviceRecognized = False
                End If

                NotShowErrorMessageOnModelRead = False

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Invokes an empty delegate synchronously at Background priority. The call returns only after
    ''' the dispatcher has run the work queued at higher priorities, such as input, rendering and
    ''' bindings.
    ''' </summary>
    Protected Shared Sub DoEvents()
        Application.Current.Dispatcher.Invoke(DispatcherPriority.Background, New Action(Sub()
                                                                                       End Sub))
    End Sub

    ''' <summary>
    ''' Returns the device's menu for the user's culture, filtered by password rules, with the page
    ''' indicator entries placed first. It returns Nothing if any step throws.
    ''' </summary>
    Protected Function GetMenuMeasuresAllowedByCurrentPwdLevel() As ObservableCollection(Of MenuMeasure)
        Dim availableMenuMeasures As ObservableCollection(Of MenuMeasure) = Nothing
        Dim pwdMenuMeasures As ObservableCollection(Of MenuMeasure) = Nothing
        Dim idx As Integer = 0
        Try
            pwdMenuMeasures = New ObservableCollection(Of MenuMeasure)
            availableMenuMeasures = Model.selectMenu(_device.IdDispositivo, User.Culture)
            ' Fill the observable collection with the measures that can be viewed without a password or with the password of the just entered password
            For Each mm As MenuMeasure In availableMenuMeasures
                ' Without device passwords every entry is kept. With device passwords, entries at
                ' level NONE are always kept. When PswEnValue is 1, PWD_USER entries need user
                ' authentication or either device password, PWD_ADV entries need
                ' IsPswUserAuthenticated, and PWD_RS485 entries need isPswAdvAuthenticated. Every
                ' other case, including any PswEnValue other than 1, keeps the entry only if
                ' _user.IsAuthenticated.
                If Not _device.IsPswAvailable Then
                    pwdMenuMeasures.Add(mm)
                ElseIf _device.IsPswAvailable AndAlso Utility.getMenuPasswordLevel(mm.Psw) = Common.Constants.PASSWORD_LEVEL.NONE Then
                    pwdMenuMeasures.Add(mm)
                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Utility.getMenuPasswordLevel(mm.Psw) = Common.Constants.PASSWORD_LEVEL.PWD_USER Then
                    If _user.IsAuthenticated OrElse _device.IsPswUserAuthenticated OrElse _device.isPswAdvAuthenticated Then
                        pwdMenuMeasures.Add(mm)
                    End If
                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Utility.getMenuPasswordLevel(mm.Psw) = Common.Constants.PASSWORD_LEVEL.PWD_ADV Then
                    If _device.IsPswUserAuthenticated Then
                        pwdMenuMeasures.Add(mm)
                    End If
                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Utility.getMenuPasswordLevel(mm.Psw) = Common.Constants.PASSWORD_LEVEL.PWD_RS485 Then
                    If _device.isPswAdvAuthenticated Then
                        pwdMenuMeasures.Add(mm)
                    End If
                ElseIf _user.IsAuthenticated Then
                    pwdMenuMeasures.Add(mm)
                End If
            Next

            ' Insert Page Indicators
            For Each pp As MenuMeasure In Model.selectPaginaIndicatoriMenu(_device.IdDispositivo, User.Culture)
                pwdMenuMeasures.Insert(idx, pp)
                idx += 1
            Next

        Catch ex As Exception
            pwdMenuMeasures = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            availableMenuMeasures = Nothing
        End Try
        Return pwdMenuMeasures
    End Function

    ''' <summary>
    ''' Runs on each enqueue and dequeues one item per event. If dequeue yields Nothing, IsBusy is
    ''' cleared instead.
    ''' </summary>
    Protected Sub _answerQueue_QueueItemEnqueued() Handles _answerQueue.QueueItemEnqueued
        Dim item As QueueItem = Nothing
        Try
            item = _answerQueue.dequeue()

            If item IsNot Nothing Then
                If item.ActionType <> QueueItem.ACTION_TYPE.DUMMY Then
                    _log.Info(String.Format("{0} {1}", Utility.whoIAm(MethodBase.GetCurrentMethod()), item.ToString))
                End If

                ' Error handling applies only to items that carry messages. Model reads and trend
                ' loads are excluded and go straight to their handlers.
                If item IsNot Nothing AndAlso
                   item.Messages IsNot Nothing AndAlso
                   item.Messages.Count > 0 And
                   item.Type <> QueueItem.ITEM_TYPE.MODEL_READ And
                   item.Type <> QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES Then

                    ' manageKeepAliveToCheckModel is called only while the connection is not
                    ' closing. If it returns False, a warning is shown, the link is closed, the
                    ' home view opens and the item is not handled. While closing, or for any item
                    ' other than a keep-alive, the first message is dropped and the item is still
                    ' handled. For a keep-alive whose channel reports closed, the link is closed
                    ' quietly and the item is not handled.
                    If (_channelClass Is Nothing OrElse Not _channelClass.IsCloseConnectionRequestedOrOccurred) AndAlso
                        Not manageKeepAliveToCheckModel(item) Then
                        If _errorOnIdentificationDevice Then
                            ' _errorOnIdentificationDevice is True inside this branch, so this
                            ' marks the device as not recognized.
                            _device.IsDeviceRecognized = Not _errorOnIdentificationDevice
                            MessageBoxTop(Application.InteractionLayer.getResource("20091"), MessageBoxButton.OK, MessageBoxImage.Warning)
                        Else
                            MessageBoxTop(Application.InteractionLayer.getResource("1096"), MessageBoxButton.OK, MessageBoxImage.Warning)
                        End If

                        disconnect(True)
                        Exit Sub
                    ElseIf (_channelClass IsNot Nothing AndAlso _channelClass.IsCloseConnectionRequestedOrOccurred) OrElse item.Type <> QueueItem.ITEM_TYPE.KEEP_ALIVE Then
                        item.Messages.RemoveAt(0)
                    ElseIf _channelClass IsNot Nothing AndAlso Not _channelClass.IsCloseConnectionRequestedOrOccurred AndAlso item.Type = QueueItem.ITEM_TYPE.KEEP_ALIVE AndAlso _device.IsChannelOpen = False Then
                        disconnect(False)
                        Exit Sub
                    End If
                End If

                ' Each listed type goes to exactly one handler; item types not listed here are
                ' dequeued and ignored.
                Select Case item.Type
                    Case QueueItem.ITEM_TYPE.ALARMS_READ : manageAlarmsRead(item)
                    Case QueueItem.ITEM_TYPE.CANCEL : manageCancel(item)
                    Case QueueItem.ITEM_TYPE.COMMAND : manageCommand(item)
                    Case QueueItem.ITEM_TYPE.EVENT_CHECK : manageEventCheck(item)
                    Case QueueItem.ITEM_TYPE.EVENT_READ : manageEventRead(item)
                    Case QueueItem.ITEM_TYPE.EVENTS_CLEAR : manageEventsClear()
                    Case QueueItem.ITEM_TYPE.COMMUNICATION_STATUS_CHANGE : manageCommunicationStatusChange(item)
                    Case QueueItem.ITEM_TYPE.KEEP_ALIVE : manageKeepAlive(item)
                    Case QueueItem.ITEM_TYPE.INFO_TEXT_READ : manageInfoTextRead(item)
                    Case QueueItem.ITEM_TYPE.INFO_TEXT_WRITE : manageInfoTextWrite()
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_CONFIGURATION : manageLogOfflineReadConfiguration(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SETTING_READING : manageLogOfflineSettingReading(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READING : manageLogOfflineReading(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_CLOCK : manageLogOfflineSetClock(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_TYPE : manageLogOfflineSetType(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_START_TYPE : manageLogOfflineSetStartType(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_WRITE_CONFIGURATION : manageLogOfflineWriteConfiguration()
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM : manageWaveFormReadBaseAddress(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM : manageWaveFormHeaderDate(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM : manageWaveFormRead(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME : manageLogOfflineSetDaylightSavingTime(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_SYNC_WITH_CLOCK : manageLogOfflineSetSyncWithClock(item)
                    Case QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING : manageLogOfflineReadingBuiltInMemory(item)
                    Case QueueItem.ITEM_TYPE.LOGO_READ : manageLogoRead(item)
                    Case QueueItem.ITEM_TYPE.LOGO_WRITE : manageLogoWrite(item)
                    Case QueueItem.ITEM_TYPE.MESSAGE_RECEIVED : manageMessageReceived(item)
                    Case QueueItem.ITEM_TYPE.MODEL_READ : manageModelRead(item)
                    Case QueueItem.ITEM_TYPE.PAGE_LOAD_MENU : managePageLoadMenu(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_READ : manageParameterRead(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_READ_ALL : manageParameterReadAll(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT : manageParameterResetToDefault(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_WRITE : manageParameterWrite(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL : manageParameterWriteAll(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS : manageParameterWriteCheckPasswords(item)
                    Case QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS : manageParameterWriteAllCheckPasswords(item)
                    Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS : manageReadDevicePasswords(item)
                    Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_FLASHLOADER : manageReadDevicePasswordsFlashloader(item)
                    Case QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_PROJECT : manageReadDevicePasswordsProject(item)
                    Case QueueItem.ITEM_TYPE.READ_STATUS : manageReadStatus(item)
                    Case QueueItem.ITEM_TYPE.SENS_READ : manageSensRead(item)
                    Case QueueItem.ITEM_TYPE.SENS_WRITE : manageSensWrite(item)
                    Case QueueItem.ITEM_TYPE.READ_PAR_AUTH : manageParAuthRead(item)
                    Case QueueItem.ITEM_TYPE.READ_CLOCK_DEVICE : manageReadClockDevice(item)
                    Case QueueItem.ITEM_TYPE.SET_CLOCK_DEVICE : manageSetClockDevice(item)
                    Case QueueItem.ITEM_TYPE.THERM_PROT_READ : manageThermProtRead(item)
                    Case QueueItem.ITEM_TYPE.THERM_PROT_WRITE : manageThermProtWrite(item)
                    Case QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES : manageTrendLoadMeasures(item)
                End Select
            Else
                IsBusy = False
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Copies this view model's channel, device, user and transport objects into ChannelClass
    ''' before RequestConnection, so the link works on the same shared instances. ViewModelCommand
    ''' always uses CONNECTION_WITH_HIGH_DELAYS and ignores cx01InitSettings.
    ''' </summary>
    Public Sub connect(Optional cx01InitSettings As ChannelClass.CX01_CONNECTION_SETTING = ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, Optional getSerialFromDevice As Boolean = True)
        Dim item As QueueItem
        Try
            _isOperationCancelledByUser = False
            _moreAdapterConnectedToPc = False

            With _channelClass
                .Channel = _channel
                .Device = _device
                .User = _user
                .SerialPort = _serialPort
                .Socket = _socket
                .HIDevice = _hidDevice
                ' Set  Cx01ConnectionSettings member variable according enm .Cx01ConnectionSettings
                If _internalViewName = "ViewModelCommand" Then
                    ' If command saving start telegram is sent with very high delays, we disable them
                    .Cx01ConnectionSettings = ChannelClass.CX01_CONNECTION_SETTING.CONNECTION_WITH_HIGH_DELAYS
                Else
                    ' otherwise we set it according to the USB Adapter
                    .Cx01ConnectionSettings = cx01InitSettings
                End If

                ' Start ChannelClass and establish a connection
                .RequestConnection()
            End With

            ' Enqueue read Model in order to get serial number
            If getSerialFromDevice Then
                ' The serial-number read is enqueued only while NumeroSeriale is still -1. It sets
                ' IsBusy and _avoidADisconnectAfterModelRead to True.
                If _device IsNot Nothing AndAlso _device.NumeroSeriale = -1 Then

                    ' Avoid a disconnect when model is read
                    IsBusy = True
                    _avoidADisconnectAfterModelRead = True

                    item = New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
                    item.ChosenIdModel = Device.IdModello
                    ' Looks up the measure for 3314 with the culture of the shared
                    ' InteractionLayer User. If the lookup finds none, the item is sent without a
                    ' measure.
                    _device.MeasureSerialNumber = Model.selectMisura(_device.IdDispositivo, 3314, Application.InteractionLayer.User.Culture)
                    If _device.MeasureSerialNumber IsNot Nothing Then
                        item.Measure = _device.MeasureSerialNumber
                    End If
                    _requestQueue.enqueue(item)
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' This method has no Try, so exceptions reach the caller. The close reason is set before
    ''' closing, and closeConnection receives False, unlike in disconnect. manageDisconnect is then
    ''' given the same reason.
    ''' </summary>
    Public Sub disconnectByApplication()
        _channelClass.ConnectionClosedReason = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION
        _channelClass.closeConnection(False)
        manageDisconnect(ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION)
    End Sub

    ''' <summary>
    ''' Closes with True and reports CLOSED_BY_USER_OR_ON_ERROR to manageDisconnect. The answer
    ''' handler passes True to return to ViewHome after its warning.
    ''' CheckDeviceConnectedAndRecognized passes False on timeout and stays on the current view.
    ''' </summary>
    Public Sub disconnect(Optional returnToHome As Boolean = False)
        Try
            _channelClass.closeConnection(True)
            manageDisconnect(ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_BY_USER_OR_ON_ERROR)
            If returnToHome Then
                Application.InteractionLayer.openWindow(GetType(ViewHome))
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

End Class
