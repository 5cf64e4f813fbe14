' Backs the single-device edit window: the constructor loads the model and channel lists for the
' combo boxes and creates the cancel, save and read-model commands. Save validates the form, asks
' for confirmation, stores the device through Model.saveDispositivo, reloads it, archives an
' existing project folder and raises the ReloadDevices flag that the device list window checks on
' its next activation. Read-model validates the channel, reopens the hardware connection and
' enqueues a model-read request on _requestQueue. Both validation functions build a
' ValidationHandler from per-field rules and return its result and message.
Imports Common
Imports System.IO
Imports System.Windows
Imports System.Collections.ObjectModel

Public Class ViewModelDevice
    Inherits BaseViewModel

    ''' <summary>
    ''' These are the combo box sources; replacing a whole list through its property raises a change
    ''' notification, while the constructor writes the fields directly.
    ''' </summary>
    Private _listModels As ObservableCollection(Of ComboboxListValue)
    Private _listChannels As ObservableCollection(Of ComboboxListValue)
    ''' <summary>
    ''' The commands are created once in the constructor and exposed read-only.
    ''' </summary>
    Private _deviceCancel As DelegateCommand
    Private _deviceSave As DelegateCommand
    Private _deviceReadModel As DelegateCommand

    Public Property ListModels() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _listModels
        End Get

        Set(ByVal value As ObservableCollection(Of ComboboxListValue))
            _listModels = value
            RaisePropertyChanged("ListModels")
        End Set

    End Property

    Public Property ListChannels() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _listChannels
        End Get

        Set(ByVal value As ObservableCollection(Of ComboboxListValue))
            _listChannels = value
            RaisePropertyChanged("ListChannels")
        End Set

    End Property

    Public ReadOnly Property DeviceCancel() As DelegateCommand
        Get
            Return _deviceCancel
        End Get
    End Property

    Public ReadOnly Property DeviceSave() As DelegateCommand
        Get
            Return _deviceSave
        End Get
    End Property

    Public ReadOnly Property DeviceReadModel() As DelegateCommand
        Get
            Return _deviceReadModel
        End Get
    End Property

    Public Sub New()
        MyBase.New("ViewModelDevice", Application.InteractionLayer.getResource("1065"))

        Try
            ' The models are listed in the current user's culture; if either lookup throws, the
            ' error is logged and all three commands stay Nothing.
            _listModels = Model.selectModello(User.Culture)
            _listChannels = Model.selectCanale()

            'configure delegate
            _deviceCancel = New DelegateCommand(AddressOf DeviceCancel_Execute, AddressOf DeviceCancel_CanExecute)
            _deviceSave = New DelegateCommand(AddressOf DeviceSave_Execute, AddressOf DeviceSave_CanExecute)
            _deviceReadModel = New DelegateCommand(AddressOf DeviceReadModel_Execute, AddressOf DeviceReadModel_CanExecute)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is always enabled and asks InteractionLayer to close the ViewDevice window without
    ''' saving anything.
    ''' </summary>
    Public Function DeviceCancel_CanExecute() As Boolean
        Return True

    End Function
    Public Sub DeviceCancel_Execute()
        'close current window
        Application.InteractionLayer.closeWindows(GetType(ViewDevice))
    End Sub
    ''' <summary>
    ''' Save stays enabled at all times; all checks happen inside DeviceSave_Execute.
    ''' </summary>
    Public Function DeviceSave_CanExecute() As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Passing the ValidationErrorMessage property ByRef makes VB copy the validation message back
    ''' into the property when the call returns. If validation fails or the user answers No to the
    ''' confirmation, nothing is saved and the window stays open.
    ''' </summary>
    Public Sub DeviceSave_Execute()
        Dim idDevice As Integer?
        idDevice = Nothing

        'clear validation message
        ValidationErrorMessage = String.Empty

        'validate form
        If (validationForDeviceSave(ValidationErrorMessage)) Then

            Try

                'check if the seriale has to be reset
                If Application.InteractionLayer.CurrentTmpDevice IsNot Nothing Then
                    ' When the edited device differs from the copy kept in CurrentTmpDevice, its
                    ' serial number is set to -1 before saving; with no stored copy, the serial
                    ' number is left as it is.
                    If _device.isObjectDifferent(Application.InteractionLayer.CurrentTmpDevice) Then
                        _device.NumeroSeriale = -1
                    End If
                End If

                'ask for confirm
                If MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then

                    ' saveDispositivo receives the whole view model and returns a nullable id; the
                    ' branches below differ in where the id to reload comes from, and only the
                    ' first one archives the project folder.
                    idDevice = Model.saveDispositivo(Me)

                    _device = Nothing

                    If idDevice.HasValue Then

                        ' The device is read back by the returned id, so the view model holds what
                        ' was stored rather than the edited copy.
                        Me.Device = Model.selectDispositivoByIdDispositivo(idDevice.Value)

                        ' An existing project folder is renamed with the suffix _OLD, so
                        ' Projects\Dev1 becomes Projects\Dev1_OLD. An earlier _OLD folder is
                        ' deleted first because Directory.Move throws when the destination already
                        ' exists.
                        If Directory.Exists(_projectFolder) = True Then

                            If Directory.Exists(_projectFolder + "_OLD") = True Then
                                Directory.Delete(_projectFolder + "_OLD", True)
                            End If
                            Directory.Move(_projectFolder, _projectFolder + "_OLD")
                        End If
                    Else

                        ' Without a returned id, the device is read again using the id of
                        ' InteractionLayer.Device.
                        Me.Device = Model.selectDispositivoByIdDispositivo(Application.InteractionLayer.Device.IdDispositivo)
                    End If

                    'set reload data on viewdevices for device list refresh
                    Application.InteractionLayer.ReloadDevices = True

                    'close current window
                    Application.InteractionLayer.closeWindows(GetType(ViewDevice))

                    'refresh current window
                    Application.InteractionLayer.refreshCurrentMainWindowAfterDeviceAdd(GetType(ViewDevice))

                End If

            Catch ex As Exception
                ' Save errors are only logged and the window stays open; ReloadDevices is not
                ' raised if the failure happens before that assignment.
                _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reading the model is always enabled; the channel check happens in
    ''' validationForDeviceReadModel.
    ''' </summary>
    Public Function DeviceReadModel_CanExecute(sender As Object) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' This only starts the read: it clears DeviceModelRead, connects, marks the device for a model
    ''' reset and enqueues a MODEL_READ item carrying the chosen model id. Nothing is read back
    ''' within this method.
    ''' </summary>
    Public Sub DeviceReadModel_Execute()

        Try

            'clear validation message
            ValidationErrorMessage = String.Empty

            'validate form
            If (validationForDeviceReadModel(ValidationErrorMessage)) Then

                'reset of the temporary variable for the model read from the device
                DeviceModelRead = Nothing

                'read information of current channel
                _channel = Model.selectCanaleByIdCanale(_device.IdCanale)

                'close any previous connection
                If _serialPort IsNot Nothing OrElse _socket IsNot Nothing OrElse _hidDevice IsNot Nothing Then
                    ' Any open serial, socket or HID connection is closed first, so a new
                    ' connection is not opened alongside an old one.
                    disconnect(False)
                End If

                ' For CX01 channels, overlapped USB access is set before connect is called.
                If _channel.Type = QuavaTo.Channel.CHANNEL_TYPE.CX01 Then
                    'set connection type for bissy connection
                    _channel.UsbConnectionType = QuavaTo.Channel.USB_CONNECTION_TYPE.OVERLAPPED

                End If

                'connect to bissy
                connect(QuavaTo.ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, False)

                ' IsBusy is set only after connecting succeeds, and nothing in this method clears
                ' it again.
                IsBusy = True

                'in both cases of setting a definitve connection type, the device model is different
                'so, after the first read the old model must be looked for and sent to the device for a set
                Device.IsResetDeviceModel = True

                'create the queue item
                Dim itemFirm As New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
                'tell the device model id to be looked for
                itemFirm.ChosenIdModel = CInt(Device.IdModello)

                'get the measure of the serial number if set
                _device.MeasureSerialNumber = Model.selectMisura(_device.IdDispositivo, 3314L, Application.InteractionLayer.User.Culture)
                ' The serial-number measure is looked up for this device in the user's culture;
                ' the queue item carries it only when one is found.
                If _device.MeasureSerialNumber IsNot Nothing Then
                    itemFirm.Measure = _device.MeasureSerialNumber
                End If

                'enque the item to the request queue
                _requestQueue.enqueue(itemFirm)

            End If

        Catch ex As Exception
            ' Failures, including a failed connect, are only logged; if the failure comes after
            ' IsBusy was set, IsBusy stays True.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Builds one rule per field and lets ValidationHandler evaluate them: description length,
    ''' model and channel not zero, the node as a Modbus node, and ten limits that must be integers.
    ''' Each rule carries a localized message and a field label. Each limit label joins a resource
    ''' from 461 to 465 with 467 for the _Max fields or 466 for the _NV fields.
    ''' </summary>
    Public Function validationForDeviceSave(ByRef errorMessage As String) As Boolean

        Dim validationResult As Boolean

        Try

            ' The property is cleared here, but when the caller passes ValidationErrorMessage
            ' ByRef, the copy-back on return overwrites it with errorMessage.
            ValidationErrorMessage = String.Empty

            'create the validation rules specific for this window
            Dim validationHandler As ValidationHandler = Nothing

            'validate description
            Dim min_value As Integer = 1
            ' These bounds feed both the length rule and the two placeholders of message 1078, so
            ' the text and the check stay in step when they change.
            Dim max_value As Integer = 100

            'create rules to validate items of the user interface
            validationHandler = New ValidationHandler(New IValidationItem() {
                                        New ValidationItemSingleValue(Device.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH,
                                        New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, min_value}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, max_value}},
                                        String.Format(Application.InteractionLayer.getResource("1078"), min_value, max_value),
                                        Application.InteractionLayer.getResource("186")),
                                        New ValidationItemSingleValue(Device.IdModello, ValidationItemSingleValue.eValidationType.NOT_ZERO, Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("214")),
                                        New ValidationItemSingleValue(Device.IdCanale, ValidationItemSingleValue.eValidationType.NOT_ZERO, Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("158")),
                                        New ValidationItemSingleValue(Device.Nodo, ValidationItemSingleValue.eValidationType.NODE_MODBUS, Nothing, Application.InteractionLayer.getResource("1082"), Application.InteractionLayer.getResource("215")),
                                        New ValidationItemSingleValue(Device.V_Max, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("461"), Application.InteractionLayer.getResource("467"))),
                                        New ValidationItemSingleValue(Device.V_NV, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("461"), Application.InteractionLayer.getResource("466"))),
                                        New ValidationItemSingleValue(Device.A_Max, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("462"), Application.InteractionLayer.getResource("467"))),
                                        New ValidationItemSingleValue(Device.A_NV, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("462"), Application.InteractionLayer.getResource("466"))),
                                        New ValidationItemSingleValue(Device.W_Max, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("463"), Application.InteractionLayer.getResource("467"))),
                                        New ValidationItemSingleValue(Device.W_NV, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("463"), Application.InteractionLayer.getResource("466"))),
                                        New ValidationItemSingleValue(Device.KVA_Max, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("464"), Application.InteractionLayer.getResource("467"))),
                                        New ValidationItemSingleValue(Device.KVA_NV, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("464"), Application.InteractionLayer.getResource("466"))),
                                        New ValidationItemSingleValue(Device.KVAR_Max, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("465"), Application.InteractionLayer.getResource("467"))),
                                        New ValidationItemSingleValue(Device.KVAR_NV, ValidationItemSingleValue.eValidationType.IS_INTEGER, Nothing, Application.InteractionLayer.getResource("1083"), String.Format("{0} - {1}", Application.InteractionLayer.getResource("465"), Application.InteractionLayer.getResource("466")))
                                        })

            ' The result and message come only from the handler; after an exception the result is
            ' False and errorMessage keeps its incoming value.
            validationResult = validationHandler.validationResult

            errorMessage = validationHandler.errorMessage

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
            validationResult = False
        End Try

        Return validationResult
    End Function

    ''' <summary>
    ''' For a read, only the channel must be non-zero; the node rule is added only for a channel
    ''' that is found and whose type is neither CX01 nor CX02.
    ''' </summary>
    Public Function validationForDeviceReadModel(ByRef errorMessage As String) As Boolean

        Dim validationResult As Boolean
        Dim validationHandler As ValidationHandler = Nothing

        Try

            ' Both outputs are emptied first, so a caught exception returns False with an empty
            ' message.
            errorMessage = String.Empty
            ValidationErrorMessage = String.Empty

            ' read information of current channel
            Dim currentChannel As Channel = Model.selectCanaleByIdCanale(Device.IdCanale)

            'create rules to validate items of the user interface
            validationHandler = New ValidationHandler(New IValidationItem() {New ValidationItemSingleValue(Device.IdCanale, ValidationItemSingleValue.eValidationType.NOT_ZERO, Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("158"))})

            ' If the channel lookup returns Nothing, only the non-zero channel rule applies; the
            ' extra node rule is appended before validationResult is read.
            If currentChannel IsNot Nothing AndAlso currentChannel.Type <> QuavaTo.Channel.CHANNEL_TYPE.CX01 AndAlso currentChannel.Type <> QuavaTo.Channel.CHANNEL_TYPE.CX02 Then
                'add the validation to have at least a valid address for device (x) if the chosen channel is a udp
                validationHandler.validationItems = validationHandler.validationItems.Append(New ValidationItemSingleValue(Device.Nodo, ValidationItemSingleValue.eValidationType.NODE_MODBUS, Nothing, Application.InteractionLayer.getResource("1082"), Application.InteractionLayer.getResource("215"))).ToArray()

            End If

            'validate the rules
            validationResult = validationHandler.validationResult

            'retrieve error message
            errorMessage = validationHandler.errorMessage

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
            validationResult = False
        End Try

        Return validationResult
    End Function

End Class
