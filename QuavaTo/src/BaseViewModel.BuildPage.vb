' Turns a list of Modbus messages into a single page description string, with one drawing
' instruction per reading. Readings are sorted by their indicator order. Each one is scaled and
' checked for an integral value, and its indicator type picks which builder name and fields go
' into the instruction. Instructions are joined with Character.Section, and each carries a flag
' telling whether that indicator starts a new line. A reading that fails is logged and left out,
' so the page is built from whatever readings succeed.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows
Imports Common
Imports Common.Enums
Imports Common.Enums.Authentication
Imports ModbusProtocol
Imports QuavaTo.BaseViewModel
Imports log4net.Appender
Imports ModbusProtocol.PseudoFunction


Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Each instruction has the form name@container@fields, with a field order fixed per builder,
    ''' and whatever splits the result relies on both that order and the Section separator.
    ''' </summary>
    Private Function buildPage(messages As List(Of ModbusProtocol.Message)) As String
        Dim result As String = String.Empty
        Try
            ' Sorting first makes the output order follow IndicatorOrder rather than the order of
            ' the incoming list.
            messages = messages.OrderBy(Function(x As ModbusProtocol.Message) x.IndicatorOrder).ToList
            If (Not messages Is Nothing AndAlso messages.Count > 0) Then
                Dim PageNewLine As String = "0"
                For Each msg As ModbusProtocol.Message In messages
                    Try
                    Dim min, max, rangeMed, RangeSize As Long
                    min = 0
                    ' A full-scale value from FsIndicator takes precedence over the unit default
                    ' from getMax. Its string is converted to Long, so "100" gives 100, and text
                    ' that is not numeric throws and skips the reading.
                    max = If(Not msg.FsIndicator Is Nothing, msg.FsIndicator.ToString, getMax(msg.UM))
                    rangeMed = getMin(msg.UM, max)
                    ' VB's / yields a Double that is then rounded into the Long: max 100 gives 20,
                    ' and max 12 gives 2.4 and so 2.
                    RangeSize = (max - min) / 5
                    ' This is recomputed per reading, so each instruction carries its own new-line
                    ' flag.
                    PageNewLine = IIf(msg.IndicatorNewLine, "1", "0")
                    If (msg.Value IsNot Nothing) Then
                        Dim Value As Long
                        ' Only readings whose scaled value is integral are drawn: Value 12.5 with
                        ' ScaleFactor 10 gives 125 and passes, while 12.34 gives 123.4, fails
                        ' TryParse and is dropped without a log entry.
                        If Long.TryParse(msg.Value * msg.ScaleFactor, Value) = True Then
                            Select Case msg.IndicatorType
                                Case "E"
                                    ' IIf adds the separator only between instructions, never
                                    ' before the first. Enumerated readings show the enumerator's
                                    ' description for the raw value instead of the number.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, Application.InteractionLayer.getEnumeratorDescription(msg.IdMeasureEnumerator, msg.Value), msg.UM, PageNewLine)
                                Case "L"
                                    ' Commas become dots so the value is written with a dot
                                    ' decimal whatever the culture; labels use the unscaled
                                    ' msg.Value, not the scaled Value.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, PageNewLine)
                                Case "B"
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, PageNewLine)
                                Case "S"
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, PageNewLine)
                                Case "C"
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, PageNewLine)
                                Case "N"
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildGaugeCircular@container@{0}@{1}@{2}@{3}@{4}@{5}@{6}@{7}@{8}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, min.ToString, max.ToString, rangeMed.ToString, RangeSize.ToString, PageNewLine)
                                Case "G"
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildGaugeHalfCircular@container@{0}@{1}@{2}@{3}@{4}@{5}@{6}@{7}@{8}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, min.ToString, max.ToString, rangeMed.ToString, RangeSize.ToString, PageNewLine)
                                Case "R"
                                    ' The horizontal bar carries no range-size field.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildBarHorizontal@container@{0}@{1}@{2}@{3}@{4}@{5}@{6}@{7}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, min.ToString, max.ToString, rangeMed.ToString, PageNewLine)
                                Case "Z"
                                    ' This builder takes max and range size before the unit and
                                    ' omits min and rangeMed, unlike the other gauges.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildGaugeWithCentralZero@container@{0}@{1}@{2}@{3}@{4}@{5}@{6}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), max.ToString, RangeSize.ToString, msg.UM, PageNewLine)
                                Case "F"
                                    ' The scaled Value is read as a 32-bit word: bit 31 is the
                                    ' sign, bit 30 sets the flag below, and bits 29 to 0 hold the
                                    ' magnitude.
                                    Dim fe As String = Convert.ToString(Value, 2).PadLeft(32, "0"c)
                                    Dim Positive As Boolean
                                    If (fe(1) = "0") Then
                                        Positive = True
                                    Else
                                        Positive = False
                                    End If
                                    ' Example: with bit 31 clear, bit 30 set and magnitude 100,
                                    ' ScaleFactor 10 and Precision 1 give 10 and a Positive flag
                                    ' of 0.
                                    Dim ValueF As Double = Convert.ToDouble(Math.Round(CDec((IIf(Convert.ToString(fe(0)) = "0", 1, -1) * (Convert.ToInt64(fe.Substring(2, 30), 2))) / (msg.ScaleFactor)), CInt(msg.Precision.Value)))
                                    ' Unlike the other cases, this writes the decoded ValueF
                                    ' rather than msg.Value.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildGaugeCapacitiveInductive@container@{0}@{1}@{2}@{3}@{4}@{5}", msg.MeasureId.ToString, msg.DescriptionShort, ValueF.ToString.Replace(",", "."), IIf(Positive, 1, 0).ToString, 5, PageNewLine)
                                Case Else
                                    ' Unknown indicator types fall back to a plain label.
                                    result += IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("buildLabel@container@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString, msg.DescriptionShort, msg.Value.ToString.Replace(",", "."), msg.UM, PageNewLine)
                            End Select
                        End If
                    End If
                    Catch ex As Exception
                        ' Logging here and continuing lets the remaining readings still be drawn.
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
                    End Try
                Next
            End If
        Catch ex As Exception
            ' A reading that throws (an "E" without enumerator id, an "F" without precision) is
            ' skipped alone; a failure outside the loop returns the pieces appended before it.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
        ' The result is empty when there are no messages or none of them produced an instruction.
        Return result
    End Function
End Class
