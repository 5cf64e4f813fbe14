' Stores the values that describe one device measurement, such as identifiers, Modbus address
' fields, scaling, labels and units. Most properties are plain auto-properties filled by one of
' two constructors. The full constructor routes IndicatoreDefault through its setter, which parses
' the text into the read-only IndicatoreOrdine, IndicatoreTipo and IndicatoreNuovaRiga.
' ApplyUMtoValue uses the comma-separated UM list to convert a value between psi and bar. Only
' CurrentUMApplied and Visibile raise PropertyChanged, so changes to every other property go
' unannounced to bound views.
Imports System.ComponentModel

Public Class Measure
    Implements INotifyPropertyChanged

    Private _visibile As Boolean = True
    Private _currentUMApplied As Integer = 0

    ''' <summary>
    ''' Raw text last given to IndicatoreDefault; the three fields below are derived from it and
    ''' only the setter updates them. The initializers bypass the setter, so the derived values stay
    ''' 0, empty and False until IndicatoreDefault is assigned.
    ''' </summary>
    Private _indicatoreDefault As String = String.Empty
    Private _indicatoreOrdine As Integer = 0
    Private _indicatoreTipo As String = String.Empty
    Private _indicatoreNuovaRiga As Boolean = False

    Public Property IdDispositivo As Long? = Nothing
    Public Property IndirizzoNodo As Long? = Nothing
    Public Property ProtocolloModbus As Long? = Nothing
    Public Property IdIndirizzo As Long? = Nothing
    Public Property IdMisura As Long? = Nothing
    Public Property IdMisuraMin As Long? = Nothing
    Public Property IdMisuraMax As Long? = Nothing
    Public Property IdMisuraAvg As Long? = Nothing

    Public Property IndirizzoModbus As String = Nothing
    Public Property Lunghezza As Int16? = Nothing
    Public Property Formato As String = Nothing
    Public Property Accesso As String = Nothing
    ''' <summary>
    ''' Nothing assigned to a Byte is 0 in VB, so unlike the nullable properties Scalabile defaults
    ''' to 0 rather than null.
    ''' </summary>
    Public Property Scalabile As Byte = Nothing
    Public Property Scala As Long? = Nothing
    Public Property Mask As String = Nothing
    Public Property FunzioneLettura As Int16? = Nothing
    Public Property Precisione As Int16? = Nothing
    Public Property IdMenuMisura As Int16? = Nothing
    Public Property IndicatoreDefault As String
        Get
            Return _indicatoreDefault
        End Get
        Set(ByVal _param As String)
            _indicatoreDefault = _param

            ' A comma selects the positional form. "3, X" gives order 3, type "X" and
            ' IndicatoreNuovaRiga False. "3, X, n" also sets IndicatoreNuovaRiga True because the
            ' third part, trimmed and upper-cased, equals "N". Integer.Parse throws if the first
            ' part is not a whole number.
            If _indicatoreDefault IsNot Nothing AndAlso _indicatoreDefault.Contains(",") Then
                Dim s = _indicatoreDefault.Split(","c)
                Select Case s.Length
                    Case 2
                        _indicatoreOrdine = Integer.Parse(s(0).Trim())
                        _indicatoreTipo = s(1).Trim()
                        _indicatoreNuovaRiga = False
                    Case 3
                        _indicatoreOrdine = Integer.Parse(s(0).Trim())
                        _indicatoreTipo = s(1).Trim()
                        _indicatoreNuovaRiga = If(s(2).Trim().ToUpper() = "N", True, False)
                End Select
            Else
                ' Without a comma the whole text becomes the type with order 1, so "X" gives order
                ' 1 and type "X". Nothing also lands here because of the IsNot check, giving a
                ' Nothing type.
                _indicatoreOrdine = 1
                _indicatoreTipo = _indicatoreDefault
                _indicatoreNuovaRiga = False
            End If
        End Set
    End Property

    Public ReadOnly Property IndicatoreOrdine As Integer
        Get
            Return _indicatoreOrdine
        End Get
    End Property

    Public ReadOnly Property IndicatoreTipo As String
        Get
            Return _indicatoreTipo
        End Get
    End Property

    Public ReadOnly Property IndicatoreNuovaRiga As Boolean
        Get
            Return _indicatoreNuovaRiga
        End Get
    End Property
    Public Property FsIndicatore As Long? = Nothing
    Public Property Descrizione As String = Nothing
    Public Property DescrizioneBreve As String = Nothing
    Public Property UM As String = Nothing
    Public Property IdMisuraEnumeratore As Long? = Nothing
    Public Property Tag As Object = Nothing
    Public Property Tipo As Int16? = Nothing

    Public Property CurrentUMApplied As Integer
        Get
            Return _currentUMApplied
        End Get
        Set(ByVal _param As Integer)
            ' Notifies on every assignment, even when the value is unchanged; Visibile below
            ' behaves the same way.
            _currentUMApplied = _param
            RaisePropertyChanged("CurrentUMApplied")
        End Set
    End Property

    Public Property Visibile As Boolean
        Get
            Return _visibile
        End Get
        Set(ByVal _param As Boolean)
            _visibile = _param
            RaisePropertyChanged("Visibile")
        End Set
    End Property

    ''' <summary>
    ''' Minimal constructor. Every other property keeps its initializer default, and
    ''' IndicatoreDefault's setter is never run, so IndicatoreOrdine reads 0.
    ''' </summary>
    Public Sub New(idDispositivo As Long?, IdMisura As Long?, ByVal descrizione As String)
        Me.IdDispositivo = idDispositivo
        Me.IdMisura = IdMisura
        Me.Descrizione = descrizione
    End Sub

    Public Sub New(idDispositivo As Long?,
                   ByVal indirizzoNodo As Long?,
                   ByVal protocolloModbus As Long?,
                   ByVal idIndirizzo As Long?,
                   ByVal idMisura As Long?,
                   ByVal idMisuraMin As Long?,
                   ByVal idMisuraMax As Long?,
                   ByVal idMisuraAvg As Long?,
                   ByVal indirizzoModbus As String,
                   ByVal lunghezza As Int16?,
                   ByVal formato As String,
                   ByVal accesso As String,
                   ByVal scala As Long?,
                   ByVal scalabile As Byte,
                   ByVal mask As String,
                   ByVal funzioneLettura As Int16?,
                   ByVal precisione As Int16?,
                   ByVal idMenuMisura As Int16?,
                   ByVal indicatoreDefault As String,
                   ByVal fsIndicatore As Long?,
                   ByVal descrizione As String,
                   ByVal descrizioneBreve As String,
                   ByVal uM As String,
                   ByVal idMisuraEnumeratore As Long?,
                   Optional ByVal tipo As Int16? = Nothing)
        Me.IdDispositivo = idDispositivo
        Me.IndirizzoNodo = indirizzoNodo
        Me.ProtocolloModbus = protocolloModbus
        Me.IdIndirizzo = idIndirizzo
        Me.IdMisura = idMisura
        Me.IdMisuraMin = idMisuraMin
        Me.IdMisuraMax = idMisuraMax
        Me.IdMisuraAvg = idMisuraAvg
        Me.IndirizzoModbus = indirizzoModbus
        Me.Lunghezza = lunghezza
        Me.Formato = formato
        Me.Accesso = accesso
        Me.Scala = scala
        Me.Scalabile = scalabile
        Me.Mask = mask
        Me.FunzioneLettura = funzioneLettura
        Me.Precisione = precisione
        Me.IdMenuMisura = idMenuMisura
        ' Assigned through the property so the setter parses it; all the neighbouring assignments
        ' are plain stores.
        Me.IndicatoreDefault = indicatoreDefault
        Me.FsIndicatore = fsIndicatore
        Me.Descrizione = descrizione
        Me.DescrizioneBreve = descrizioneBreve
        Me.UM = uM
        Me.IdMisuraEnumeratore = idMisuraEnumeratore
        ' Tipo is assigned only when a value is passed; otherwise it keeps its Nothing default.
        If tipo.HasValue AndAlso tipo.HasValue Then
            Me.Tipo = tipo
        End If
    End Sub

    ''' <summary>
    ''' idUm indexes the comma-separated UM list. With UM "bar,psi", idUm 1 selects "PSI", so 10
    ''' becomes 145.038, while idUm 0 selects "BAR", so 10 becomes about 0.689. The factors are the
    ''' psi-to-bar and bar-to-psi ratios, so the selected entry names the unit of the result. A
    ''' single-entry UM, or an entry other than BAR or PSI, returns the value unchanged.
    ''' </summary>
    Public Function ApplyUMtoValue(ByVal idUm As Int16, ByVal value As Double) As Double
        Dim newvalue = value

        If Me.UM.Split(","c).Length > 1 Then
            Select Case Me.UM.Split(","c)(idUm).Trim().ToUpper()
                Case "BAR"
                    newvalue = value * 0.06894744825494009
                Case "PSI"
                    newvalue = value * 14.5038
            End Select
        End If

        Return newvalue
    End Function

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Used by both notifying setters; the event is raised synchronously on the thread that ran the
    ''' setter.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
