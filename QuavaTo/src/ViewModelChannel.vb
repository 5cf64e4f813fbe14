Imports log4net
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Windows
Imports Common
''' <summary>
''' Editor for one channel. It loads the combo box lists, validates the fields that apply to the
''' channel's type, and saves after confirmation.
''' </summary>
Public Class ViewModelChannel
    Inherits BaseViewModel

    ''' <summary>
    ''' These ten list fields are filled directly by the constructor, not through the property
    ''' setters. No PropertyChanged is raised while the object is built. Assigning a property later
    ''' replaces the whole list and notifies bindings.
    ''' </summary>
    Private _com As ObservableCollection(Of ComboboxListValue)
    ''' <summary>
    ''' Holds the "VelocitaSeriale" entries. Like the other serial lists, it is loaded for every
    ''' channel, whatever the channel's type.
    ''' </summary>
    Private _speed As ObservableCollection(Of ComboboxListValue)
    Private _format As ObservableCollection(Of ComboboxListValue)
    Private _parity As ObservableCollection(Of ComboboxListValue)
    Private _stopBits As ObservableCollection(Of ComboboxListValue)
    ''' <summary>
    ''' Ethernet, serial, modem and CX01 each have their own protocol list, read under its own list
    ''' name. The choices can differ per kind of channel without any filtering in this class.
    ''' </summary>
    Private _modbusProtocolEth As ObservableCollection(Of ComboboxListValue)
    Private _modbusProtocolSerial As ObservableCollection(Of ComboboxListValue)
    Private _modbusProtocolModem As ObservableCollection(Of ComboboxListValue)
    Private _modbusProtocolCX01 As ObservableCollection(Of ComboboxListValue)
    Private _bool As ObservableCollection(Of ComboboxListValue)


    ''' <summary>
    ''' Every setter in this class raises PropertyChanged with its property name written as a
    ''' literal. Renaming a property means updating that string too, or bound views stop refreshing.
    ''' </summary>
    Public Property Com() As ObservableCollection(Of ComboboxListValue)
        Get
            ' Returns the list that the constructor built from the channel's current serial port.
            ' It is Nothing if that load threw.
            Return _com
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _com = value
            RaisePropertyChanged("Com")
        End Set
    End Property

    Public Property Speed() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _speed
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            ' Only replacing the collection raises "Speed". Adding or removing items in the
            ' existing ObservableCollection raises the collection's own change events instead.
            _speed = value
            RaisePropertyChanged("Speed")
        End Set
    End Property

    Public Property Format() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _format
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _format = value
            RaisePropertyChanged("Format")
        End Set
    End Property

    Public Property Parity() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _parity
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _parity = value
            RaisePropertyChanged("Parity")
        End Set
    End Property

    Public Property StopBits() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _stopBits
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _stopBits = value
            RaisePropertyChanged("StopBits")
        End Set
    End Property

    Public Property ModbusProtocolEth() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _modbusProtocolEth
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _modbusProtocolEth = value
            RaisePropertyChanged("ModbusProtocolEth")
        End Set
    End Property

    Public Property ModbusProtocolSerial() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _modbusProtocolSerial
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _modbusProtocolSerial = value
            RaisePropertyChanged("ModbusProtocolSerial")
        End Set
    End Property

    Public Property ModbusProtocolModem() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _modbusProtocolModem
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _modbusProtocolModem = value
            RaisePropertyChanged("ModbusProtocolModem")
        End Set
    End Property

    Public Property ModbusProtocolCX01() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _modbusProtocolCX01
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _modbusProtocolCX01 = value
            RaisePropertyChanged("ModbusProtocolCX01")
        End Set
    End Property

    ''' <summary>
    ''' Holds the entries of the "Boolean" list, read for the user's culture like every other list
    ''' here.
    ''' </summary>
    Public Property Bool() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _bool
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _bool = value
            RaisePropertyChanged("Bool")
        End Set
    End Property

    ''' <summary>
    ''' Assigned once in the constructor and never replaced, so bindings can read ChannelCancel
    ''' without change notification.
    ''' </summary>
    Private ReadOnly _channelCancel As DelegateCommand
    Public ReadOnly Property ChannelCancel As DelegateCommand
        Get
            Return _channelCancel
        End Get
    End Property

    ''' <summary>
    ''' Also ReadOnly. It is built with a CanExecute that takes a parameter, while Cancel's takes
    ''' none, so DelegateCommand is constructed here with both delegate shapes.
    ''' </summary>
    Private ReadOnly _channelSave As DelegateCommand
    Public ReadOnly Property ChannelSave As DelegateCommand
        Get
            Return _channelSave
        End Get
    End Property

    ''' <summary>
    ''' The six isNew flags choose the type for a channel that has no type yet. Validation requires
    ''' only one of them to be set.
    ''' </summary>
    Private _isNewEthernetClient As Boolean
    ''' <summary>
    ''' In this class the six flags are read only by validationForChannelSave, and only when Type
    ''' matches no known type. Their values are copied into the rule at that moment, so a later
    ''' change needs a new validation run.
    ''' </summary>
    Public Property isNewEthernetClient() As Boolean
        Get
            Return _isNewEthernetClient
        End Get
        Set(value As Boolean)
            ' Setting one flag does not clear the others. Validation then rejects the combination,
            ' for example isNewSerial and isNewModem both True.
            _isNewEthernetClient = value
            RaisePropertyChanged("isNewEthernetClient")
        End Set
    End Property

    Private _isNewEthernetServer As Boolean
    Public Property isNewEthernetServer() As Boolean
        Get
            Return _isNewEthernetServer
        End Get
        Set(value As Boolean)
            _isNewEthernetServer = value
            RaisePropertyChanged("isNewEthernetServer")
        End Set
    End Property

    Private _isNewSerial As Boolean
    Public Property isNewSerial() As Boolean
        Get
            Return _isNewSerial
        End Get
        Set(value As Boolean)
            _isNewSerial = value
            RaisePropertyChanged("isNewSerial")
        End Set
    End Property

    Private _isNewCX02 As Boolean
    Public Property isNewCX02() As Boolean
        Get
            Return _isNewCX02
        End Get
        Set(value As Boolean)
            _isNewCX02 = value
            RaisePropertyChanged("isNewCX02")
        End Set
    End Property

    Private _isNewCX01 As Boolean
    Public Property isNewCX01() As Boolean
        Get
            Return _isNewCX01
        End Get
        Set(value As Boolean)
            _isNewCX01 = value
            RaisePropertyChanged("isNewCX01")
        End Set
    End Property

    Private _isNewModem As Boolean
    Public Property isNewModem() As Boolean
        Get
            Return _isNewModem
        End Get
        Set(value As Boolean)
            _isNewModem = value
            RaisePropertyChanged("isNewModem")
        End Set
    End Property

    ''' <summary>
    ''' Builds the commands, then loads every combo list. Me.Channel and Me.User are read right
    ''' after MyBase.New, so both must be usable by then. If Channel is Nothing, the Seriale check
    ''' throws, the catch logs and shows the error, and every list stays Nothing.
    ''' </summary>
    Public Sub New()
        ' The class name is passed as a literal string, so renaming the class leaves the old text
        ' here.
        MyBase.New("ViewModelChannel", Application.InteractionLayer.getResource("1065"))
        ' Commands are created first, so Save and Cancel have a command even if a load below throws.
        _channelCancel = New DelegateCommand(AddressOf ChannelCancel_Execute, AddressOf ChannelCancel_CanExecute)
        ' Save's CanExecute always returns True, so the command is never disabled. Invalid input
        ' is stopped instead by the validation that runs inside ChannelSave_Execute.
        _channelSave = New DelegateCommand(AddressOf ChannelSave_Execute, AddressOf ChannelSave_CanExecute)
        ' If any load throws, the failing list and every list after it stay Nothing, while the
        ' lists already loaded keep their values. The constructor still completes normally.
        Try
            ' A channel with no serial port passes String.Empty, so selectCOM is never given
            ' Nothing.
            If Not Me.Channel.Seriale Is Nothing Then
                'Seleziono la COM appena usata per far apparire la COM dell'ultimo canale caricato
                _com = Model.selectCOM(Me.Channel.Seriale)
            Else
                ' A new channel whose Seriale is Nothing calls selectCOM(String.Empty). An edited
                ' channel with a port set passes that port name instead, so the COM list can
                ' depend on the channel being edited.
                _com = Model.selectCOM(String.Empty)
            End If
            ' Each list is read for the user's culture under a fixed list name. The names are keys
            ' into the data layer and must stay exactly as written.
            _speed = Model.selectElenco(Me.User.Culture, "VelocitaSeriale")
            _format = Model.selectElenco(Me.User.Culture, "DataSeriale")
            _parity = Model.selectElenco(Me.User.Culture, "Parita")
            _stopBits = Model.selectElenco(Me.User.Culture, "StopSeriale")
            ' The four protocol lists use four different list names: ModbusProtocol,
            ' ModbusProtocolCOM, ModbusProtocolModem and ModbusProtocolCX01. A misspelt name here
            ' changes which entries a channel type is offered.
            _modbusProtocolEth = Model.selectElenco(Me.User.Culture, "ModbusProtocol")
            _modbusProtocolSerial = Model.selectElenco(Me.User.Culture, "ModbusProtocolCOM")
            _modbusProtocolModem = Model.selectElenco(Me.User.Culture, "ModbusProtocolModem")
            _modbusProtocolCX01 = Model.selectElenco(Me.User.Culture, "ModbusProtocolCX01")
            _bool = Model.selectElenco(Me.User.Culture, "Boolean")

        Catch ex As Exception
            ' The log entry is the current method's identity, a space, the exception message, a
            ' newline and the stack trace. Every catch in this class writes the same format.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            ' The error is shown but not rethrown. Construction finishes and the caller receives
            ' an object with whichever lists did load.
            MessageBox.Show(ex.Message, Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel stays enabled even when the combo lists failed to load.
    ''' </summary>
    Public Function ChannelCancel_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ChannelCancel_Execute()
        ' Closes the editor by window type without validating or calling saveCanale. Nothing in
        ' this class undoes changes already made to Channel.
        Application.InteractionLayer.closeWindows(GetType(ViewChannel))
    End Sub

    ''' <summary>
    ''' Unlike the other CanExecute methods this one takes a parameter. It ignores it and always
    ''' allows saving.
    ''' </summary>
    Public Function ChannelSave_CanExecute(ByVal sender As Object) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs in order: clear the message, validate, ask for confirmation, save, close. If validation
    ''' fails, no dialog appears, the window stays open and the error text is left in
    ''' ValidationErrorMessage.
    ''' </summary>
    Public Sub ChannelSave_Execute()
        ' Clearing first also settles the internal-error case. validationForChannelSave then
        ' returns False without assigning errorMessage, and the ByRef copy-back writes this empty
        ' string back, so no text from an earlier attempt remains.
        ValidationErrorMessage = String.Empty
        ' A property passed ByRef is copied back when the call returns. That is how the validation
        ' text reaches ValidationErrorMessage.
        If validationForChannelSave(ValidationErrorMessage) Then
            ' This Try covers only the dialog, the save and the close. validationForChannelSave
            ' catches its own exceptions.
            Try
                ' Resource 207 is also the confirmation prompt shown before a channel is deleted
                ' from the channel list. Here it is asked with Yes/No buttons and a question icon.
                Dim dr As MessageBoxResult = MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question)
                ' On No, the window stays open and the edits are kept. saveCanale receives the
                ' whole view model, including the isNew flags.
                If dr = MessageBoxResult.Yes Then
                    Model.saveCanale(Me)
                    ' The window closes only after saveCanale returns. If saving throws, the
                    ' window stays open and the error is logged and shown.
                    Application.InteractionLayer.closeWindows(GetType(ViewChannel))
                End If
            Catch ex As Exception
                ' Failures from the dialog, saveCanale or closeWindows land here. The message box
                ' shows only ex.Message, while the log keeps the stack trace.
                _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
                MessageBox.Show(ex.Message, Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Builds the rule set for the channel's Type and runs it. If anything throws, it returns False
    ''' and leaves errorMessage as it was passed in.
    ''' </summary>
    Public Function validationForChannelSave(ByRef errorMessage As String) As Boolean
        ' Every rule is built and run inside this Try. A failure while reading a resource or a
        ' Channel property ends as a False result, not as an exception for the caller.
        Try
            ' This clears the property itself, not the ByRef parameter. Called from
            ' ChannelSave_Execute, the copy-back on return overwrites the property with
            ' errorMessage. For a caller passing a different variable, the property stays empty
            ' after this call.
            ValidationErrorMessage = String.Empty
            ' Stays Nothing until one branch of the If chain assigns it. The chain ends in an
            ' Else, so exactly one branch runs for any Type value.
            Dim ValidationManager As ValidationHandler = Nothing
            ' Every typed channel needs a description of 1 to 255 characters. The same two numbers
            ' fill message 1078 as its first and second arguments, so the text always matches the
            ' rule.
            Dim DescriptionMinLength As Integer = 1
            ' These two bounds apply only to the description. The port range 1 to 65535 and the
            ' phone length 1 to 20 are written as literals inside their own rules.
            Dim DescriptionMaxLength As Integer = 255
            ' Ethernet client and CX02 share one rule set: description, IP address, port, Modbus
            ' protocol and keep-alive. The last argument of each item is the field label, the same
            ' resource used for that column header in the channel list.
            If _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT Or _channel.Type = Channel.CHANNEL_TYPE.CX02 Then
                ' Or evaluates both comparisons, and a match on either type selects this rule set.
                ' For example, a 300-character description lies outside 1 to 255 and fails the
                ' first item. A port of 0 or 70000 lies outside 1 to 65535 and fails the third.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemSingleValue(Me.Channel.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, DescriptionMinLength}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, DescriptionMaxLength}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), DescriptionMinLength, DescriptionMaxLength), Application.InteractionLayer.getResource("186")),
                    New ValidationItemSingleValue(Me.Channel.IndirizzoIp, ValidationItemSingleValue.eValidationType.VALID_IP_ADDRESS, _
                                            Nothing, Application.InteractionLayer.getResource("1080"), Application.InteractionLayer.getResource("177")),
                    New ValidationItemSingleValue(Me.Channel.Porta, ValidationItemSingleValue.eValidationType.INTEGER_RANGE, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, 1}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, 65535}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), 1, 65535), Application.InteractionLayer.getResource("178")),
                    New ValidationItemSingleValue(Me.Channel.ProtocolloModbus, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("185")),
                     New ValidationItemSingleValue(Me.Channel.KeepAlive, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("768"))
                        }
                                    )
            ElseIf _channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER Then
                ' Server checks everything the client does except the IP address. The port bounds
                ' 1 and 65535 are again shared between the rule and message 1078.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemSingleValue(Me.Channel.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, DescriptionMinLength}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, DescriptionMaxLength}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), DescriptionMinLength, DescriptionMaxLength), Application.InteractionLayer.getResource("186")),
                    New ValidationItemSingleValue(Me.Channel.Porta, ValidationItemSingleValue.eValidationType.INTEGER_RANGE, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, 1}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, 65535}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), 1, 65535), Application.InteractionLayer.getResource("178")),
                    New ValidationItemSingleValue(Me.Channel.ProtocolloModbus, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("185")),
                     New ValidationItemSingleValue(Me.Channel.KeepAlive, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("768"))
                        }
                                    )
            ElseIf _channel.Type = Channel.CHANNEL_TYPE.SERIAL Then
                ' Serial requires port, speed, data format, parity, stop bits, protocol and
                ' keep-alive. Each of these is checked only for presence with STRING_NOT_NULL,
                ' never for a particular value.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemSingleValue(Me.Channel.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, DescriptionMinLength}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, DescriptionMaxLength}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), DescriptionMinLength, DescriptionMaxLength), Application.InteractionLayer.getResource("186")),
                    New ValidationItemSingleValue(Me.Channel.Seriale, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("176")),
                    New ValidationItemSingleValue(Me.Channel.Velocita, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("181")),
                     New ValidationItemSingleValue(Me.Channel.Formato, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("182")),
                     New ValidationItemSingleValue(Me.Channel.Parita, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("183")),
                     New ValidationItemSingleValue(Me.Channel.StopBit, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("184")),
                    New ValidationItemSingleValue(Me.Channel.ProtocolloModbus, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("185")),
                     New ValidationItemSingleValue(Me.Channel.KeepAlive, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("768"))
                        }
                                    )
            ElseIf _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                ' CX01 checks only description, protocol and keep-alive. No address, port or
                ' serial settings are validated for it.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemSingleValue(Me.Channel.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, DescriptionMinLength}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, DescriptionMaxLength}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), DescriptionMinLength, DescriptionMaxLength), Application.InteractionLayer.getResource("186")),
                    New ValidationItemSingleValue(Me.Channel.ProtocolloModbus, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("185")),
                     New ValidationItemSingleValue(Me.Channel.KeepAlive, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("768"))
                        }
                                    )
            ElseIf _channel.Type = Channel.CHANNEL_TYPE.MODEM Then
                ' Modem uses the serial rules plus a phone number of 1 to 20 characters. It does
                ' not check keep-alive.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemSingleValue(Me.Channel.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, DescriptionMinLength}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, DescriptionMaxLength}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), DescriptionMinLength, DescriptionMaxLength), Application.InteractionLayer.getResource("186")),
                    New ValidationItemSingleValue(Me.Channel.Seriale, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("176")),
                    New ValidationItemSingleValue(Me.Channel.Velocita, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("181")),
                     New ValidationItemSingleValue(Me.Channel.Formato, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("182")),
                     New ValidationItemSingleValue(Me.Channel.Parita, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("183")),
                     New ValidationItemSingleValue(Me.Channel.StopBit, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("184")),
                    New ValidationItemSingleValue(Me.Channel.ProtocolloModbus, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, _
                                           Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("185")),
                     New ValidationItemSingleValue(Me.Channel.NumeroTelefono, ValidationItemSingleValue.eValidationType.STRING_LENGTH, _
                                           New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {{ValidationItemSingleValue.eExtraParam.MIN_VALUE, 1}, {ValidationItemSingleValue.eExtraParam.MAX_VALUE, 20}}, _
                                           String.Format(Application.InteractionLayer.getResource("1078"), 1, 20), Application.InteractionLayer.getResource("544"))
                        }
                                    )
            Else 'nuovo
                ' Reached when Type matches none of the known types. No field rule runs here; only
                ' one of the six flags may be true, so client and serial both set fails. The label
                ' is empty because the rule covers several fields.
                ValidationManager = New ValidationHandler(New IValidationItem() {
                    New ValidationItemMultipleValues(New Object() {isNewEthernetClient, isNewEthernetServer, isNewSerial, isNewCX02, isNewCX01, isNewModem}, ValidationItemMultipleValues.eValidationType.ONLY_ONE_TRUE, _
                    Nothing, Application.InteractionLayer.getResource("1084"), "") _
                        }
                                    )
            End If
            ' Every branch above assigns ValidationManager, so it is never Nothing here.
            ' errorMessage is overwritten even when validation passes.
            Dim result As Boolean = ValidationManager.validationResult
            errorMessage = ValidationManager.errorMessage
            ' Only a True result lets ChannelSave_Execute go on to the confirmation dialog.
            Return result
        Catch ex As Exception
            ' Any exception counts as failed validation, so ChannelSave_Execute does not save.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
            ' Unlike the catches in the constructor and ChannelSave_Execute, this one shows no
            ' message box. A failed validation caused by an exception only leaves the window open
            ' with no visible text.
            Return False
        End Try

    End Function
End Class
