''' <summary>
''' Holds the settings of one communication channel (IP and port, serial line parameters, Modbus
''' protocol, phone number and modem init string) and notifies bound views when most of them change.
''' Properties backed by private fields raise PropertyChanged with their own name on every set, even
''' when the value is unchanged. The auto-properties such as IdCanale, Type, Stato and the
''' description texts raise nothing. DescrizioneEstesa and TypeDescrizione are rebuilt from Type on
''' each read, and Equals and IsNew depend only on IdCanale.
''' </summary>
Public Class Channel
	Implements System.ComponentModel.INotifyPropertyChanged

#Region " Members "

	''' <summary>
	''' The nullable fields stay Nothing until they are set, so an unset port or serial setting can
	''' be told apart from zero.
	''' </summary>
	Private _descrizione As String = Nothing
	Private _indirizzoIp As String = Nothing
	Private _porta As Long? = Nothing
	Private _seriale As String = Nothing
	Private _velocita As Long? = Nothing
	Private _formato As Long? = Nothing
	Private _parita As Long? = Nothing
	Private _stopBit As Long? = Nothing
	Private _protocolloModbus As Long? = Nothing
	Private _numeroTelefono As String = Nothing
	Private _ultimoIndirizzoIpIn As String = Nothing
	''' <summary>
	''' KeepAlive starts at 1 rather than 0, and the modem init string starts empty rather than
	''' Nothing, so a new channel already has a value for both.
	''' </summary>
	Private _keepAlive As Long = 1
	Private _stringaInitModem As String = String.Empty

	Public Property IdCanale As Long
	Public Property Stato As Common.Constants.STATUS = Common.Constants.STATUS.NOTCONNECTED

	Public Property Descrizione As String
		Get
			Return _descrizione
		End Get
		Set(value As String)
			_descrizione = value
			RaisePropertyChanged("Descrizione")
		End Set
	End Property

	Public Property IndirizzoIp As String
		Get
			Return _indirizzoIp
		End Get
		Set(value As String)
			_indirizzoIp = value
			RaisePropertyChanged("IndirizzoIp")
		End Set
	End Property

	Public Property Porta As Long?
		Get
			Return _porta
		End Get
		Set(value As Long?)
			_porta = value
			RaisePropertyChanged("Porta")
		End Set
	End Property

	Public Property Seriale As String
		Get
			Return _seriale
		End Get
		Set(value As String)
			_seriale = value
			RaisePropertyChanged("Seriale")
		End Set
	End Property

	Public Property Velocita As Long?
		Get
			Return _velocita
		End Get
		Set(value As Long?)
			_velocita = value
			RaisePropertyChanged("Velocita")
		End Set
	End Property

	Public Property Formato As Long?
		Get
			Return _formato
		End Get
		Set(value As Long?)
			_formato = value
			RaisePropertyChanged("Formato")
		End Set
	End Property

	Public Property Parita As Long?
		Get
			Return _parita
		End Get
		Set(value As Long?)
			_parita = value
			RaisePropertyChanged("Parita")
		End Set
	End Property

	Public Property StopBit As Long?
		Get
			Return _stopBit
		End Get
		Set(value As Long?)
			_stopBit = value
			RaisePropertyChanged("StopBit")
		End Set
	End Property

	Public Property ProtocolloModbus As Long?
		Get
			Return _protocolloModbus
		End Get
		Set(value As Long?)
			_protocolloModbus = value
			RaisePropertyChanged("ProtocolloModbus")
		End Set
	End Property

	Public Property NumeroTelefono As String
		Get
			Return _numeroTelefono
		End Get
		Set(value As String)
			_numeroTelefono = value
			RaisePropertyChanged("NumeroTelefono")
		End Set
	End Property

	Public Property UltimoIndirizzoIpIn As String
		Get
			Return _ultimoIndirizzoIpIn
		End Get
		Set(value As String)
			_ultimoIndirizzoIpIn = value
			RaisePropertyChanged("UltimoIndirizzoIpIn")
		End Set
	End Property

	Public Property KeepAlive As Long
		Get
			Return _keepAlive
		End Get
		Set(value As Long)
			_keepAlive = value
			RaisePropertyChanged("KeepAlive")
		End Set
	End Property

	Public Property StringaInitModem As String
		Get
			Return _stringaInitModem
		End Get
		Set(value As String)
			_stringaInitModem = value
			RaisePropertyChanged("StringaInitModem")
		End Set
	End Property

	''' <summary>
	''' Nothing in this class sets these texts, and several of them are only read by
	''' DescrizioneEstesa, so they have to be assigned before that text is shown.
	''' </summary>
	Public Property StatoDescrizione As String
	Public Property VelocitaDescrizione As String
	Public Property FormatoDescrizione As String
	Public Property ParitaDescrizione As String
	Public Property StopBitDescrizione As String
	Public Property ProtocolloModbusDescrizione As String
	Public Property KeepAliveDescrizione As String
	Public ReadOnly Property DescrizioneEstesa As String
		Get
			' Only the fields that matter for each type are joined. For example, ETHERNET_SERVER
			' with Descrizione "Pump", ProtocolloModbusDescrizione "RTU" and Porta 502 gives "Pump
			' - RTU - 502", and a Porta without a value prints as an empty string.
			Select Case Type
				Case CHANNEL_TYPE.CX01 : Return $"{Descrizione} - {ProtocolloModbusDescrizione}"
				Case CHANNEL_TYPE.CX02 : Return $"{Descrizione} - {ProtocolloModbusDescrizione} - {IndirizzoIp}:{Porta.ToString}"
				Case CHANNEL_TYPE.ETHERNET_CLIENT : Return $"{Descrizione} - {ProtocolloModbusDescrizione} - {IndirizzoIp}:{Porta.ToString}"
				Case CHANNEL_TYPE.ETHERNET_SERVER : Return $"{Descrizione} - {ProtocolloModbusDescrizione} - {Porta.ToString}"
				Case CHANNEL_TYPE.MODEM : Return $"{Descrizione} - {ProtocolloModbusDescrizione} - {NumeroTelefono} - {Seriale} {VelocitaDescrizione} {FormatoDescrizione} {ParitaDescrizione} {StopBitDescrizione} {StringaInitModem}"
				Case CHANNEL_TYPE.SERIAL : Return $"{Descrizione} - {ProtocolloModbusDescrizione} - {Seriale} {VelocitaDescrizione} {FormatoDescrizione} {ParitaDescrizione} {StopBitDescrizione}"
			End Select
			' UNDEFINED, and any byte value outside the enum, falls back to the bare description.
			Return Descrizione
		End Get
	End Property

	''' <summary>
	''' The numeric values are explicit, so a byte converted to CHANNEL_TYPE lands on these cases;
	''' values above 6 match no case and reach the fallbacks in the properties above.
	''' </summary>
	Public Enum CHANNEL_TYPE As Byte
		UNDEFINED = 0
		CX01 = 1
		CX02 = 2
		ETHERNET_CLIENT = 3
		ETHERNET_SERVER = 4
		SERIAL = 5
		MODEM = 6
	End Enum
	Public Property Type As CHANNEL_TYPE
	Public ReadOnly Property TypeDescrizione As String
		Get
			Select Case Type
				' Each label comes from the resource table by key, and types without a key, such
				' as UNDEFINED, fall back to the enum name.
				Case CHANNEL_TYPE.CX01 : Return Application.InteractionLayer.getResource("976")
				Case CHANNEL_TYPE.CX02 : Return Application.InteractionLayer.getResource("947")
				Case CHANNEL_TYPE.ETHERNET_CLIENT : Return Application.InteractionLayer.getResource("974")
				Case CHANNEL_TYPE.ETHERNET_SERVER : Return Application.InteractionLayer.getResource("975")
				Case CHANNEL_TYPE.MODEM : Return Application.InteractionLayer.getResource("543")
				Case CHANNEL_TYPE.SERIAL : Return Application.InteractionLayer.getResource("176")
			End Select
			Return Type.ToString
		End Get
	End Property
	Public Enum USB_CONNECTION_TYPE As Byte
		OVERLAPPED = 0
		NON_OVERLAPPED = 1
	End Enum

	Public Property UsbConnectionType As USB_CONNECTION_TYPE = USB_CONNECTION_TYPE.OVERLAPPED

#End Region

#Region " Methods "

	Public ReadOnly Property IsNew As Boolean
		Get
			' An IdCanale of zero or below counts as new, so a freshly constructed channel, whose
			' IdCanale defaults to 0, is new.
			If IdCanale > 0 Then
				Return False
			End If
			Return True
		End Get
	End Property

	''' <summary>
	''' toString override.
	''' </summary>
	''' <returns></returns>
	Public Overrides Function ToString() As String
		' IIf evaluates both branches before choosing one, which does no harm here because each
		' branch is a plain field read; a missing port prints as empty text after "Port".
		If Type = CHANNEL_TYPE.CX01 Then
			Return $"Channel CX01 [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)}"

		ElseIf Type = CHANNEL_TYPE.CX02 Then
			Return $"Channel CX02 [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)} Ip {IIf(IndirizzoIp IsNot Nothing, IndirizzoIp, String.Empty)} Port {IIf(Porta.HasValue, Porta.ToString, String.Empty)}"

		ElseIf Type = CHANNEL_TYPE.ETHERNET_CLIENT Then
			Return $"Channel Eth In [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)} Port {IIf(Porta.HasValue, Porta.ToString, String.Empty)}"

		ElseIf Type = CHANNEL_TYPE.ETHERNET_SERVER Then
			Return $"Channel Eth Out [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)} Ip {IIf(IndirizzoIp IsNot Nothing, IndirizzoIp, String.Empty)} Port {IIf(Porta.HasValue, Porta.ToString, String.Empty)}"
		ElseIf Type = CHANNEL_TYPE.SERIAL Then
			Return $"Channel Serial [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)}"

		ElseIf Type = CHANNEL_TYPE.MODEM Then
			' NumeroTelefono is interpolated without a check, and a value of Nothing yields empty
			' text.
			Return $"Channel Modem [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)} Phone {NumeroTelefono}"

		Else
			Return $"Channel ??? [{IdCanale.ToString}] {IIf(Descrizione IsNot Nothing, Descrizione, String.Empty)}"
		End If
	End Function

	''' <summary>
	''' Controlla l'uguaglianza esclusiva di due canali
	''' </summary>
	''' <param name="obj"></param>
	''' <returns></returns>
	Public Overrides Function Equals(obj As Object) As Boolean
		If obj Is Nothing Then Return False
		' Because the type check is exact, an instance of a class derived from Channel never
		' equals one, even with the same IdCanale; two plain channels with IdCanale 7 are equal
		' whatever their other settings.
		If obj.[GetType]() = GetType(Channel) Then
			Return DirectCast(obj, Channel).IdCanale = Me.IdCanale
		End If
		Return False
	End Function

#End Region

#Region " Events "

	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		' RaiseEvent does nothing when no handler is attached, so setters work before any binding
		' exists; being Protected, it also lets derived classes raise notifications for their own
		' properties.
		RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
	End Sub

#End Region


End Class
