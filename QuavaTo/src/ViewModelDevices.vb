' View model for the device list: the constructor takes the shared device list from
' InteractionLayer, restores the last shown device when none is selected, and builds six
' DelegateCommands. New and Edit stage the shared Device, Channel and CurrentTmpDevice slots on
' InteractionLayer before opening ViewDevice. Delete removes a device's project files and record,
' then selects the device id the model returns. Project and FlashLoader connect, queue a password
' read on _requestQueue and poll PswEnValue, then require a device or application login before
' opening ViewProject or starting the external flash loader. SetClock queues a clock item after
' opening the channel if needed.
Imports System.Threading
Imports System.Windows
Imports System.Windows.Input
Imports Common, log4net

Public Class ViewModelDevices
    Inherits BaseViewModel


#Region "Private Member"

#End Region

#Region "Construction and Initialization"
    Public Sub New()
        MyBase.New("ViewModelDevices", Application.InteractionLayer.getResource("1066"))
        Try
            _devices = Application.InteractionLayer.Devices

            'Recupera l'ultimo dispositivo visualizzato
            If Device.IdDispositivo = 0 AndAlso Application.InteractionLayer.LastIdDispositivo <> 0 Then
                ' Restores only when the current Device has id 0 and a last id was stored: Device
                ' id 0 with LastIdDispositivo 12 selects device 12, while Device id 5 keeps 5.
                Device = Model.selectDispositivoByIdDispositivo(Application.InteractionLayer.LastIdDispositivo)
            End If

            ' The commands are built after the restore inside the same Try, so an exception while
            ' restoring leaves all six command properties Nothing.
            _deviceNew = New DelegateCommand(AddressOf DeviceNew_Execute, AddressOf DeviceNew_CanExecute)
            _deviceDelete = New DelegateCommand(AddressOf DeviceDelete_Execute, AddressOf DeviceDelete_CanExecute)
            _deviceEdit = New DelegateCommand(AddressOf DeviceEdit_Execute, AddressOf DeviceEdit_CanExecute)
            _deviceProject = New DelegateCommand(AddressOf DeviceProject_Execute, AddressOf DeviceProject_CanExecute)
            _runFlashLoader = New DelegateCommand(AddressOf RunFlashLoader_Execute, AddressOf RunFlashLoader_CanExecute)
            _setClock = New DelegateCommand(AddressOf SetClock_Execute, AddressOf SetClock_CanExecute)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
#End Region

