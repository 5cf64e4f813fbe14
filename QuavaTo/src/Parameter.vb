' Models one device setting for a WPF editor: configuration metadata (Modbus addresses, type code
' Tipo, scale Scala, raw limits and default) plus a current numeric Value or text ValueStr. Value
' holds the scaled figure, so raw = Value * Scala, while limits and default stay raw and are
' divided by Scala for display. Tipo steers every branch: the Value setter derives
' inductive/capacitive flags or unpacks 24 checkbox bits, ValueDescription converts between Value
' and texts such as AUT, OFF, ON or "0.95 IND", and the CheckboxValueN setters pack bits back.
' Tipo and Scala must be set before Value, because the Value setter reads both.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Media
Imports System.Net
Imports QuavaTo.Constants

Public Class Parameter
    ''' <summary>
    ''' Backing store for Value. fromBitToValue writes here directly and bypasses the Value setter,
    ''' so a checkbox change does not re-run fromValueToBits or the inductive/capacitive test.
    ''' </summary>
    Private _value As Double? = Nothing
    Private _uMDescription As String = String.Empty

    ''' <summary>
    ''' Text value as given. Its device-encoded copy below is recomputed by the ValueStr setter on
    ''' every assignment and is never set separately.
    ''' </summary>
    Private _valueStr As String = Nothing
    Private _valueStrDeviceEncoded As String = Nothing
    ''' <summary>
    ''' After the Value setter runs for a COS or OFFLCOS parameter, exactly one of these two flags
    ''' is true. The IsInductive and IsCapacitive setters also write them.
    ''' </summary>
    Private _isInductive As Boolean = False
    Private _isCapacitive As Boolean = False
    ''' <summary>
    ''' Drives the edited look: BackroundColor, FontWeight and ForegroundColor all switch on this
    ''' flag.
    ''' </summary>
    Private _isChanged As Boolean = False

    ''' <summary>
    ''' One flag per bit of a 24-bit mask. _checkboxValue0 is the least significant bit (1) and
    ''' _checkboxValue23 the most significant (8388608). fromValueToBits fills them from Value.
    ''' </summary>
    Private _checkboxValue0 As Boolean = False
    Private _checkboxValue1 As Boolean = False
    Private _checkboxValue2 As Boolean = False
    Private _checkboxValue3 As Boolean = False
    Private _checkboxValue4 As Boolean = False
    Private _checkboxValue5 As Boolean = False
    Private _checkboxValue6 As Boolean = False
    Private _checkboxValue7 As Boolean = False
    Private _checkboxValue8 As Boolean = False
    Private _checkboxValue9 As Boolean = False
    Private _checkboxValue10 As Boolean = False
    Private _checkboxValue11 As Boolean = False
    Private _checkboxValue12 As Boolean = False
    Private _checkboxValue13 As Boolean = False
    Private _checkboxValue14 As Boolean = False
    Private _checkboxValue15 As Boolean = False
    Private _checkboxValue16 As Boolean = False
    Private _checkboxValue17 As Boolean = False
    Private _checkboxValue18 As Boolean = False
    Private _checkboxValue19 As Boolean = False
    Private _checkboxValue20 As Boolean = False
    Private _checkboxValue21 As Boolean = False
    Private _checkboxValue22 As Boolean = False
    Private _checkboxValue23 As Boolean = False

    ''' <summary>
    ''' Labels fetched once in the constructor, one per bit index. An empty label makes the matching
    ''' CheckboxVisibilityN collapse.
    ''' </summary>
    Private _checkboxDescription0 As String = String.Empty
    Private _checkboxDescription1 As String = String.Empty
    Private _checkboxDescription2 As String = String.Empty
    Private _checkboxDescription3 As String = String.Empty
    Private _checkboxDescription4 As String = String.Empty
    Private _checkboxDescription5 As String = String.Empty
    Private _checkboxDescription6 As String = String.Empty
    Private _checkboxDescription7 As String = String.Empty
    Private _checkboxDescription8 As String = String.Empty
    Private _checkboxDescription9 As String = String.Empty
    Private _checkboxDescription10 As String = String.Empty
    Private _checkboxDescription11 As String = String.Empty
    Private _checkboxDescription12 As String = String.Empty
    Private _checkboxDescription13 As String = String.Empty
    Private _checkboxDescription14 As String = String.Empty
    Private _checkboxDescription15 As String = String.Empty
    Private _checkboxDescription16 As String = String.Empty
    Private _checkboxDescription17 As String = String.Empty
    Private _checkboxDescription18 As String = String.Empty
    Private _checkboxDescription19 As String = String.Empty
    Private _checkboxDescription20 As String = String.Empty
    Private _checkboxDescription21 As String = String.Empty
    Private _checkboxDescription22 As String = String.Empty
    Private _checkboxDescription23 As String = String.Empty


    Private _checkboxVisibility0 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility1 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility2 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility3 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility4 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility5 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility6 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility7 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility8 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility9 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility10 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility11 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility12 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility13 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility14 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility15 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility16 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility17 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility18 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility19 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility20 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility21 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility22 As Visibility = Visibility.Collapsed
    Private _checkboxVisibility23 As Visibility = Visibility.Collapsed


    ''' <summary>
    ''' Of the columns below, Tipo, UM, Scala, ValoreMin, ValoreMax, ValoreDefault,
    ''' IdParametroEnumeratore and IdMenuParametroCkb are read by the logic further down. The rest
    ''' are carried as data set by the constructor.
    ''' </summary>
    Public Property IdDispositivo As Long?
    Public Property IndirizzoNodo As Long?
    Public Property ProtocolloModbus As Long?
    Public Property Descrizione As String
    Public Property Tipo As String
    ''' <summary>
    ''' Unit text. The constructor copies it to UMDescription, and ValueDescription restores it
    ''' there whenever a number rather than a label is shown.
    ''' </summary>
    Public Property UM As String
    Public Property FunzioneLettura As Short?
    Public Property IndirizzoModbusParametro As String
    Public Property IndirizzoAbilitazioneAreaMemoriaModem As String
    Public Property ValoreAbilitazioneAreaMemoriaModem As Long?
    Public Property IndirizzoSelezioneAreaMemoriaModem As String
    Public Property ValoreSelezioneAreaMemoriaModem As Long?
    Public Property IdParametro As Long?
    Public Property CodiceParametro As String
    Public Property IndirizzoModbus As String
    Public Property Lunghezza As Long?
    Public Property Formato As String
    Public Property IdParametroEnumeratore As Long?
    Public Property IdMenuParametroCkb As Long?
    ''' <summary>
    ''' Divisor between raw device integers and Value: with Scala 100, a raw 95 is shown as 0.95.
    ''' Its digit count minus one also sets the rounding places in the cos code, so 100 gives 2.
    ''' </summary>
    Public Property Scala As Long?
    ''' <summary>
    ''' Raw, unscaled limits. Compare them with Value * Scala, or divide them by Scala as
    ''' ValoreMinDouble does.
    ''' </summary>
    Public Property ValoreMin As Long?
    Public Property ValoreMax As Long?

    ''' <summary>
    ''' Scaled minimum, e.g. ValoreMin 50 with Scala 100 gives 0.5. Lifted nullable division yields
    ''' Nothing when either part is Nothing. Because the operands are Double, a Scala of 0 gives an
    ''' infinity or NaN rather than an error.
    ''' </summary>
    Public ReadOnly Property ValoreMinDouble As Double?
        Get
            Dim minValue As Double? = ValoreMin
            Dim scalaDouble As Double? = Scala
            Return minValue / scalaDouble
        End Get
    End Property


    ''' <summary>
    ''' Scaled maximum by the same rule: ValoreMax 110 with Scala 100 gives 1.1, and the result is
    ''' Nothing when either part is missing.
    ''' </summary>
    Public ReadOnly Property ValoreMaxDouble As Double?
        Get
            Dim maxValue As Double? = ValoreMax
            Dim scalaDouble As Double? = Scala
            Return maxValue / scalaDouble
        End Get
    End Property
    Public Property ValoreDefault As String
    ''' <summary>
    ''' Scaled default, e.g. "95" with Scala 100 gives 0.95. Text that IsNumeric rejects returns
    ''' Nothing, so ValoreDefaultDescription falls back to showing the raw text.
    ''' </summary>
    Public ReadOnly Property ValoreDefaultDouble As Double?
        Get
            If IsNumeric(ValoreDefault) Then
                Dim defaultValue As Double = ValoreDefault
                Dim scalaDouble As Double? = Scala
                Return defaultValue / scalaDouble
            Else
                Return Nothing
            End If
        End Get
    End Property
    Public Property LivelloAccesso As String
    Public Property Indirizzo As String
    Public Property FunzioneScrittura As Long?
    Public Property Mask As String
    Public Property Gruppo As Long?
    ''' <summary>
    ''' Result of GetEncodedString for the last ValueStr assignment. It is not refreshed if the
    ''' device or its language changes afterwards.
    ''' </summary>
    Public ReadOnly Property ValueStrDeviceEncoded As String
        Get
            Return _valueStrDeviceEncoded
        End Get
    End Property

    ''' <summary>
    ''' Setting stores the text and re-encodes it at once for writing to the device, so the encoded
    ''' copy reflects the device state at the moment of assignment.
    ''' </summary>
    Public Property ValueStr As String
        Get
            Return _valueStr
        End Get
        Set(ByVal value As String)
            _valueStr = value
            _valueStrDeviceEncoded = GetEncodedString(value, Constants.ENCODING_DIRECTION.WRITE_TO_DEVICE)
        End Set
    End Property

    Public Property Value As Double?
        Get
            Return _value
        End Get
        Set(ByVal value As Double?)
            ' Stored before the type checks so the tests below read the new value.
            _value = value

            ' For COS types the raw figure Value * Scala decides the side. With Scala 100, 0.95
            ' gives 95, which is inside [0, 101), so the value is inductive; 1.05 gives 105, so it
            ' is capacitive. A missing Value or Scala makes the comparison Nothing, which If
            ' treats as false, so capacitive is selected.
            If Tipo = Constants.PARAMETERS_TYPE.COS OrElse Tipo = Constants.PARAMETERS_TYPE.OFFLCOS Then
                If ((_value * Scala) >= 0 And (_value * Scala) < 101) Then
                    _isInductive = True
                    _isCapacitive = False
                Else
                    _isInductive = False
                    _isCapacitive = True
                End If
            ElseIf Tipo = Constants.PARAMETERS_TYPE.CHECKBOX Then
                ' For checkbox types, unpack the new number into the 24 bit flags so the bound
                ' checkboxes match it.
                Me.fromValueToBits()
            End If
        End Set
    End Property


    Public Property PreviousValue As Double?
    Public Property PreviousValueStr As String


    ''' <summary>
    ''' Light grey while IsChanged is set, white otherwise.
    ''' </summary>
    Public ReadOnly Property BackroundColor As SolidColorBrush
        Get
            If _isChanged Then
                Return Brushes.LightGray
            Else
                Return Brushes.White
            End If
        End Get
    End Property

    Public ReadOnly Property FontWeight As Windows.FontWeight
        Get
            If _isChanged Then
                Return FontWeights.Bold
            Else
                Return FontWeights.Normal
            End If
        End Get
    End Property


    ''' <summary>
    ''' Changed values take the fixed RGB brush. Otherwise black means the value equals the default,
    ''' either numerically, where Value = Double.Parse(ValoreDefault) / Scala (default "95", Scala
    ''' 100, Value 0.95), or as text, where ValueStr = ValoreDefault. Anything else, including a
    ''' blank default, falls through to the RGB brush. A new brush is created on each read.
    ''' </summary>
    Public ReadOnly Property ForegroundColor As SolidColorBrush
        Get
            If _isChanged Then
                Return New SolidColorBrush(Color.FromRgb(241, 90, 34))
            End If

            If Not String.IsNullOrWhiteSpace(ValoreDefault) AndAlso Not String.IsNullOrEmpty(ValoreDefault) Then
                If (_value.HasValue AndAlso _value.Value = Double.Parse(ValoreDefault) / Scala) Or _valueStr = ValoreDefault Then
                    Return Brushes.Black
                End If
            End If

            Return New SolidColorBrush(Color.FromRgb(241, 90, 34))
        End Get
    End Property

    ''' <summary>
    ''' Text for the minimum-limit button. When a minimum exists, AUTL shows AUT, and OFFL and
    ''' OFFLONH show OFF. Without a minimum they show Value, whose ToString is an empty string when
    ''' Value is Nothing.
    ''' </summary>
    Public ReadOnly Property ValoreMinDescription As String
        Get
            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.AUTL
                    If ValoreMin IsNot Nothing Then
                        Return "AUT"
                    Else
                        Return Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFL
                    If ValoreMin IsNot Nothing Then
                        Return "OFF"
                    Else
                        Return Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    If ValoreMin IsNot Nothing Then
                        Return "OFF"
                    Else
                        Return Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFLCOS
                    If ValoreMin IsNot Nothing Then
                        Return "OFF"
                    End If
                ' Other types show the scaled minimum, e.g. 50 / 100 gives "0.5". A missing or
                ' non-positive Scala shows the raw number without dividing.
                Case Else
                    If ValoreMin IsNot Nothing Then
                        If Scala IsNot Nothing AndAlso Scala > 0 Then
                            Return (ValoreMin / Scala).ToString()
                        Else
                            Return (ValoreMin).ToString()
                        End If
                    Else
                        Return String.Empty
                    End If
            End Select

            ' Reached only by OFFLCOS when ValoreMin is Nothing; every other branch returns inside
            ' the Select.
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Text for the maximum-limit button. When a maximum exists, ONH and OFFLONH show ON and OFFH
    ''' shows OFF. All other types, including AUTL and OFFL, take the scaled maximum from Case Else,
    ''' and every branch returns a value.
    ''' </summary>
    Public ReadOnly Property ValoreMaxDescription As String
        Get
            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.ONH
                    If ValoreMax IsNot Nothing Then
                        Return "ON"
                    Else
                        Return Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFH
                    If ValoreMax IsNot Nothing Then
                        Return "OFF"
                    Else
                        Return Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    If ValoreMax IsNot Nothing Then
                        Return "ON"
                    Else
                        Return Value.ToString()
                    End If
                Case Else
                    If ValoreMax IsNot Nothing Then
                        If Scala IsNot Nothing AndAlso Scala > 0 Then
                            Return (ValoreMax / Scala).ToString()
                        Else
                            Return (ValoreMax).ToString()
                        End If
                    Else
                        Return String.Empty
                    End If
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Text for the default value. The label cases parse the default as a raw number and compare it
    ''' with the raw limit before any scaling, so OFFL with ValoreMin 0 and default "0" gives OFF.
    ''' Otherwise the scaled default is shown, e.g. "250" with Scala 10 gives "25", or the raw text
    ''' when ValoreDefaultDouble is Nothing.
    ''' </summary>
    Public ReadOnly Property ValoreDefaultDescription As String
        Get
            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.AUTL
                    Dim valueDefault As Double?
                    ' A Nothing default returns an empty string before CDbl runs.
                    If Me.ValoreDefault IsNot Nothing Then
                        valueDefault = CDbl(Me.ValoreDefault)
                    Else
                        Return String.Empty
                    End If

                    If (valueDefault = ValoreMin) Then
                        Return "AUT"
                    Else
                        Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                    End If

                Case Constants.PARAMETERS_TYPE.OFFL
                    Dim valueDefault As Double?
                    If Me.ValoreDefault IsNot Nothing Then
                        valueDefault = CDbl(Me.ValoreDefault)
                    Else
                        Return String.Empty
                    End If

                    If (valueDefault = ValoreMin) Then
                        Return "OFF"
                    Else
                        Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                    End If

                Case Constants.PARAMETERS_TYPE.ONH
                    Dim valueDefault As Double?
                    If Me.ValoreDefault IsNot Nothing Then
                        valueDefault = CDbl(Me.ValoreDefault)
                    Else
                        Return String.Empty
                    End If

                    If valueDefault = ValoreMax Then
                        Return "ON"
                    Else
                        Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                    End If

                Case Constants.PARAMETERS_TYPE.OFFH
                    Dim valueDefault As Double?
                    If Me.ValoreDefault IsNot Nothing Then
                        valueDefault = CDbl(Me.ValoreDefault)
                    Else
                        Return String.Empty
                    End If

                    If valueDefault = ValoreMax Then
                        Return "OFF"
                    Else
                        Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                    End If

                ' OFFLONH checks the maximum first, so when ValoreMin and ValoreMax are equal the
                ' result is ON.
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    Dim valueDefault As Double?
                    If Me.ValoreDefault IsNot Nothing Then
                        valueDefault = CDbl(Me.ValoreDefault)
                    Else
                        Return String.Empty
                    End If

                    If (valueDefault = ValoreMax) Then
                        Return "ON"
                    Else
                        If (CDbl(Me.ValoreDefault) = ValoreMin) Then
                            Return "OFF"
                        Else
                            Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                        End If
                    End If

                ' Other types show the scaled default or its raw text. A Nothing default drops
                ' through to the empty string after the Select.
                Case Else
                    If ValoreDefault IsNot Nothing Then
                        Return If(ValoreDefaultDouble IsNot Nothing, ValoreDefaultDouble.ToString(), Me.ValoreDefault)
                    End If
            End Select

            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Turning inductive on while Value is above 1 reflects the raw figure through 200 - raw and
    ''' rescales it: Scala 100 and Value 1.05 give 200 - 105 = 95, so 0.95. A result below
    ''' ValoreMinDouble is replaced by ValoreMinDouble. Assigning Value re-runs the Value setter,
    ''' which recomputes both flags from the result. Turning the flag off only clears it.
    ''' </summary>
    Public Property IsInductive As Boolean
        Get
            Return _isInductive
        End Get
        Set(ByVal newValue As Boolean)
            _isInductive = newValue

            If _isInductive Then
                If (Value > 1) Then
                    Dim capacitiveValue As Double

                    Dim capacitive As Double? = 200 - (Me.Value * Me.Scala)
                    Dim scalaDouble As Double? = Scala
                    ' Decimal.Parse receives the Double as text through implicit conversion.
                    ' Math.Round then keeps Scala.ToString().Length - 1 places, so Scala 100 keeps
                    ' 2, 10 keeps 1 and 1 keeps 0.
                    capacitiveValue = Math.Round(Decimal.Parse((capacitive / scalaDouble).Value), (Me.Scala.ToString().Length - 1))
                    If (capacitiveValue >= Me.ValoreMinDouble) Then
                        Value = capacitiveValue
                    Else
                        Value = Me.ValoreMinDouble
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The whole set is ignored while Value equals exactly 1. It is also ignored when Value is
    ''' Nothing, since the comparison is then Nothing and If treats it as false. Turning capacitive
    ''' on below 1 reflects the value: Scala 100 and Value 0.95 give 200 - 95 = 105, so 1.05, capped
    ''' at ValoreMaxDouble. As with IsInductive, the Value setter then re-derives both flags from
    ''' the new number.
    ''' </summary>
    Public Property IsCapacitive As Boolean
        Get
            Return _isCapacitive
        End Get
        Set(ByVal newValue As Boolean)
            If (Value <> 1) Then
                _isCapacitive = newValue
                If _isCapacitive Then
                    If (Value < 1) Then
                        Dim capacitiveValue As Double
                        Dim capacitive As Double? = 200 - (Me.Value * Me.Scala)
                        Dim scalaDouble As Double? = Scala
                        capacitiveValue = Math.Round(Decimal.Parse((capacitive / scalaDouble).Value), (Me.Scala.ToString().Length - 1))
                        If (capacitiveValue <= Me.ValoreMaxDouble) Then
                            Value = capacitiveValue
                        Else
                            Value = Me.ValoreMaxDouble
                        End If
                    End If
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the figure a cos display uses. In the inductive range that is Value
    ''' itself; otherwise it is (200 - Value * Scala) / Scala, so Value 1.05 with Scala 100 reads as
    ''' 0.95.
    ''' </summary>
    Public Property ValueCos As Double?
        Get
            If ((Me.Value * Me.Scala >= 0) And (Me.Value * Me.Scala < 101)) Then
                Return Me.Value
            Else
                Return (200 - (Me.Value * Me.Scala)) / Me.Scala
            End If
        End Get
        Set(ByVal value As Double?)
            ' When capacitive, the setter moves Value by one step of 1/Scala rather than copying
            ' the argument. An argument above the current reflected figure raises Value by one
            ' step (Scala 100: 1.05 to 1.06), applied only within ValoreMaxDouble. Otherwise Value
            ' drops by one step (1.05 to 1.04).
            Dim valueCapacitive As Double
            If _isCapacitive Then

                Dim capacitive As Double? = 200 - (Me.Value * Me.Scala)
                Dim scalaDouble As Double? = Scala

                If ((value > (capacitive / scalaDouble))) Then
                    capacitive = 1 / Me.Scala
                    Dim valueDouble As Double? = Me.Value
                    capacitive = valueDouble + capacitive

                    valueCapacitive = Math.Round(Decimal.Parse((capacitive).Value), (Me.Scala.ToString().Length - 1))
                    If (valueCapacitive <= Me.ValoreMaxDouble) Then
                        Me.Value = valueCapacitive
                    End If
                Else
                    capacitive = 1 / Me.Scala
                    Dim valueDouble As Double? = Me.Value
                    capacitive = valueDouble - capacitive

                    valueCapacitive = Math.Round(Decimal.Parse((capacitive).Value), (Me.Scala.ToString().Length - 1))
                    Me.Value = valueCapacitive
                End If
            Else
                ' Inductive side: the argument is rounded to the Scala-derived places and taken
                ' only when it is at least ValoreMinDouble. A smaller argument leaves Value
                ' unchanged.
                valueCapacitive = Math.Round(Decimal.Parse(value.Value), (Me.Scala.ToString().Length - 1))
                If (valueCapacitive >= Me.ValoreMinDouble) Then
                    Me.Value = valueCapacitive
                End If
            End If
        End Set
    End Property


    ''' <summary>
    ''' Display text for the current value; the password mask is checked before the parameter mask.
    ''' For the label types the getter also sets UMDescription: empty when a label such as AUT, OFF
    ''' or ON replaces the number, and UM otherwise. The unit text is therefore current only after
    ''' this getter has run.
    ''' </summary>
    Public Property ValueDescription As String
        Get
            If IsValueMaskedByPassword Then
                Return "****"
            End If

            If IsParameterMasked Then
                Return "******"
            End If

            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.NUMBER
                    Return Me.Value.ToString()
                Case Constants.PARAMETERS_TYPE.STRING
                    Return ValueStr
                Case Constants.PARAMETERS_TYPE.STROFF
                    Return ValueStr
                Case Constants.PARAMETERS_TYPE.IP
                    ' A missing Value is shown as the address converted from 0.
                    Return Common.Utility.fromLongToIp(If(Me.Value, 0))
                Case Constants.PARAMETERS_TYPE.AUTL
                    ' AUTL compares Value with ValoreMin as stored, without scaling.
                    If Me.Value = ValoreMin Then
                        UMDescription = String.Empty
                        Return "AUT"
                    Else
                        UMDescription = UM
                        Return Me.Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.OFFL
                    ' OFFL compares with the scaled minimum ValoreMin / Scala, and falls back to
                    ' the raw minimum when Scala is missing or not positive.
                    If Me.Value = If(Scala IsNot Nothing AndAlso Scala > 0, ValoreMin / Scala, ValoreMin) Then
                        UMDescription = String.Empty
                        Return "OFF"
                    Else
                        UMDescription = UM
                        Return Me.Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.ONH
                    If Me.Value = If(Scala IsNot Nothing AndAlso Scala > 0, ValoreMax / Scala, ValoreMax) Then
                        UMDescription = String.Empty
                        Return "ON"
                    Else
                        UMDescription = UM
                        Return Me.Value.ToString()
                    End If
                Case Constants.PARAMETERS_TYPE.ENUMERATOR
                    ' Enumerator and checkbox texts come from the interaction layer. Both need
                    ' their lookup ID set, since .Value on an empty Nullable throws
                    ' InvalidOperationException.
                    Return Application.InteractionLayer.getParameterEnumeratorDescription(Me.IdParametroEnumeratore.Value, Me.Value)
                Case Constants.PARAMETERS_TYPE.CHECKBOX
                    Return Application.InteractionLayer.getMenuParameterCkbDescriptions(Me.IdMenuParametroCkb.Value, Me.Value)
                Case Constants.PARAMETERS_TYPE.OFFH
                    If Me.Value = ValoreMax Then
                        UMDescription = String.Empty
                        Return "OFF"
                    Else
                        UMDescription = UM
                        Return Me.Value.ToString()
                    End If
                ' OFFLONH tests the maximum first and then the minimum, both against the unscaled
                ' limits.
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    If Me.Value = ValoreMax Then
                        UMDescription = String.Empty
                        Return "ON"
                    Else
                        If Me.Value = ValoreMin Then
                            UMDescription = String.Empty
                            Return "OFF"
                        Else
                            UMDescription = UM
                            Return Me.Value.ToString()
                        End If
                    End If
                ' COS prints two decimals with a side suffix. With Scala 100, Value 0.95 gives raw
                ' 95, shown as "0.95 IND"; Value 1.05 gives raw 105, reflected to 95 and shown as
                ' "0.95 CAP". Value and Scala must both be set here, since their .Value is read
                ' directly.
                Case Constants.PARAMETERS_TYPE.COS
                    Dim _value_cos As Double?
                    If ((Me.Value.Value * Me.Scala.Value >= 0) AndAlso (Me.Value.Value * Me.Scala.Value < 101)) Then
                        _value_cos = Me.Value
                        Return String.Format("{0} {1}", _value_cos.Value.ToString("F2"), "IND")
                    Else
                        _value_cos = 200 - CType(Me.Value.Value * Me.Scala.Value, Double)
                        Return String.Format("{0} {1}", (_value_cos / Me.Scala.Value).Value.ToString("F2"), "CAP")
                    End If
                Case Constants.PARAMETERS_TYPE.OFFLCOS
                    ' OFFLCOS shows OFF when the raw figure Value * Scala equals ValoreMin, and
                    ' otherwise formats like COS.
                    If Me.Value * Me.Scala = ValoreMin Then
                        Return "OFF"
                    Else
                        If (Me.Value * Me.Scala >= 0) AndAlso (Me.Value * Me.Scala < 101) Then
                            Return String.Format("{0} {1}", Me.Value.Value.ToString("F2"), "IND")
                        Else
                            Dim _value_cos As Double? = 200 - CType(Me.Value.Value * Me.Scala.Value, Double)
                            Return String.Format("{0} {1}", (_value_cos / Me.Scala.Value).Value.ToString("F2"), "CAP")
                        End If
                    End If
                ' Any other type shows the text value.
                Case Else
                    Return Me.ValueStr
            End Select
        End Get

        Set(ByVal value As String)
            ' The setter parses by type. For numeric types Double.TryParse receives Value as its
            ' ByRef argument, so VB writes the result back through the Value setter, which also
            ' re-derives checkbox bits or cos flags. A failed parse writes 0.
            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.NUMBER
                    Double.TryParse(value, Me.Value)
                Case Constants.PARAMETERS_TYPE.STRING
                    Me.ValueStr = value
                Case Constants.PARAMETERS_TYPE.STROFF
                    Me.ValueStr = value
                Case Constants.PARAMETERS_TYPE.IP
                    Dim IpAddressToTest As IPAddress = Nothing
                    ' Invalid address text is ignored and Value keeps its old number. A valid
                    ' address is stored in numeric form through fromIpToLong.
                    If (IPAddress.TryParse(value, IpAddressToTest)) Then
                        Me.Value = Common.Utility.fromIpToLong(value)
                    End If

                    Return

                Case Constants.PARAMETERS_TYPE.AUTL
                    ' AUT selects the raw ValoreMin as Value; any other text is parsed as a
                    ' number.
                    If value = "AUT" Then
                        Me.Value = ValoreMin
                    Else
                        Double.TryParse(value, Me.Value)
                    End If

                    Return
                Case Constants.PARAMETERS_TYPE.OFFL
                    Double.TryParse(value, Me.Value)
                    Return

                Case Constants.PARAMETERS_TYPE.ONH
                    Double.TryParse(value, Me.Value)
                    Return
                Case Constants.PARAMETERS_TYPE.OFFH
                    Double.TryParse(value, Me.Value)
                    Return
                Case Constants.PARAMETERS_TYPE.ENUMERATOR
                    Double.TryParse(value, Me.Value)
                    Return
                Case Constants.PARAMETERS_TYPE.COS
                    ' COS types read the typed number on the current side. Inductive takes it as
                    ' is; capacitive reflects it, so "0.95" with Scala 100 becomes (200 - 95) /
                    ' 100 = 1.05. Double.Parse and CDbl throw on text that is not a number.
                    If (_isInductive) Then
                        Me.Value = Double.Parse(value)
                    Else
                        Me.Value = (200 - CDbl(value) * Me.Scala) / Me.Scala
                    End If
                    Return
                Case Constants.PARAMETERS_TYPE.OFFLCOS
                    If (_isInductive) Then
                        Me.Value = Double.Parse(value)
                    Else
                        Me.Value = (200 - CDbl(value) * Me.Scala) / Me.Scala
                    End If
                    Return
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    Double.TryParse(value, Me.Value)
                    Return
                ' Other types keep both forms, the parsed number and the raw text.
                Case Else
                    Double.TryParse(value, Me.Value)
                    Me.ValueStr = value
            End Select
        End Set
    End Property

    Public Property UMDescription As String
        Get
            Return Me._uMDescription
        End Get
        Set(ByVal value As String)
            Me._uMDescription = value
        End Set
    End Property

    ''' <summary>
    ''' Only a flag; setting it changes the colours and font weight that the style properties above
    ''' report on their next read.
    ''' </summary>
    Public Property IsChanged As Boolean
        Get
            Return Me._isChanged
        End Get
        Set(ByVal value As Boolean)
            Me._isChanged = value
        End Set
    End Property


    ''' <summary>
    ''' When set, ValueDescription hides the value behind asterisks. The password mask takes
    ''' precedence over the parameter mask.
    ''' </summary>
    Public Property IsValueMaskedByPassword As Boolean

    Public Property IsParameterMasked As Boolean

    Public Property IsParameterReadOnly As Boolean

    Public Property Psw As Long = 0
    ''' <summary>
    ''' Chooses the selected style for the minimum-limit button when the value sits on the raw
    ''' minimum. Value * Scala is compared with ValoreMin, so Value 0.5, Scala 100 and ValoreMin 50
    ''' match. Only AUTL, OFFL, OFFLONH and OFFLCOS can be selected here; every other type gets the
    ''' plain style.
    ''' </summary>
    Public ReadOnly Property LabelLimitMinStyle As Style
        Get
            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.NUMBER
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.STRING
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.STROFF
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.IP
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.AUTL

                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMin) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.OFFL
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMin) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.ONH
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.ENUMERATOR
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.CHECKBOX
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.OFFH
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMin) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.COS
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.OFFLCOS
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMin) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Else
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Counterpart of LabelLimitMinStyle for the maximum. Only ONH, OFFH and OFFLONH can show the
    ''' selected style, when Value * Scala equals ValoreMax; OFFLCOS and the rest take Case Else.
    ''' </summary>
    Public ReadOnly Property LabelLimitMaxStyle As Style
        Get

            Select Case Tipo
                Case Constants.PARAMETERS_TYPE.NUMBER
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.STRING
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.STROFF
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.IP
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.AUTL
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.OFFL
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.ONH
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMax) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.ENUMERATOR
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.CHECKBOX
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Constants.PARAMETERS_TYPE.OFFH
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMax) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.OFFLONH
                    If ((If(Scala IsNot Nothing AndAlso Scala > 0, Value * Scala, Value)) = ValoreMax) Then
                        Return Application.Current.Resources("ButtonParameterSelectedLimitStyle")
                    Else
                        Return Application.Current.Resources("ButtonParameterLimitStyle")
                    End If
                Case Constants.PARAMETERS_TYPE.COS
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
                Case Else
                    Return Application.Current.Resources("ButtonParameterLimitStyle")
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Unpacks Value into the 24 flags. The number is written in base 2 and left-padded with zeros
    ''' to 24 characters, so character 23 is bit 0; Value 5 gives ...000101 and sets flags 0 and 2.
    ''' Value reaches Long.Parse as text, so a number with a fractional part fails to parse, and the
    ''' empty Catch then leaves every flag as it was. A Nothing Value also leaves them untouched.
    ''' </summary>
    Private Sub fromValueToBits()
        Dim binaryString As String = String.Empty
        Try
            If Me.Value IsNot Nothing Then
                binaryString = Convert.ToString(Long.Parse(Me.Value), 2).PadLeft(24, CChar("0"))
                ' IIf yields the strings "False" or "True", which VB converts to Boolean on
                ' assignment.
                _checkboxValue0 = IIf(CStr(binaryString.Chars(23)) = "0", "False", [Boolean].TrueString)
                _checkboxValue1 = IIf(CStr(binaryString.Chars(22)) = "0", "False", [Boolean].TrueString)
                _checkboxValue2 = IIf(CStr(binaryString.Chars(21)) = "0", "False", [Boolean].TrueString)
                _checkboxValue3 = IIf(CStr(binaryString.Chars(20)) = "0", "False", [Boolean].TrueString)
                _checkboxValue4 = IIf(CStr(binaryString.Chars(19)) = "0", "False", [Boolean].TrueString)
                _checkboxValue5 = IIf(CStr(binaryString.Chars(18)) = "0", "False", [Boolean].TrueString)
                _checkboxValue6 = IIf(CStr(binaryString.Chars(17)) = "0", "False", [Boolean].TrueString)
                _checkboxValue7 = IIf(CStr(binaryString.Chars(16)) = "0", "False", [Boolean].TrueString)
                _checkboxValue8 = IIf(CStr(binaryString.Chars(15)) = "0", "False", [Boolean].TrueString)
                _checkboxValue9 = IIf(CStr(binaryString.Chars(14)) = "0", "False", [Boolean].TrueString)
                _checkboxValue10 = IIf(CStr(binaryString.Chars(13)) = "0", "False", [Boolean].TrueString)
                _checkboxValue11 = IIf(CStr(binaryString.Chars(12)) = "0", "False", [Boolean].TrueString)
                _checkboxValue12 = IIf(CStr(binaryString.Chars(11)) = "0", "False", [Boolean].TrueString)
                _checkboxValue13 = IIf(CStr(binaryString.Chars(10)) = "0", "False", [Boolean].TrueString)
                _checkboxValue14 = IIf(CStr(binaryString.Chars(9)) = "0", "False", [Boolean].TrueString)
                _checkboxValue15 = IIf(CStr(binaryString.Chars(8)) = "0", "False", [Boolean].TrueString)
                _checkboxValue16 = IIf(CStr(binaryString.Chars(7)) = "0", "False", [Boolean].TrueString)
                _checkboxValue17 = IIf(CStr(binaryString.Chars(6)) = "0", "False", [Boolean].TrueString)
                _checkboxValue18 = IIf(CStr(binaryString.Chars(5)) = "0", "False", [Boolean].TrueString)
                _checkboxValue19 = IIf(CStr(binaryString.Chars(4)) = "0", "False", [Boolean].TrueString)
                _checkboxValue20 = IIf(CStr(binaryString.Chars(3)) = "0", "False", [Boolean].TrueString)
                _checkboxValue21 = IIf(CStr(binaryString.Chars(2)) = "0", "False", [Boolean].TrueString)
                _checkboxValue22 = IIf(CStr(binaryString.Chars(1)) = "0", "False", [Boolean].TrueString)
                _checkboxValue23 = IIf(CStr(binaryString.Chars(0)) = "0", "False", [Boolean].TrueString)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Packs one flag back into the number. The current _value (Nothing counts as 0) becomes a
    ''' 24-character bit string, the character at 23 - bit is replaced, and the sum of each bit
    ''' times 2^(23 - i) is stored. _value 5 with bit 1 set turns 101 into 111, giving 7. It writes
    ''' _value directly, so the Value setter does not run and the other flags are not re-read.
    ''' </summary>
    Private Sub fromBitToValue(bit As Integer, bitValue As Boolean)
        Dim binaryString As String = String.Empty
        Try
            Dim bits As Char() = Convert.ToString(Long.Parse(IIf(_value Is Nothing, 0, _value)), 2).PadLeft(24, CChar("0")).ToCharArray()
            bits(23 - bit) = IIf(bitValue, "1", "0")
            ' Reset before the sum; the loop rebuilds the whole number from all 24 characters.
            Me._value = 0
            For i As Integer = 0 To bits.Length - 1
                Me._value += Long.Parse(bits(i)) * Math.Pow(2, 23 - i)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each CheckboxValueN setter stores its flag first and then calls fromBitToValue with the same
    ''' index N, so index and bit position match. The 24 properties differ only in that index.
    ''' </summary>
    Public Property CheckboxValue0 As Boolean
        Get
            Return Me._checkboxValue0
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue0 = value
            fromBitToValue(0, value)
        End Set
    End Property

    Public Property CheckboxValue1 As Boolean
        Get
            Return Me._checkboxValue1
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue1 = value
            fromBitToValue(1, value)
        End Set
    End Property

    Public Property CheckboxValue2 As Boolean
        Get
            Return Me._checkboxValue2
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue2 = value
            fromBitToValue(2, value)
        End Set
    End Property

    Public Property CheckboxValue3 As Boolean
        Get
            Return Me._checkboxValue3
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue3 = value
            fromBitToValue(3, value)
        End Set
    End Property

    Public Property CheckboxValue4 As Boolean
        Get
            Return Me._checkboxValue4
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue4 = value
            fromBitToValue(4, value)
        End Set
    End Property

    Public Property CheckboxValue5 As Boolean
        Get
            Return Me._checkboxValue5
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue5 = value
            fromBitToValue(5, value)
        End Set
    End Property

    Public Property CheckboxValue6 As Boolean
        Get
            Return Me._checkboxValue6
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue6 = value
            fromBitToValue(6, value)
        End Set
    End Property

    Public Property CheckboxValue7 As Boolean
        Get
            Return Me._checkboxValue7
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue7 = value
            fromBitToValue(7, value)
        End Set
    End Property

    Public Property CheckboxValue8 As Boolean
        Get
            Return Me._checkboxValue8
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue8 = value
            fromBitToValue(8, value)
        End Set
    End Property

    Public Property CheckboxValue9 As Boolean
        Get
            Return Me._checkboxValue9
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue9 = value
            fromBitToValue(9, value)
        End Set
    End Property

    Public Property CheckboxValue10 As Boolean
        Get
            Return Me._checkboxValue10
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue10 = value
            fromBitToValue(10, value)
        End Set
    End Property

    Public Property CheckboxValue11 As Boolean
        Get
            Return Me._checkboxValue11
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue11 = value
            fromBitToValue(11, value)
        End Set
    End Property

    Public Property CheckboxValue12 As Boolean
        Get
            Return Me._checkboxValue12
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue12 = value
            fromBitToValue(12, value)
        End Set
    End Property

    Public Property CheckboxValue13 As Boolean
        Get
            Return Me._checkboxValue13
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue13 = value
            fromBitToValue(13, value)
        End Set
    End Property

    Public Property CheckboxValue14 As Boolean
        Get
            Return Me._checkboxValue14
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue14 = value
            fromBitToValue(14, value)
        End Set
    End Property

    Public Property CheckboxValue15 As Boolean
        Get
            Return Me._checkboxValue15
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue15 = value
            fromBitToValue(15, value)
        End Set
    End Property

    Public Property CheckboxValue16 As Boolean
        Get
            Return Me._checkboxValue16
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue16 = value
            fromBitToValue(16, value)
        End Set
    End Property

    Public Property CheckboxValue17 As Boolean
        Get
            Return Me._checkboxValue17
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue17 = value
            fromBitToValue(17, value)
        End Set
    End Property

    Public Property CheckboxValue18 As Boolean
        Get
            Return Me._checkboxValue18
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue18 = value
            fromBitToValue(18, value)
        End Set
    End Property

    Public Property CheckboxValue19 As Boolean
        Get
            Return Me._checkboxValue19
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue19 = value
            fromBitToValue(19, value)
        End Set
    End Property

    Public Property CheckboxValue20 As Boolean
        Get
            Return Me._checkboxValue20
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue20 = value
            fromBitToValue(20, value)
        End Set
    End Property

    Public Property CheckboxValue21 As Boolean
        Get
            Return Me._checkboxValue21
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue21 = value
            fromBitToValue(21, value)
        End Set
    End Property

    Public Property CheckboxValue22 As Boolean
        Get
            Return Me._checkboxValue22
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue22 = value
            fromBitToValue(22, value)
        End Set
    End Property

    ''' <summary>
    ''' Bit 23 is the top of the 24-bit mask and adds 8388608 to the value when set.
    ''' </summary>
    Public Property CheckboxValue23 As Boolean
        Get
            Return Me._checkboxValue23
        End Get
        Set(ByVal value As Boolean)
            _checkboxValue23 = value
            fromBitToValue(23, value)
        End Set
    End Property


    ''' <summary>
    ''' Read-only labels, fixed after construction; each matches the bit with the same index.
    ''' </summary>
    Public ReadOnly Property CheckboxDescription0() As String
        Get
            Return Me._checkboxDescription0
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription1() As String
        Get
            Return Me._checkboxDescription1
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription2() As String
        Get
            Return Me._checkboxDescription2
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription3() As String
        Get
            Return Me._checkboxDescription3
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription4() As String
        Get
            Return Me._checkboxDescription4
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription5() As String
        Get
            Return Me._checkboxDescription5
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription6() As String
        Get
            Return Me._checkboxDescription6
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription7() As String
        Get
            Return Me._checkboxDescription7
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription8() As String
        Get
            Return Me._checkboxDescription8
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription9() As String
        Get
            Return Me._checkboxDescription9
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription10() As String
        Get
            Return Me._checkboxDescription10
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription11() As String
        Get
            Return Me._checkboxDescription11
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription12() As String
        Get
            Return Me._checkboxDescription12
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription13() As String
        Get
            Return Me._checkboxDescription13
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription14() As String
        Get
            Return Me._checkboxDescription14
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription15() As String
        Get
            Return Me._checkboxDescription15
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription16() As String
        Get
            Return Me._checkboxDescription16
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription17() As String
        Get
            Return Me._checkboxDescription17
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription18() As String
        Get
            Return Me._checkboxDescription18
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription19() As String
        Get
            Return Me._checkboxDescription19
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription20() As String
        Get
            Return Me._checkboxDescription20
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription21() As String
        Get
            Return Me._checkboxDescription21
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription22() As String
        Get
            Return Me._checkboxDescription22
        End Get
    End Property
    Public ReadOnly Property CheckboxDescription23() As String
        Get
            Return Me._checkboxDescription23
        End Get
    End Property


    ''' <summary>
    ''' Visible only when the label has text. A Nothing label compares equal to String.Empty under
    ''' VB string rules, so it also collapses. The same test repeats for every index up to 23.
    ''' </summary>
    Public ReadOnly Property CheckboxVisibility0() As Visibility
        Get
            If _checkboxDescription0 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility1() As Visibility
        Get
            If _checkboxDescription1 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility2() As Visibility
        Get
            If _checkboxDescription2 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility3() As Visibility
        Get
            If _checkboxDescription3 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility4() As Visibility
        Get
            If _checkboxDescription4 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility5() As Visibility
        Get
            If _checkboxDescription5 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility6() As Visibility
        Get
            If _checkboxDescription6 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility7() As Visibility
        Get
            If _checkboxDescription7 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility8() As Visibility
        Get
            If _checkboxDescription8 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility9() As Visibility
        Get
            If _checkboxDescription9 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility10() As Visibility
        Get
            If _checkboxDescription10 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility11() As Visibility
        Get
            If _checkboxDescription11 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility12() As Visibility
        Get
            If _checkboxDescription12 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility13() As Visibility
        Get
            If _checkboxDescription13 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility14() As Visibility
        Get
            If _checkboxDescription14 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility15() As Visibility
        Get
            If _checkboxDescription15 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility16() As Visibility
        Get
            If _checkboxDescription16 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility17() As Visibility
        Get
            If _checkboxDescription17 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility18() As Visibility
        Get
            If _checkboxDescription18 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility19() As Visibility
        Get
            If _checkboxDescription19 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility20() As Visibility
        Get
            If _checkboxDescription20 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility21() As Visibility
        Get
            If _checkboxDescription21 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility22() As Visibility
        Get
            If _checkboxDescription22 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property
    Public ReadOnly Property CheckboxVisibility23() As Visibility
        Get
            If _checkboxDescription23 <> String.Empty Then
                Return Visibility.Visible
            Else
                Return Visibility.Collapsed
            End If
        End Get
    End Property

    ''' <summary>
    ''' Copies every column into the properties. Order matters: Tipo and Scala are set before Value
    ''' because the Value setter reads them, and assigning ValueStr consults the interaction layer's
    ''' device for encoding.
    ''' </summary>
    Public Sub New(
                    ByVal IdDispositivo As Long?,
                    ByVal IndirizzoNodo As Long?,
                    ByVal ProtocolloModbus As Long?,
                    ByVal Descrizione As String,
                    ByVal Tipo As String,
                    ByVal UM As String,
                    ByVal FunzioneLettura As Short?,
                    ByVal IndirizzoModbusParametro As String,
                    ByVal IndirizzoAbilitazioneAreaMemoriaModem As String,
                    ByVal ValoreAbilitazioneAreaMemoriaModem As Long?,
                    ByVal IndirizzoSelezioneAreaMemoriaModem As String,
                    ByVal ValoreSelezioneAreaMemoriaModem As Long?,
                    ByVal IdParametro As Long?,
                    ByVal CodiceParametro As String,
                    ByVal IndirizzoModbus As String,
                    ByVal Lunghezza As Long?,
                    ByVal Formato As String,
                    ByVal IdParametroEnumeratore As Long?,
                    ByVal Scala As Long?,
                    ByVal ValoreMin As Long?,
                    ByVal ValoreMax As Long?,
                    ByVal ValoreDefault As String,
                    ByVal LivelloAccesso As String,
                    ByVal Indirizzo As String,
                    ByVal FunzioneScrittura As Long?,
                    ByVal Mask As String,
                    ByVal Gruppo As Long?,
                   ByVal valueStr As String,
                    ByVal value As Double?,
                    ByVal IdMenuParametroCkb As Long?,
                    ByVal Psw As Long)

        Me.IdDispositivo = IdDispositivo
        Me.IndirizzoNodo = IndirizzoNodo
        Me.ProtocolloModbus = ProtocolloModbus
        Me.Descrizione = Descrizione
        Me.Tipo = Tipo
        Me.UM = UM
        ' Starts equal to UM; the label cases of ValueDescription later clear or restore it.
        Me.UMDescription = UM

        Me.FunzioneLettura = FunzioneLettura
        Me.IndirizzoModbusParametro = IndirizzoModbusParametro
        Me.IndirizzoAbilitazioneAreaMemoriaModem = IndirizzoAbilitazioneAreaMemoriaModem
        Me.ValoreAbilitazioneAreaMemoriaModem = ValoreAbilitazioneAreaMemoriaModem
        Me.IndirizzoSelezioneAreaMemoriaModem = IndirizzoSelezioneAreaMemoriaModem
        Me.ValoreSelezioneAreaMemoriaModem = ValoreSelezioneAreaMemoriaModem

        Me.IdParametro = IdParametro
        Me.CodiceParametro = CodiceParametro
        Me.Lunghezza = Lunghezza
        Me.IndirizzoModbus = IndirizzoModbus
        Me.Formato = Formato
        Me.IdParametroEnumeratore = IdParametroEnumeratore
        Me.Scala = Scala
        Me.ValoreMin = ValoreMin
        Me.ValoreMax = ValoreMax
        Me.ValoreDefault = ValoreDefault
        Me.LivelloAccesso = LivelloAccesso
        Me.Indirizzo = Indirizzo
        Me.FunzioneScrittura = FunzioneScrittura
        Me.Mask = Mask
        Me.Gruppo = Gruppo
        ' Runs GetEncodedString, so the device state at construction decides the encoded copy.
        Me.ValueStr = valueStr
        ' Runs the Value setter: for COS types it sets the side flags, and for CHECKBOX it unpacks
        ' the bits. IdMenuParametroCkb is assigned only on the next line, which the bit unpacking
        ' does not need.
        Me.Value = value
        Me.IdMenuParametroCkb = IdMenuParametroCkb
        Me.Psw = Psw

        ' All 24 labels are fetched for every parameter whatever its type, so IdMenuParametroCkb
        ' must have a value here. Calling .Value on an empty Nullable throws
        ' InvalidOperationException.
        _checkboxDescription0 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 0)
        _checkboxDescription1 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 1)
        _checkboxDescription2 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 2)
        _checkboxDescription3 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 3)
        _checkboxDescription4 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 4)
        _checkboxDescription5 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 5)
        _checkboxDescription6 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 6)
        _checkboxDescription7 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 7)
        _checkboxDescription8 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 8)
        _checkboxDescription9 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 9)
        _checkboxDescription10 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 10)
        _checkboxDescription11 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 11)
        _checkboxDescription12 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 12)
        _checkboxDescription13 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 13)
        _checkboxDescription14 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 14)
        _checkboxDescription15 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 15)
        _checkboxDescription16 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 16)
        _checkboxDescription17 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 17)
        _checkboxDescription18 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 18)
        _checkboxDescription19 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 19)
        _checkboxDescription20 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 20)
        _checkboxDescription21 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 21)
        _checkboxDescription22 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 22)
        _checkboxDescription23 = Application.InteractionLayer.getMenuParameterCkbDescription(Me.IdMenuParametroCkb.Value, 23)
    End Sub

    ''' <summary>
    ''' Transcodes text between the application and the device. With no device in the interaction
    ''' layer, the input is returned unchanged. Otherwise a code page is chosen, 1252 unless the
    ''' language data names another, and the text is re-read through it. Writing takes the bytes of
    ''' the text in that code page and decodes them as 1252; reading does the reverse. When the
    ''' chosen page is 1252, both steps leave the text as it was.
    ''' </summary>
    Private Function GetEncodedString(stringToEncode As String, encAction As ENCODING_DIRECTION) As String
        Dim returnValue As String
        Dim langCodePage As UInteger = 1252
        ' langID stays 0 unless the lookup below returns a nonzero ID, which the code requires
        ' before using the application's code page.
        Dim langID As Byte = 0
        Dim currentDevice As Device = Nothing

        If Application.InteractionLayer.Device IsNot Nothing Then
            currentDevice = Application.InteractionLayer.Device
        End If

        If currentDevice Is Nothing Then
            returnValue = stringToEncode
        Else
            ' When the device reports no language, the application's code page is used only if it
            ' maps to a nonzero language ID that the device lists as compatible. Otherwise 1252
            ' stays.
            If currentDevice.CurrentLanguageCode = LANGUAGE_VALUES_LIST.NO_INFO_AVAILABLE_ON_DEVICE Then
                langID = Common.Utility.GetLangIDFromCodePage(Application.InteractionLayer.LangCodePage)
                If langID <> 0 AndAlso currentDevice.ListLanguageCodesCompatible.Contains(langID.ToString()) Then
                    langCodePage = Application.InteractionLayer.LangCodePage
                End If
            Else
                ' A device that reports its language decides the code page directly.
                langCodePage = Common.Utility.GetCodePageFromLangID(currentDevice.CurrentLanguageCode)
            End If

            If encAction = ENCODING_DIRECTION.READ_FROM_DEVICE Then
                ' Empty or whitespace-only input becomes Nothing here, although it passes through
                ' unchanged when there is no device.
                returnValue = If(String.IsNullOrWhiteSpace(stringToEncode), Nothing, Text.Encoding.GetEncoding(CInt(langCodePage)).GetString(Text.Encoding.GetEncoding(1252).GetBytes(stringToEncode)))
            Else
                returnValue = If(String.IsNullOrWhiteSpace(stringToEncode), Nothing, Text.Encoding.GetEncoding(1252).GetString(Text.Encoding.GetEncoding(CInt(langCodePage)).GetBytes(stringToEncode)))
            End If
        End If
        Return returnValue
    End Function
End Class
