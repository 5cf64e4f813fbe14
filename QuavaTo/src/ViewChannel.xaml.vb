' Lets the user pick the kind of a communication channel and edit its settings in a WPF window. On
' load it creates a ViewModelChannel, makes it the window's DataContext, checks the radio button
' that matches the stored channel type, and fills every caption with a localized text. Each radio
' button's Checked handler calls one setUI method. That method writes the type into the view
' model's Channel, rebinds the Modbus protocol list, shows only the fields that kind uses, clears
' the values of hidden fields and, for new channels only, puts in defaults. The view model must be
' assigned before any setUI method runs, since each of them dereferences it.
Imports System.Windows
Imports System.Windows.Controls
Imports log4net
Imports System.Reflection
Imports Common

''' <summary>
''' Interaction logic for ViewChannel.xaml
''' </summary>
Public Class ViewChannel
    Inherits Window

    '
    ' LOG
    '
    Private _log As ILog = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Created in the Loaded handler and Nothing until then, so none of the setUI methods below may
    ''' run before the window has loaded.
    ''' </summary>
    Private _viewModel As ViewModelChannel

    '
    ' Indica se è si tratta di un nuovo canale
    '
    Private _isNew As Boolean = True

    ''' <summary>
    ''' Builds the XAML-defined controls only; the view model is created later, in the Loaded
    ''' handler.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    '
    ' Loaded window
    '
    Private Sub ViewChannel_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded

        ' Any exception from creating the view model, choosing the type or reading resources is
        ' logged and swallowed, so the window still opens. Controls handled after the failing step
        ' keep their XAML content.
        Try

            '
            ' Load viewmodel
            '
            _viewModel = New ViewModelChannel
            ' Set before any radio button is checked, because the bindings that the setUI methods
            ' create have only a path and resolve against the inherited DataContext.
            DataContext = _viewModel

            ' Setting IsChecked raises the button's Checked event, and the matching handler below
            ' runs the setUI method for that kind. For example, a stored SERIAL channel checks
            ' RadioButtonSerial, which runs setUISerial. A type not listed in this chain leaves
            ' all radio buttons unchecked and calls no setUI method.
            If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.CX01) Then
                RadioButtonCX01.IsChecked = True

            Else
                If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.CX02) Then
                    RadioButtonCX02.IsChecked = True

                Else
                    If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT) Then
                        RadioButtonEthernetClient.IsChecked = True
                    Else
                        If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER) Then
                            RadioButtonEthernetServer.IsChecked = True
                        Else
                            If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.MODEM) Then
                                RadioButtonModem.IsChecked = True
                            Else
                                If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.SERIAL) Then
                                    RadioButtonSerial.IsChecked = True

                                Else
                                    ' UNDEFINED has no radio button; setUIUnknown hides every
                                    ' field instead and leaves the type unchanged.
                                    If (_viewModel.Channel.Type = Channel.CHANNEL_TYPE.UNDEFINED) Then
                                        setUIUnknown()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If


            ' Captions come from Application.InteractionLayer by numeric resource key. The serial
            ' radio button and LabelSerial both use key 176, so they show the same text.
            LabelTitle.Content = Application.InteractionLayer.getResource("1058")
            RadioButtonEthernetClient.Content = Application.InteractionLayer.getResource("974")
            RadioButtonEthernetServer.Content = Application.InteractionLayer.getResource("975")


            RadioButtonSerial.Content = Application.InteractionLayer.getResource("176")


            RadioButtonCX02.Content = Application.InteractionLayer.getResource("947")
            RadioButtonCX01.Content = Application.InteractionLayer.getResource("976")
            RadioButtonModem.Content = Application.InteractionLayer.getResource("543")
            LabelChannelId.Content = Application.InteractionLayer.getResource("218")
            LabelDescription.Content = Application.InteractionLayer.getResource("186")
            LabelIpAddress.Content = Application.InteractionLayer.getResource("177")
            LabelPort.Content = Application.InteractionLayer.getResource("178")
            LabelSerial.Content = Application.InteractionLayer.getResource("176")
            LabelSpeed.Content = Application.InteractionLayer.getResource("181")
            LabelFormat.Content = Application.InteractionLayer.getResource("182")
            LabelParity.Content = Application.InteractionLayer.getResource("183")
            LabelStopBit.Content = Application.InteractionLayer.getResource("184")
            LabelModbusProtocol.Content = Application.InteractionLayer.getResource("185")
            LabelTelephoneNumber.Content = Application.InteractionLayer.getResource("544")
            LabelKeepAlive.Content = Application.InteractionLayer.getResource("768")
            LabelModemInitString.Content = Application.InteractionLayer.getResource("20056")

            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonSave.Content = Application.InteractionLayer.getResource("187")

        Catch ex As Exception
            ' Utility.whoIAm names the failing method, and the message and stack trace follow on
            ' separate lines in the log.
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try


    End Sub


