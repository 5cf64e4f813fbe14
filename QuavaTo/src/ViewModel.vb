' Two view models built on BaseViewModel. ViewModelMessageBox loads a selectable list for the
' user's culture and shows an integer input only for entries other than "0" and "1". ViewModelPage
' loads the device list and measure menus, and its DeviceSelect command either disconnects or
' connects and queues a keep-alive. ExecCommand checks the password level the command needs, may
' open the password window, and queues the command on the shared request queue only if
' authentication holds afterwards.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Controls
Imports Common
Imports System.Web

Public Class ViewModelMessageBox
    Inherits BaseViewModel
    ''' <summary>
    ''' _values holds the list and _value the current choice; _integerValue starts at 1 and its
    ''' input starts hidden until an entry outside "0"/"1" is chosen.
    ''' </summary>
    Private _values As ObservableCollection(Of ComboboxListValue) = Nothing
    Private _value As ComboboxListValue = Nothing
    Private _integerValue As Integer = 1
    Private _integerVisibility As Visibility = Visibility.Hidden

    ''' <summary>
    ''' Selects which named list the constructor requests from the model.
    ''' </summary>
    Public Enum LIST_TYPE As Byte
        DATA_LOG_TYPE = 0
        DATA_LOG_START = 1
    End Enum

    Public Property Values() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _values
        End Get
        Set(ByVal value As ObservableCollection(Of ComboboxListValue))
            _values = value
            RaisePropertyChanged("Values")
        End Set
    End Property
    Public Property Value() As ComboboxListValue
        Get
            Return _value
        End Get
        Set(ByVal value As ComboboxListValue)
            _value = value
            ' Only the entries "0" and "1" hide the integer input; for example, an entry with
            ' Value "5" shows it and "1" hides it again. Visibility is updated before the Value
            ' change is raised.
            If _value.Value <> "0" And _value.Value <> "1" Then
                IntegerVisibility = Visibility.Visible
            Else
                IntegerVisibility = Visibility.Hidden
            End If
            RaisePropertyChanged("Value")
        End Set
    End Property

    Public Property IntegerValue() As Integer
        Get
            Return _integerValue
        End Get
        Set(ByVal value As Integer)
            _integerValue = value
            RaisePropertyChanged("IntegerValue")
        End Set
    End Property

    Public Property IntegerVisibility() As Visibility
        Get
            Return _integerVisibility
        End Get
        Set(ByVal value As Visibility)
            _integerVisibility = value
            RaisePropertyChanged("IntegerVisibility")
        End Set
    End Property

    Public Sub New(ByVal listType As LIST_TYPE)
        MyBase.New("ViewModelMessageBox", "")
        Dim elenco As String = String.Empty
        ' Maps the list type to the list name passed to Model.selectElenco.
        Select Case (listType)
            Case LIST_TYPE.DATA_LOG_TYPE
                elenco = "LogType"
            Case LIST_TYPE.DATA_LOG_START
                elenco = "LogStartType"
        End Select
        ' The backing field is set directly during construction, so no Values change notification
        ' is raised here.
        _values = Model.selectElenco(_user.Culture, elenco)
    End Sub
End Class

Public Class ViewModelPage
    Inherits BaseViewModel

#Region "Command"
    Private _deviceSelect As DelegateCommand

    Public ReadOnly Property DeviceSelect() As DelegateCommand
        Get
            Return _deviceSelect
        End Get
    End Property
#End Region

    Public Sub New()
        ' The base view model gets the name "ViewModelPage" and a title taken from resource
        ' "1072".
        MyBase.New("ViewModelPage", Application.InteractionLayer.getResource("1072"))
        Try
            _devices = Application.InteractionLayer.Devices
            Me.IsClickableMenuMeasures = True
            ' The measure menus are loaded only when a serial port, socket or HID device is
            ' present, or when ChannelClass exists and a connection was requested; a missing
            ' ChannelClass counts as False.
            If (_serialPort IsNot Nothing Or _socket IsNot Nothing Or _hidDevice IsNot Nothing Or If(ChannelClass Is Nothing, False, ChannelClass.IsConnectionRequested)) Then
                MenusMeasures = GetMenuMeasuresAllowedByCurrentPwdLevel()
            End If
            ' The command can always execute; DeviceSelect_Execute decides what to do.
            _deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute, AddressOf DeviceSelect_CanExecute)
        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub

    Public Function DeviceSelect_CanExecute() As Boolean
        Return True
    End Function
    Public Sub DeviceSelect_Execute()
        Try
            ' Nothing happens when no device is selected.
            If (_device IsNot Nothing) Then
                ' If the last reading ended OFFLINE or BAUDRATE, the handler calls
                ' disconnect(False). Otherwise it connects with the default setting, queues a
                ' keep-alive, reloads the menus for the current password level and clears the HTML
                ' content.
                If (Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.OFFLINE Or Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.BAUDRATE) Then
                    disconnect(False)
                Else
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

                    Dim keepAliveItem = New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                    _requestQueue.enqueue(keepAliveItem)
                    MenusMeasures = GetMenuMeasuresAllowedByCurrentPwdLevel()
                    HtmlString = String.Empty
                End If
            End If

        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub

    Public Sub ExecCommand(ByVal commandToExec As Command)
        Try
            ' The branches are tested in order. The device-password branches apply only when the
            ' device supports passwords and PswEnValue is 1, and they are chosen by the level that
            ' Utility.getPasswordLevel gives for the command's Psw. In each branch the flags are
            ' read again after openWindow returns, and if they are still unauthenticated the
            ' method returns without queuing.
            If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso
                        Utility.getPasswordLevel(commandToExec.Psw) = Common.Constants.PASSWORD_LEVEL.ROOT_PASSWORD Then
                ' A root-level command passes if either user or advanced authentication is already
                ' set.
                If (Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated) Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.ROOT_PASSWORD
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If (Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated) Then
                        Return
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso
                        Utility.getPasswordLevel(commandToExec.Psw) = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD Then
                ' For example, a user-level command with IsPswUserAuthenticated False sets
                ' LastPasswordLevel to USER and opens the password window; if the flag is still
                ' False afterwards, the command is dropped.
                If (Not _device.IsPswUserAuthenticated) Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If (Not _device.IsPswUserAuthenticated) Then
                        Return
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso
                        Utility.getPasswordLevel(commandToExec.Psw) = Common.Constants.PASSWORD_LEVEL.ADVANCED_PASSWORD Then
                If (Not _device.isPswAdvAuthenticated) Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.ADVANCED_PASSWORD
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If (Not _device.isPswAdvAuthenticated) Then
                        Return
                    End If
                End If
            ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso
                        Utility.getPasswordLevel(commandToExec.Psw) = Common.Constants.PASSWORD_LEVEL.WIFI_PASSWORD Then
                ' Any of the three flags skips the prompt, but after the prompt only the
                ' application user's authentication lets the command through. LastRequestedView is
                ' cleared before the window opens.
                If (Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated And Not _user.IsAuthenticated) Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.WIFI_PASSWORD
                    Application.InteractionLayer.LastRequestedView = String.Empty
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If (Not _user.IsAuthenticated) Then
                        Return
                    End If
                End If
            Else
                ' With device passwords off or another level, the command needs only the
                ' application user to be authenticated.
                If (Not _user.IsAuthenticated) Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.WIFI_PASSWORD
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If (Not _user.IsAuthenticated) Then
                        Return
                    End If
                End If
            End If

            ' Marking the item as coming from monitoring lets the queue consumer tell it apart
            ' from other command items.
            Dim newItem As New QueueItem(QueueItem.ITEM_TYPE.COMMAND)
            newItem.Command = commandToExec
            newItem.IsCommandFromMonitoring = True
            _requestQueue.enqueue(newItem)
        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub

End Class
