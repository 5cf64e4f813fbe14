' Provides a view for picking a device and running one of its commands, with all the work done by
' a view model. On load, the view creates the view model, binds it as data context and sets two
' labels from resources. The view model loads the command list when a serial port, socket or HID
' device is set or a connection is requested. Selecting the device either disconnects or
' reconnects and queues a follow-up request. Executing checks the connection and the command's
' password level, may prompt for a password, and then puts the command on the shared request
' queue.
Imports System.Windows
Imports log4net

Public Class ViewCommand
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Private _viewModel As ViewModelCommand

    ''' <summary>
    ''' Each Loaded event builds a new view model, so a view that loads again gets a fresh
    ''' constructor pass and fresh commands.
    ''' </summary>
    Private Sub ViewChannel_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelCommand()
            ' The data context is set here, so bindings to DeviceSelect and CommandExecute resolve
            ' against this view model.
            Me.DataContext = _viewModel
            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            ButtonExecute.Content = Application.InteractionLayer.getResource("766")
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
End Class

''' <summary>
''' Exposes two bound commands that drive device selection and command execution through the base
''' view model's device, channel and request queue.
''' </summary>
Public Class ViewModelCommand
    Inherits BaseViewModel

    Private _deviceSelect As Common.DelegateCommand
    Private _commandExecute As Common.DelegateCommand

    Public ReadOnly Property DeviceSelect() As Common.DelegateCommand
        Get
            Return _deviceSelect
        End Get
    End Property

    Public ReadOnly Property CommandExecute() As Common.DelegateCommand
        Get
            Return _commandExecute
        End Get
    End Property

    Public Sub New()
        ' The base constructor receives the view model's name and its title, taken from resources.
        MyBase.New("ViewModelCommand", Application.InteractionLayer.getResource("1063"))
        Try
            _devices = Application.InteractionLayer.Devices
            ' Any one of the three transports, or a channel with a pending connection request, is
            ' enough; AndAlso keeps the last test from reading a null ChannelClass.
            If _serialPort IsNot Nothing Or _socket IsNot Nothing Or _hidDevice IsNot Nothing Or (ChannelClass IsNot Nothing AndAlso ChannelClass.IsConnectionRequested) Then
                Commands = Model.selectComando(_device.IdDispositivo, Me.User.Culture)

                If _device.IsPswAvailable Then
                    ' The completion flag is cleared before the read is queued, so it does not
                    ' report an earlier read as done.
                    _device.IsPswReadingFromDeviceComplete = False
                    Dim readDevicePasswordsQueueItem As New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS)
                    _requestQueue.enqueue(readDevicePasswordsQueueItem)
                End If
            End If
            ' If anything above throws, these lines are skipped and both command properties return
            ' Nothing.
            _deviceSelect = New Common.DelegateCommand(Sub(o) DeviceSelect_Execute(), Function(o) DeviceSelect_CanExecute())
            _commandExecute = New Common.DelegateCommand(Sub(o) CommandExecute_Execute(), Function(o) CommandExecute_CanExecute())
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Always True, so this command never disables its control.
    ''' </summary>
    Public Function DeviceSelect_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DeviceSelect_Execute()
        Try
            ' The button acts as a toggle: status BUSY or SUCCESS disconnects, and any other
            ' status reloads the commands and reconnects.
            If Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.BUSY Or Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.SUCCESS Then
                disconnect(False)
            Else
                Commands = Model.selectComando(_device.IdDispositivo, Me.User.Culture)
                HtmlString = String.Empty
                ' HtmlString is cleared before connecting, so no output from the previous session
                ' remains.
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

                Dim requestQueueItem As QueueItem
                ' A device with passwords gets a password read and a False flag; without passwords
                ' there is nothing to read, so the flag is set True at once and a keep-alive is
                ' queued instead.
                If _device.IsPswAvailable Then
                    _device.IsPswReadingFromDeviceComplete = False
                    requestQueueItem = New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS)
                    _requestQueue.enqueue(requestQueueItem)
                Else
                    _device.IsPswReadingFromDeviceComplete = True
                    requestQueueItem = New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                    _requestQueue.enqueue(requestQueueItem)
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Public Function CommandExecute_CanExecute() As Boolean
        Return True
    End Function

    Public Sub CommandExecute_Execute()
        Try
            ' Evaluated left to right: if the device or channel is missing, the first part is True
            ' and OrElse stops before EsitoUltimaLettura is read, so a null device shows the
            ' warning instead of throwing.
            If _device Is Nothing Or _channelClass Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.SUCCESS Then
                MessageBox.Show(Application.InteractionLayer.getResource("20035"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                Exit Sub
            End If

            ' With no command selected, it returns without a message.
            If _commandSelected Is Nothing Then
                Exit Sub
            End If

            ' Each branch prompts once and then checks again. If still not authenticated, it exits
            ' and nothing is queued. ADV accepts either device flag. USER_PASSWORD accepts only the user
            ' flag, and INSTALLER only the adv flag.
            If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(_commandSelected.Psw) = Common.Constants.PASSWORD_LEVEL.ADV Then
                If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated Then
                    ' The required level is stored before the window opens, and the flags are
                    ' checked again right after openWindow returns.
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.ADV
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))

                    If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated Then
                        Exit Sub
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(_commandSelected.Psw) = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD Then
                If Not _device.IsPswUserAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))

                    If Not _device.IsPswUserAuthenticated Then
                        Exit Sub
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(_commandSelected.Psw) = Common.Constants.PASSWORD_LEVEL.INSTALLER Then
                If Not _device.isPswAdvAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.INSTALLER
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))

                    If Not _device.isPswAdvAuthenticated Then
                        Exit Sub
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(_commandSelected.Psw) = Common.Constants.PASSWORD_LEVEL.SYNERGY Then
                ' The prompt appears only when all three flags are False, but afterwards only the
                ' user flag is checked; if the device user flag is already True, execution goes on
                ' without any prompt.
                If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated And Not _user.IsAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.SYNERGY
                    ' Only this branch clears LastRequestedView before prompting.
                    Application.InteractionLayer.LastRequestedView = String.Empty
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))

                    If Not _user.IsAuthenticated Then
                        Exit Sub
                    End If
                End If
            Else
                ' Reached for devices without passwords, for PswEnValue other than 1, or for any
                ' other level; for example, an ADV command with PswEnValue 0 comes here and needs
                ' the application user to be logged in.
                If Not _user.IsAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.SYNERGY
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))

                    If Not _user.IsAuthenticated Then
                        Exit Sub
                    End If
                End If
            End If

            If _device IsNot Nothing AndAlso _commandSelected IsNot Nothing Then
                ' The selected command travels on the queue item; sending it is left to the
                ' queue's consumer.
                Dim requestQueueItem As New QueueItem(QueueItem.ITEM_TYPE.COMMAND)
                requestQueueItem.Command = _commandSelected
                _requestQueue.enqueue(requestQueueItem)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
End Class