#Region "show UI"

    ''' <summary>
    ''' Each of the six Checked handlers only forwards to its setUI method, and there is no handler
    ''' for UNDEFINED.
    ''' </summary>
    Private Sub RadioButtonEthernetClient_Checked(sender As Object, e As RoutedEventArgs)
        setUIEthernetClient()
    End Sub

    Private Sub RadioButtonEthernetServer_Checked(sender As Object, e As RoutedEventArgs)
        setUIEthernetServer()
    End Sub

    Private Sub RadioButtonSerial_Checked(sender As Object, e As RoutedEventArgs)
        setUISerial()
    End Sub

    Private Sub RadioButtonCX02_Checked(sender As Object, e As RoutedEventArgs)
        setUICX02()
    End Sub

    Private Sub RadioButtonCX01_Checked(sender As Object, e As RoutedEventArgs)
        setUICX01()
    End Sub

    Private Sub RadioButtonModem_Checked(sender As Object, e As RoutedEventArgs)
        setUIModem()
    End Sub

    '
    ' Imposta UI a unknown
    '
    Private Sub setUIUnknown()

        ' Every field is collapsed and its value cleared. KeepAlive becomes 0 and the modem init
        ' string becomes empty rather than Nothing, while Type stays as it was.
        TextboxDescription.Visibility = Visibility.Collapsed
        _viewModel.Channel.Descrizione = Nothing

        TextboxIpAddress.Visibility = Visibility.Collapsed
        _viewModel.Channel.IndirizzoIp = Nothing

        TextboxPort.Visibility = Visibility.Collapsed
        _viewModel.Channel.Porta = Nothing

        ComboBoxSerial.Visibility = Visibility.Collapsed
        _viewModel.Channel.Seriale = Nothing

        ComboBoxSpeed.Visibility = Visibility.Collapsed
        _viewModel.Channel.Velocita = Nothing

        ComboBoxFormat.Visibility = Visibility.Collapsed
        _viewModel.Channel.Formato = Nothing

        ComboBoxParity.Visibility = Visibility.Collapsed
        _viewModel.Channel.Parita = Nothing

        ComboBoxStopBit.Visibility = Visibility.Collapsed
        _viewModel.Channel.StopBit = Nothing

        ComboBoxModbusProtocol.Visibility = Visibility.Collapsed
        _viewModel.Channel.ProtocolloModbus = Nothing

        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Collapsed
        _viewModel.Channel.KeepAlive = 0

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty


    End Sub

    '
    ' Imposta UI per canale Ethernet Server
    '
    Private Sub setUIEthernetServer()

        ' Writing Type keeps Channel in step with the checked button, and every setUI method
        ' except setUIUnknown does this.
        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER

        ' Replaces the Modbus combo's item list with the view model's Ethernet list. Both network
        ' kinds share that list, CX01 and CX02 share the CX01 list, and serial and modem each have
        ' their own. The binding has no source, so it reads from the DataContext.
        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolEth"))

        TextboxDescription.Visibility = Visibility.Visible

        ' A server channel uses only a port, so the IP address is cleared while the port stays
        ' visible and keeps its value.
        TextboxIpAddress.Visibility = Visibility.Collapsed
        _viewModel.Channel.IndirizzoIp = Nothing

        TextboxPort.Visibility = Visibility.Visible

        ComboBoxSerial.Visibility = Visibility.Collapsed
        ' Seriale gets an empty string here and in the client, CX02 and CX01 methods, whereas
        ' setUIUnknown sets it to Nothing.
        _viewModel.Channel.Seriale = String.Empty

        ComboBoxSpeed.Visibility = Visibility.Collapsed
        _viewModel.Channel.Velocita = Nothing

        ComboBoxFormat.Visibility = Visibility.Collapsed
        _viewModel.Channel.Formato = Nothing

        ComboBoxParity.Visibility = Visibility.Collapsed
        _viewModel.Channel.Parita = Nothing

        ComboBoxStopBit.Visibility = Visibility.Collapsed
        _viewModel.Channel.StopBit = Nothing

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        ' Keep-alive defaults apply only to new channels, so an existing channel keeps its stored
        ' value. The default is 1 for both network kinds and CX02, and 0 for CX01, serial and modem.
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 1
        End If

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty

        ' Moves keyboard focus to the description box after the switch.
        TextboxDescription.Focus()

    End Sub

    '
    ' Imposta UI per canale Ethernet Client
    '
    Private Sub setUIEthernetClient()

        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT

        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolEth"))

        TextboxDescription.Visibility = Visibility.Visible

        ' The client shows and keeps both IP address and port, so switching from the server back
        ' to the client leaves the address as the server left it, cleared.
        TextboxIpAddress.Visibility = Visibility.Visible

        TextboxPort.Visibility = Visibility.Visible

        ComboBoxSerial.Visibility = Visibility.Collapsed
        _viewModel.Channel.Seriale = String.Empty

        ComboBoxSpeed.Visibility = Visibility.Collapsed
        ' Switching kinds loses serial settings. For example, on a new channel Serial sets
        ' Velocita 9600, Formato 8, Parita 0 and StopBit 1. Choosing Ethernet Client then sets all
        ' four to Nothing and KeepAlive to 1, and choosing Serial again restores the defaults. On
        ' an existing channel the four values stay Nothing.
        _viewModel.Channel.Velocita = Nothing

        ComboBoxFormat.Visibility = Visibility.Collapsed
        _viewModel.Channel.Formato = Nothing

        ComboBoxParity.Visibility = Visibility.Collapsed
        _viewModel.Channel.Parita = Nothing

        ComboBoxStopBit.Visibility = Visibility.Collapsed
        _viewModel.Channel.StopBit = Nothing

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 1
        End If

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty

        TextboxDescription.Focus()

    End Sub


    '
    ' Imposta UI per Canale Cx02
    '
    Private Sub setUICX02()

        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.CX02

        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolCX01"))

        TextboxDescription.Visibility = Visibility.Visible

        TextboxIpAddress.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            ' New CX02 channels take address and port from Constants. These values are written
            ' into the text boxes' Text rather than into Channel, as the other defaults in this
            ' file are, and existing channels keep what the boxes show.
            TextboxIpAddress.Text = Constants.CX02IpAddress
        End If

        TextboxPort.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            TextboxPort.Text = Constants.CX02Port.ToString()
        End If

        ComboBoxSerial.Visibility = Visibility.Collapsed
        _viewModel.Channel.Seriale = String.Empty

        ComboBoxSpeed.Visibility = Visibility.Collapsed
        _viewModel.Channel.Velocita = Nothing

        ComboBoxFormat.Visibility = Visibility.Collapsed
        _viewModel.Channel.Formato = Nothing

        ComboBoxParity.Visibility = Visibility.Collapsed
        _viewModel.Channel.Parita = Nothing

        ComboBoxStopBit.Visibility = Visibility.Collapsed
        _viewModel.Channel.StopBit = Nothing

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            ' New device-model channels start on Modbus RTU, and existing ones keep their
            ' stored choice.
            _viewModel.Channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU
        End If

        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 1
        End If

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty

        TextboxDescription.Focus()

    End Sub

    '
    ' Imposta UI per Canale CX01
    '
    Private Sub setUICX01()

        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolCX01"))

        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.CX01

        TextboxDescription.Visibility = Visibility.Visible

        ' CX01 uses neither address nor port, so both are cleared, whereas CX02 shows both.
        TextboxIpAddress.Visibility = Visibility.Collapsed
        _viewModel.Channel.IndirizzoIp = Nothing

        TextboxPort.Visibility = Visibility.Collapsed
        _viewModel.Channel.Porta = Nothing

        ComboBoxSerial.Visibility = Visibility.Collapsed
        _viewModel.Channel.Seriale = String.Empty

        ComboBoxSpeed.Visibility = Visibility.Collapsed
        _viewModel.Channel.Velocita = Nothing

        ComboBoxFormat.Visibility = Visibility.Collapsed
        _viewModel.Channel.Formato = Nothing

        ComboBoxParity.Visibility = Visibility.Collapsed
        _viewModel.Channel.Parita = Nothing

        ComboBoxStopBit.Visibility = Visibility.Collapsed
        _viewModel.Channel.StopBit = Nothing

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU
        End If

        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 0
        End If

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty

        TextboxDescription.Focus()

    End Sub

    '
    ' Imposta UI per Canale Seriale
    '
    Private Sub setUISerial()

        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolSerial"))

        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.SERIAL

        TextboxDescription.Visibility = Visibility.Visible

        TextboxIpAddress.Visibility = Visibility.Collapsed
        _viewModel.Channel.IndirizzoIp = Nothing

        TextboxPort.Visibility = Visibility.Collapsed
        _viewModel.Channel.Porta = Nothing

        ' Only serial and modem show the port and line settings, and only this method writes
        ' defaults for them.
        ComboBoxSerial.Visibility = Visibility.Visible

        ComboBoxSpeed.Visibility = Visibility.Visible

        ' A new serial channel gets speed 9600, format 8, parity 0 and stop bit 1, while an
        ' existing channel keeps its stored values.
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.Velocita = 9600
        End If

        ComboBoxFormat.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.Formato = 8
        End If

        ComboBoxParity.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.Parita = 0
        End If


        ComboBoxStopBit.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.StopBit = 1
        End If

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU
        End If


        TextboxTelephoneNumber.Visibility = Visibility.Collapsed
        _viewModel.Channel.NumeroTelefono = Nothing

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 0
        End If

        TextboxModemInitString.Visibility = Visibility.Collapsed
        _viewModel.Channel.StringaInitModem = String.Empty


    End Sub

    '
    ' Imposta UI per Canale Modem
    '
    Private Sub setUIModem()

        ' Modem shows the serial line fields and the phone number together. It clears only IP
        ' address and port, so any Seriale, Velocita, Formato, Parita and StopBit already on the
        ' channel stay, and no defaults are written for them even on a new channel.
        ComboBoxModbusProtocol.SetBinding(ItemsControl.ItemsSourceProperty, New System.Windows.Data.Binding("ModbusProtocolModem"))

        _viewModel.Channel.Type = Channel.CHANNEL_TYPE.MODEM

        TextboxDescription.Visibility = Visibility.Visible

        TextboxIpAddress.Visibility = Visibility.Collapsed
        _viewModel.Channel.IndirizzoIp = Nothing

        TextboxPort.Visibility = Visibility.Collapsed
        _viewModel.Channel.Porta = Nothing

        ComboBoxSerial.Visibility = Visibility.Visible

        ComboBoxSpeed.Visibility = Visibility.Visible

        ComboBoxFormat.Visibility = Visibility.Visible

        ComboBoxParity.Visibility = Visibility.Visible

        ComboBoxStopBit.Visibility = Visibility.Visible

        ComboBoxModbusProtocol.Visibility = Visibility.Visible

        If (_viewModel.Channel.IsNew) Then
            ' Modem is the only kind whose new-channel Modbus default is ASCII; the others use RTU.
            _viewModel.Channel.ProtocolloModbus = ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII
        End If

        ' The telephone number is visible only for modem, and each other setUI method sets it to
        ' Nothing.
        TextboxTelephoneNumber.Visibility = Visibility.Visible

        ComboBoxKeepAlive.Visibility = Visibility.Visible
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.KeepAlive = 0
        End If

        TextboxModemInitString.Visibility = Visibility.Visible

        ' The init string default goes in only for new channels. Every other kind resets it to an
        ' empty string, so on an existing channel, switching away and back to modem leaves it
        ' empty.
        If (_viewModel.Channel.IsNew) Then
            _viewModel.Channel.StringaInitModem = "AT&F;ATE0;AT&D0;AT&K0;ATX0;AT&S0;AT&W0"
        End If


    End Sub

#End Region

End Class
