''' <summary>
''' Command record whose nullable fields start as Nothing in the parameterless constructor. Setting
''' Psw also recomputes RebootRequest from its binary form: the value is padded to 16 digits and
''' character 10 is read, which is bit 5 (value 32). So Psw 32 gives True and Psw 16 gives False.
''' This mapping holds only while Psw fits in 16 bits, and the full constructor passes its Long psw
''' through the Integer property.
''' </summary>
Public Class Command
    Public Property IdDispositivo As Long?
    Public Property IndirizzoNodo As Long?
    Public Property ProtocolloModbus As Long?
    Public Property IndirizzoModbus As String
    Public Property Valore As Long?
    Public Property Descrizione As String
    Private _psw As Integer = 0
    Public Property Psw As Integer
        Get
            Return _psw
        End Get
        Set(value As Integer)
            _psw = value
            _rebootRequest = False
            Try
                _rebootRequest = Convert.ToString(value, 2).PadLeft(16, "0").ToCharArray()(10) = "1"
            Catch ex As Exception
                _rebootRequest = False
            End Try
        End Set
    End Property
    Private _rebootRequest As Boolean = False
    Public ReadOnly Property RebootRequest As Boolean
        Get
            Return _rebootRequest
        End Get
    End Property
    Public Sub New()
        IdDispositivo = Nothing
        IndirizzoNodo = Nothing
        ProtocolloModbus = Nothing
        IndirizzoModbus = Nothing
        Valore = Nothing
        Descrizione = Nothing
    End Sub
    Public Sub New(ByVal idDispositivo As Long?, ByVal indirizzoNodo As Long?, ByVal protocolloModbus As Long?, ByVal indirizzoModbus As String, ByVal valore As Long?, ByVal descrizione As String, ByVal psw As Long)
        Me.IdDispositivo = idDispositivo
        Me.IndirizzoNodo = indirizzoNodo
        Me.ProtocolloModbus = protocolloModbus
        Me.IndirizzoModbus = indirizzoModbus
        Me.Valore = valore
        Me.Descrizione = descrizione
        Me.Psw = psw
    End Sub
End Class
