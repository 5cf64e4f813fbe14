''' <summary>
''' Holds the position, size, colours, bindings and up to ten description, unit and value slots for
''' one indicator, and formats numeric readings for display. The formatting functions read none of
''' these properties; callers pass the flag, value and unit in. getValue and getUnit are built to be
''' called as a pair with the same scalable flag and value. getValue divides by 1000, 10^6 or 10^9
''' at the 10^4, 10^6 and 10^9 thresholds, and getUnit adds the matching "k", "M" or "G" prefix at
''' those same thresholds. getSize turns a size enum into a scale factor.
''' </summary>
Public Class Indicator
    ''' <summary>
    ''' Prefix letters that getUnit inserts or swaps; String.Contains and Replace are
    ''' case-sensitive, so only a lowercase "k" counts as an existing kilo prefix.
    ''' </summary>
    Private Const K As String = "k"
    Private Const M As String = "M"
    Private Const G As String = "G"
    Private Const T As String = "T"
    Private Const P As String = "P"
    Public Property CanEditLive As String = "0"
    Public Property Id As Integer
    Public Property IndicatorType As String = String.Empty
    Public Property IdChart As Integer? = 0
    Public Property IdDevice As Integer? = 0
    Public Property IdMeasure As Integer? = 0
    Public Property IdPage As Integer? = 0
    Public Property Command As String
    Public Property Parameter As String
    Public Property BackgroundColor As String = String.Empty
    Public Property BorderWidth As Integer? = 1
    Public Property ButtonAction As Byte = 255
    Public Property CustomDescription As String = String.Empty
    Public Property Description1 As String = String.Empty
    Public Property Description2 As String = String.Empty
    Public Property Description3 As String = String.Empty
    Public Property Description4 As String = String.Empty
    Public Property Description5 As String = String.Empty
    Public Property Description6 As String = String.Empty
    Public Property Description7 As String = String.Empty
    Public Property Description8 As String = String.Empty
    Public Property Description9 As String = String.Empty
    Public Property Description10 As String = String.Empty
    Public Property DescriptionToggle As String = String.Empty
    Public Property FontSize As Integer?
    Public Property ForegroundColor As String = String.Empty
    Public Property Height As Integer? = Constants.INDICATOR_PANEL_HEIGHT_DEFAULT
    Public Property ImageUrl As String = String.Empty
    Public Property Interval As Integer?
    Public Property IsInductive As Boolean = False
    Public Property Latitude As Double? = 45.7035041
    Public Property Longitude As Double? = 9.7086197
    ''' <summary>
    ''' Both lists start as Nothing rather than empty, so code that reads them has to check for
    ''' Nothing first.
    ''' </summary>
    Public Property ListDescriptionUm As List(Of String) = Nothing
    Public Property ListValues As List(Of String) = Nothing
    Public Property CustomMin As Integer? = Nothing
    Public Property CustomMax As Integer? = Nothing
    Public Property Min As Integer?
    Public Property Max As Integer?
    Public Property NominalMax As Integer?
    Public Property CustomNominalValue As Integer?
    Public Property Passo As Integer?
    Public Property RedMin As Integer?
    Public Property Scalable As Boolean = False
    Public Property CustomUM As String = String.Empty
    Public Property ShowUM As Byte = 0
    Public Property ShowDescription As Constants.BOOLEAN_VALUES = Constants.BOOLEAN_VALUES.NO
    Public Property ShowHiLow As Constants.BOOLEAN_VALUES = Constants.BOOLEAN_VALUES.NO
    Public Property Size As Double?
    Public Property StepIncrementDecrement As Double?
    Public Property TotalDigits As Byte = 10
    Public Property DecimalDigits As Byte = 1
    Public Property Transparency As Double? = 1
    Public Property Unit1 As String = String.Empty
    Public Property Unit2 As String = String.Empty
    Public Property Unit3 As String = String.Empty
    Public Property Unit4 As String = String.Empty
    Public Property Unit5 As String = String.Empty
    Public Property Unit6 As String = String.Empty
    Public Property Unit7 As String = String.Empty
    Public Property Unit8 As String = String.Empty
    Public Property Unit9 As String = String.Empty
    Public Property Unit10 As String = String.Empty
    Public Property Url As String = String.Empty
    Public Property Url2 As String = String.Empty
    Public Property Value1 As Double? = Nothing
    Public Property Value2 As Double? = Nothing
    Public Property Value3 As Double? = Nothing
    Public Property Value4 As Double? = Nothing
    Public Property Value5 As Double? = Nothing
    Public Property Value6 As Double? = Nothing
    Public Property Value7 As Double? = Nothing
    Public Property Value8 As Double? = Nothing
    Public Property Value9 As Double? = Nothing
    Public Property Value10 As Double? = Nothing
    Public Property StrValue1 As String = String.Empty
    Public Property StrValue2 As String = String.Empty
    Public Property StrValue3 As String = String.Empty
    Public Property StrValue4 As String = String.Empty
    Public Property StrValue5 As String = String.Empty
    Public Property StrValue6 As String = String.Empty
    Public Property StrValue7 As String = String.Empty
    Public Property StrValue8 As String = String.Empty
    Public Property StrValue9 As String = String.Empty
    Public Property StrValue10 As String = String.Empty
    Public Property X As Integer?
    Public Property Width As Integer? = Constants.INDICATOR_PANEL_WIDTH_DEFAULT
    Public Property Y As Integer?
    Public Property Zoom As Byte = 16
    Public Property Z_order As Integer? = 0

    ''' <summary>
    ''' Chooses the unit label for v from the magnitude of v, so the value text from
    ''' getValue(scalable, v) lines up with it. Below 10^4, or with scaling off, the unit comes back
    ''' unchanged.
    ''' </summary>
    Friend Function getUnit(scalable As Boolean, v As Double, u As String) As String

        If scalable Then
            If Math.Abs(v) < 10 ^ 4 Then
                Return u
            ElseIf Math.Abs(v) < 10 ^ 6 Then
                ' A unit that already carries "k" is moved up to "M" rather than prefixed again.
                ' For example, v = 25000 with "W" gives "kW", while "kWh" becomes "MWh".
                If u.Contains(K) Then
                    Return u.Replace(K, M)
                Else
                    Return K & u
                End If
            ElseIf Math.Abs(v) < 10 ^ 9 Then
                ' A unit that already holds "M" is moved up to "G" instead of getting a second
                ' prefix.
                If u.Contains(M) Then
                    Return u.Replace(M, G)
                Else
                    Return M & u
                End If
            Else
                ' Every magnitude from 10^9 up falls here; "G" is the top tier and is always
                ' prepended.
                Return G & u
            End If
        End If
        Return u

    End Function

    ''' <summary>
    ''' Picks the decimal places from max instead of from v, so every reading shown against the same
    ''' maximum has the same number of decimals. The result uses the current culture's decimal
    ''' separator.
    ''' </summary>
    Friend Function getValue(scalable As Boolean, v As Double, max As Integer) As String

        If scalable Then
            If Math.Abs(max) < 10 ^ 1 Then
                Return String.Format("{0:f3}", v)
            ElseIf Math.Abs(max) < 10 ^ 2 Then
                Return String.Format("{0:f2}", v)
            ElseIf Math.Abs(max) < 10 ^ 3 Then
                Return String.Format("{0:f1}", v)
            ElseIf Math.Abs(max) < 10 ^ 4 Then
                Return String.Format("{0:f0}", v)
            ElseIf Math.Abs(max) < 10 ^ 6 Then
                ' v and max are scaled together and the call recurses. For example, max = 50000
                ' and v = 12345 become 50 and 12.345, which formats with two decimals as 12.35.
                ' One division always brings max below 10^4, so the recursion ends on the next
                ' call.
                Return getValue(scalable, v / 1000, CInt(max / 1000))
            ElseIf Math.Abs(max) < 10 ^ 9 Then
                Return getValue(scalable, v / 1000000, CInt(max / 1000000))
            Else
                Return getValue(scalable, v / 1000000000, CInt(max / 1000000000))
            End If
        Else
            ' With scaling off, the full default string of v is used, and any comma is turned into
            ' a dot.
            Return v.ToString().Replace(",", ".")
        End If

    End Function

    ''' <summary>
    ''' Derives the precision from v itself, showing fewer decimals as the number grows. Commas
    ''' become dots so the output uses a dot separator.
    ''' </summary>
    Friend Function getValue(scalable As Boolean, v As Double) As String

        If scalable Then
            ' The tests are on the absolute value, as in getUnit, so negative values scale too.
            If Math.Abs(v) < 10 ^ 1 Then
                Return String.Format("{0:f3}", v).Replace(",", ".")
            ElseIf Math.Abs(v) < 10 ^ 2 Then
                Return String.Format("{0:f2}", v).Replace(",", ".")
            ElseIf Math.Abs(v) < 10 ^ 3 Then
                Return String.Format("{0:f1}", v).Replace(",", ".")
            ElseIf Math.Abs(v) < 10 ^ 4 Then
                Return String.Format("{0:f0}", v).Replace(",", ".")
            ElseIf Math.Abs(v) < 10 ^ 6 Then
                ' Dividing moves v into the 10 to 1000 range, so it takes two or one decimals. For
                ' example, 25000 becomes 25 and then "25.00", which pairs with getUnit's "k".
                Return getValue(scalable, v / 1000)
            ElseIf Math.Abs(v) < 10 ^ 9 Then
                Return getValue(scalable, v / 1000000)
            ElseIf Math.Abs(v) < 10 ^ 12 Then
                Return getValue(scalable, v / 1000000000)
            ElseIf Math.Abs(v) >= 10 ^ 12 Then
                ' From 10^12 up, v is still divided only by 10^9 and printed with no decimals, so
                ' 5e12 gives "5000" to match getUnit's "G".
                Return String.Format("{0:f0}", v / 1000000000).Replace(",", ".")
            End If
        Else
            Return v.ToString().Replace(",", ".")
        End If
        ' Reached for NaN, since none of the branches above matched.
        Return Nothing

    End Function

    ''' <summary>
    ''' Gives a multiplier for the indicator's drawing size. Any value other than SMALL or MEDIUM,
    ''' including an undefined enum value, falls to the full 1.0 scale.
    ''' </summary>
    Friend Function getSize(size As Constants.INDICATOR_SIZE) As Double

        Select Case size
            Case Constants.INDICATOR_SIZE.SMALL
                Return 0.6
            Case Constants.INDICATOR_SIZE.MEDIUM
                Return 0.8
            Case Else
                Return 1.0
        End Select

    End Function

End Class
