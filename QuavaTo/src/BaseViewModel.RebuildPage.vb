' Turns a batch of refreshed measurement messages into one text of page-update commands for the
' page to apply. Each message with a usable value yields one command: a verb chosen by its
' indicator type, followed by "@"-separated fields such as measure id, value, unit and scale
' bounds. Commands are joined by Character.Section. Scale bounds come from the message's
' full-scale indicator, or else from getMax and getMin on its unit, and errors are logged through
' _log rather than thrown.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Web.UI
Imports ModbusProtocol
Imports ModbusProtocol.PseudoFunction
Imports Common.Utility
Imports Xceed.Wpf.Toolkit
Imports QuavaTo.InteractionLayer

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Field"

#End Region

#Region "Private Method"

#Region "Page refresh"

    ''' <summary>
    ''' Rebuild the elements of the page when the measurements are refreshed
    ''' </summary>
    ''' <param name="messages">Measures</param>
    Private Function rebuildPage(ByVal messages As List(Of Message)) As String

        ' Stays empty for a null or empty list, so the caller receives "" when there is nothing to
        ' redraw.
        Dim result As String = String.Empty

        Try

            If (messages IsNot Nothing AndAlso messages.Count > 0) Then

                For Each msg In messages
                    Try

                    Dim start As Long = 0
                    ' A message that throws (an "E" without enumerator id, an "F" without precision) is skipped alone.
                    Dim finish As Long = CLng(If(msg.FsIndicator IsNot Nothing, msg.FsIndicator.ToString(), getMax(msg.UM)))
                    ' min is derived from the unit and the upper bound, so finish must be computed
                    ' first.
                    Dim min As Long = getMin(msg.UM, finish)

                    ' Splits the range into five ticks; "/" is floating division and CLng rounds
                    ' to even, so a finish of 100 gives 20, 12 gives 2 (from 2.4) and 13 gives 3
                    ' (from 2.6).
                    Dim [step] As Long = CLng((finish - start) / 5)

                    If (msg.Value IsNot Nothing) Then

                        Dim value As Long

                        ' The scaled value must parse as a whole Long; a product such as 12.5
                        ' fails the parse and the message yields no command. The parsed number
                        ' itself is used only by the "F" case.
                        If (Long.TryParse((msg.Value * msg.ScaleFactor).Value, value)) Then

                            Select Case (msg.IndicatorType)
                                Case "E"
                                    ' The shown text is the enumerator description found from the
                                    ' message's enumerator id and its value converted to Long.
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), Application.InteractionLayer.getEnumeratorDescription(msg.IdMeasureEnumerator.Value, CLng(msg.Value.Value)), msg.UM))
                                Case "L"
                                    ' Replace turns a comma decimal separator into a dot, so the
                                    ' value reads the same whatever the current culture; the label
                                    ' cases differ only in indicator type.
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM))
                                Case "B"
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM))
                                Case "S"
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM))
                                Case "C"
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM))
                                Case "N"
                                    ' Circular and half-circular gauges take seven fields: id,
                                    ' value, unit, start, finish, min and step.
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildGaugeCircular@{0}@{1}@{2}@{3}@{4}@{5}@{6}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM, start.ToString(), finish.ToString(), min.ToString(), [step].ToString()))
                                Case "G"
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildGaugeHalfCircular@{0}@{1}@{2}@{3}@{4}@{5}@{6}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM, start.ToString(), finish.ToString(), min.ToString(), [step].ToString()))
                                Case "R"
                                    ' The horizontal bar takes no step field.
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildBarHorizontal@{0}@{1}@{2}@{3}@{4}@{5}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM, start.ToString(), finish.ToString(), min.ToString()))
                                Case "Z"
                                    ' The central-zero gauge orders its fields differently, with
                                    ' finish and step before the unit, and sends no start or min.
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildGaugeWithCentralZero@{0}@{1}@{2}@{3}@{4}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), finish.ToString(), [step].ToString(), msg.UM))
                                Case "F"
                                    ' value is read as 32 binary digits: the first gives the sign,
                                    ' the second a flag sent as 1 when that digit is 0, and the
                                    ' last 30 the magnitude.
                                    Dim enumString As String = Convert.ToString(value, 2).PadLeft(32, "0"c)
                                    Dim positive As Boolean = If(enumString.Chars(1) = "0", True, False)
                                    ' For example, value 1073741827 is "01", then 28 zeros, then
                                    ' "11": the sign is +1, the flag is sent as 0 and the
                                    ' magnitude is 3. With ScaleFactor 10 and Precision 1 this
                                    ' gives 0.3.
                                    Dim valueDouble As Double = Convert.ToDouble(Math.Round(CDec((IIf(enumString.Chars(0) = "0", 1, -1) * Convert.ToInt64(enumString.Substring(2, 30), 2)) / msg.ScaleFactor), msg.Precision.Value))
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildGaugeCapacitiveInductive@{0}@{1}@{2}@{3}", msg.MeasureId.ToString(), (valueDouble).ToString().Replace(",", "."), (IIf(positive, 1, 0)).ToString(), 5))
                                ' Unknown indicator types fall back to a plain label.
                                Case Else
                                    result += (IIf(result <> String.Empty, Character.Section, String.Empty) + String.Format("rebuildLabel@{0}@{1}@{2}", msg.MeasureId.ToString(), (msg.Value).ToString().Replace(",", "."), msg.UM))
                            End Select
                        End If
                    End If
                    Catch ex As Exception
                        ' Logging here lets the loop go on to the next message and keeps the
                        ' commands already appended.
                        _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                    End Try
                Next

            End If

        Catch ex As Exception
            ' A failure outside a single message drops every command.
            result = String.Empty
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        ' Empty when the list was empty, when every message was skipped, or when the outer catch
        ' cleared it.
        Return result

    End Function

#End Region

#End Region

End Class