#Region "Command DeviceNew "
    Private _deviceNew As DelegateCommand
    Public ReadOnly Property DeviceNew() As DelegateCommand
        Get
            Return _deviceNew
        End Get
    End Property

    ''' <summary>
    ''' Every CanExecute here returns True, so only the IsEnabled bindings of ViewDevices (firmware
    ''' update and set clock, read from the selected Device) disable a button. Each Execute checks its
    ''' own preconditions.
    ''' </summary>
    Public Function DeviceNew_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DeviceNew_Execute()
        ' Clearing the temp copy, channel and device first makes ViewDevice open with nothing
        ' staged, unlike DeviceEdit, which fills all three.
        Application.InteractionLayer.CurrentTmpDevice = Nothing
        Application.InteractionLayer.Channel = Nothing
        Application.InteractionLayer.Device = Nothing
        Application.InteractionLayer.openWindow(GetType(ViewDevice))
    End Sub
#End Region

#Region "Command DeviceDelete "
    Private _deviceDelete As DelegateCommand
    Public ReadOnly Property DeviceDelete() As DelegateCommand
        Get
            Return _deviceDelete
        End Get
    End Property

    Public Function DeviceDelete_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DeviceDelete_Execute()
        Dim id As Integer?
        id = Nothing
        Try
            ' Only devices with an id above zero can be deleted; with no device or id 0 the
            ' command does nothing and shows no message.
            If Not _device Is Nothing AndAlso _device.IdDispositivo > 0 Then
                If MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                    ' Delete the data related to this device
                    Model.deleteProjectFilesBYDevice(_device.IdDispositivo)

                    ' Project files go first, then the device record; deleteDispositivo returns a
                    ' nullable id used as the next selection, so Nothing leaves Device empty and 7
                    ' selects device 7.
                    id = Model.deleteDispositivo(_device.IdDispositivo)
                    Device = Nothing

                    If id.HasValue Then
                        Device = Model.selectDispositivoByIdDispositivo(id.Value)
                    End If
                    ' Flags the shared device list for reload; the success message follows whether
                    ' or not a replacement device was found.
                    Application.InteractionLayer.ReloadDevices = True
                    MessageBox.Show(Application.InteractionLayer.getResource("208"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
#End Region

#Region "Command DeviceEdit "
    Private _deviceEdit As DelegateCommand
    Public ReadOnly Property DeviceEdit() As DelegateCommand
        Get
            Return _deviceEdit
        End Get
    End Property

    Public Function DeviceEdit_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DeviceEdit_Execute()

        If Not _device Is Nothing AndAlso _device.IdDispositivo > 0 Then

            ' CurrentTmpDevice receives _device.Copy, while InteractionLayer.Device gets the
            ' selected instance itself.
            Application.InteractionLayer.CurrentTmpDevice = _device.Copy

            Application.InteractionLayer.Device = _device
            ' The channel is looked up by the device's IdCanale and stored before loadChannel and
            ' loadDevice run, and ViewDevice opens only after both.
            Application.InteractionLayer.Channel = Model.selectCanaleByIdCanale(_device.IdCanale)
            loadChannel()

            loadDevice()

            Application.InteractionLayer.openWindow(GetType(ViewDevice))
        End If
    End Sub
#End Region

#Region "Command DeviceProject "
    Private _deviceProject As DelegateCommand
    Public ReadOnly Property DeviceProject() As DelegateCommand
        Get
            Return _deviceProject
        End Get
    End Property

    Public Function DeviceProject_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DeviceProject_Execute()
        Try
            CheckDeviceConnectedAndRecognized(False, True, False)

            ' A model mismatch warns, disconnects and stops before any password read;
            ' RunFlashLoader has no such check.
            If Not _device.IsModelCorrect Then
                MessageBox.Show(Application.InteractionLayer.getResource("1096"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                disconnect(False)
                Exit Sub
            End If
            ' The password read runs only for devices that support passwords and were recognized;
            ' otherwise PswEnValue keeps whatever value it had and the branches below decide from
            ' that.
            If _device.IsPswAvailable AndAlso Me.Device.IsDeviceRecognized Then
                Try
                    Mouse.OverrideCursor = Cursors.Wait

                    ' Both waits below sleep on the calling thread and end early only when another
                    ' thread opens the channel or sets PswEnValue. DateDiff counts whole seconds,
                    ' so the first loop stops once 3 whole seconds have passed (at 2.9 s it still
                    ' returns 2), and the second after 5.
                    Dim tempDate = Now()
                    'apro il canale se richiesto
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                    '' PASSWORD CHECKING
                    While Not Application.InteractionLayer.Device.IsChannelOpen And DateDiff(DateInterval.Second, tempDate, Now) < 3
                        Thread.Sleep(500)
                    End While
                    If Application.InteractionLayer.Device.IsChannelOpen Then
                        tempDate = Now()
                        Dim tmQiRequest As New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_FLASHLOADER)
                        _requestQueue.enqueue(tmQiRequest)
                        ' Waits for the queued read to leave PswEnValue at 0 or 1, checking every
                        ' 500 ms; if the channel never opened, nothing was queued and PswEnValue
                        ' stays as it was.
                        While Not _device.PswEnValue = 0 And Not _device.PswEnValue = 1 And DateDiff(DateInterval.Second, tempDate, Now) < 5
                            Thread.Sleep(500)
                        End While
                    End If


                Catch ex As Exception
                    _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
                Finally
                    Mouse.OverrideCursor = Cursors.Arrow
                End Try

            End If

            ' The first matching branch wins: a missing advanced login is asked first, then the
            ' device user password when one is set, and the application login only when neither
            ' device prompt applies. With PswEnValue other than 1, for example after a timed-out
            ' read, only the application login counts.
            If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Not _device.isPswAdvAuthenticated Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LevelAdvanced
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                ' The flag is re-read after openWindow returns; if it is still false, ViewProject
                ' is not opened.
                If Not _device.isPswAdvAuthenticated Then
                    Exit Sub
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswUser IsNot Nothing AndAlso _device.PswUser <> "" AndAlso Not _device.IsPswUserAuthenticated Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LevelUser
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                If Not _device.IsPswUserAuthenticated Then
                    Exit Sub
                End If
            ElseIf Not _user.IsAuthenticated Then
                ' This branch returns after the prompt whatever it yields, leaving
                ' LastRequestedView set to ViewProject.
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER
                Application.InteractionLayer.LastRequestedView = "ViewProject"
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                Return
            End If

            Application.InteractionLayer.openWindow(GetType(ViewProject))
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

    End Sub
#End Region

#Region "Command RunFlashLoader"
    Private _runFlashLoader As DelegateCommand
    Public ReadOnly Property RunFlashLoader() As DelegateCommand
        Get
            Return _runFlashLoader
        End Get
    End Property

    Public Function RunFlashLoader_CanExecute() As Boolean
        Return True
    End Function

    Public Sub RunFlashLoader_Execute()
        Try
            CheckDeviceConnectedAndRecognized(False, True, False)


            '' PASSWORD CHECKING
            If _device.IsPswAvailable AndAlso Me.Device.IsDeviceRecognized Then
                Try
                    Mouse.OverrideCursor = Cursors.Wait

                    Dim tempDate = Now()
                    'apro il canale se richiesto
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                    ' Unlike DeviceProject, there is no model check and no wait for the channel to
                    ' open before the read is queued, and PswEnValue is polled every 100 ms for up
                    ' to 5 whole seconds.
                    Dim tmQiRequest As New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_FLASHLOADER)
                    _requestQueue.enqueue(tmQiRequest)
                    While Not _device.PswEnValue = 0 And Not _device.PswEnValue = 1 And DateDiff(DateInterval.Second, tempDate, Now) < 5
                        Thread.Sleep(100)
                    End While


                Catch ex As Exception
                    _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
                Finally
                    Mouse.OverrideCursor = Cursors.Arrow
                End Try

            End If


            If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Not _device.isPswAdvAuthenticated Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LevelAdvanced
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                If Not _device.isPswAdvAuthenticated Then
                    Exit Sub
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswUser IsNot Nothing AndAlso _device.PswUser <> "" AndAlso Not _device.IsPswUserAuthenticated Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LevelUser
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                If Not _device.IsPswUserAuthenticated Then
                    Exit Sub
                End If
            ElseIf Not _device.isPswAdvAuthenticated AndAlso Not _user.IsAuthenticated Then
                Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER
                Application.InteractionLayer.LastRequestedView = "RunFlashLoader"
                Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                If Not _user.IsAuthenticated Then
                    Exit Sub
                End If
            End If


            ' EnableRaisingEvents is needed for Exited to fire; the flash loader runs from
            ' Constants.FlashLoaderPath with the device's FwUpdateParametri as its command line,
            ' without the shell.
            Dim extProcess As New Process With {
                .EnableRaisingEvents = True
                }
            AddHandler extProcess.Exited, AddressOf ExtProcess_Exited
            Dim processStartInfo As New ProcessStartInfo With {
                    .FileName = Constants.FlashLoaderPath,
                    .Arguments = _device.FwUpdateParametri,
                    .UseShellExecute = False
                }
            extProcess.StartInfo = processStartInfo
            _log.Info($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} Run FlashLoader {Constants.FlashLoaderPath} {_device.FwUpdateParametri}")
            ' Start does not wait for the process, so the app switches to ViewHome while the flash
            ' loader runs.
            extProcess.Start()
            Application.InteractionLayer.openWindow(GetType(ViewHome))
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#End Region

#Region "Command SetClock"
    Private _setClock As DelegateCommand
    Public ReadOnly Property SetClock() As DelegateCommand
        Get
            Return _setClock
        End Get
    End Property

    Public Function SetClock_CanExecute() As Boolean
        Return True
    End Function

    Public Sub SetClock_Execute()
        Try
            'Reset del messaggio di riconoscimento
            Message = Nothing

            ' With no selected device nothing is checked or sent, but Message has already been
            ' cleared.
            If _device Is Nothing Then Return

            CheckDeviceConnectedAndRecognized(False, True, False)
            If Me.Device.IsDeviceRecognized Then
                If Not Me.Device.IsChannelOpen Then
                    ' A closed channel is opened with the second argument False, unlike the
                    ' password paths, then given a fixed 2-second pause before the item is queued.
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, False)
                    DoEvents()
                    Thread.Sleep(2000)
                End If
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.SET_CLOCK_DEVICE)
                item.Measure = _device.MeasureSetClock
                _requestQueue.enqueue(item)
            Else
                ' An unrecognized device gets resource 20028 followed by the recognition error
                ' text on a new line.
                MessageBoxTop(Application.InteractionLayer.getResource("20028") & Environment.NewLine & _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub


    ''' <summary>
    ''' Process.Exited is raised on a thread-pool thread; CheckAccess only reports whether the
    ''' caller owns the UI dispatcher, and its result is not used.
    ''' </summary>
    Private Sub ExtProcess_Exited(sender As Object, e As EventArgs)
        System.Windows.Application.Current.Dispatcher.CheckAccess()
    End Sub
#End Region
End Class
