' Turns a queue item's Modbus replies into bindable parameters, and derives unit-dependent scale
' bounds and a connection label from the device. getParameters walks each message and takes a
' string or numeric value, either by decoding the raw reply buffer for metering reads or from the
' already-parsed message. It writes that value onto the Parameter held in the message's Tag and
' applies read-only and masking info. A second pass then masks password values. getMin and getMax
' map a unit string to device limits with fixed fallbacks, setConnectLabel maps the last read
' outcome to resource text, and all of them rely on the shared _device and _log fields.
Imports log4net
Imports System.Reflection
Imports ModbusProtocol
Imports Common
Imports System.Windows.Threading
Imports System.Text
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Attributes"

#End Region

    ''' <summary>
    ''' Matches the unit case-insensitively: "V" and "A" must match exactly, while W, VA and VAR are
    ''' substring tests tried in that order, so "kW" takes the W branch. The first branch whose
    ''' device value is not Nothing wins; a Nothing value falls through to later tests. A Nothing
    ''' unit throws on ToLower, is logged and ends at the fallback.
    ''' </summary>
    Private Function getMin(um As String, max As Long) As Long
        Try

            If um.ToLower = "V".ToLower Then
                If _device.V_NV IsNot Nothing Then
                    Return _device.V_NV
                End If
            End If

            If um.ToLower = "A".ToLower Then
                If _device.A_NV IsNot Nothing Then
                    Return _device.A_NV
                End If
            End If

            If um.ToLower.Contains("W".ToLower) Then
                If _device.W_NV IsNot Nothing Then
                    Return _device.W_NV
                End If
            End If

            ' Excluding strings that contain VAR sends reactive units such as "kVAR" to the KVAR
            ' branch instead of the VA one.
            If um.ToLower.Contains("VA".ToLower) AndAlso Not um.ToLower.Contains("VAR".ToLower) Then
                If _device.KVA_NV IsNot Nothing Then
                    Return _device.KVA_NV
                End If
            End If

            If um.ToLower.Contains("VAR".ToLower) Then
                If _device.KVAR_NV IsNot Nothing Then
                    Return _device.KVAR_NV
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
        ' Fallback is 80% of the given maximum, rounded by CLng: a max of 500 gives 400, and a max
        ' of 7 gives 5.6, which rounds to 6.
        Return CLng(max - max * 0.2)
    End Function

    ''' <summary>
    ''' Uses the same unit matching and fall-through as getMin, but reads the *_Max fields, and
    ''' falls back to 10 when nothing matches or an error is logged.
    ''' </summary>
    Private Function getMax(um As String) As Long
        Try

            If um.ToLower = "V".ToLower Then
                If _device.V_Max IsNot Nothing Then
                    Return _device.V_Max
                End If
            End If

            If um.ToLower = "A".ToLower Then
                If _device.A_Max IsNot Nothing Then
                    Return _device.A_Max
                End If
            End If

            If um.ToLower.Contains("W".ToLower) Then
                If _device.W_Max IsNot Nothing Then
                    Return _device.W_Max
                End If
            End If

            If um.ToLower.Contains("VA".ToLower) AndAlso Not um.ToLower.Contains("VAR".ToLower) Then
                If _device.KVA_Max IsNot Nothing Then
                    Return _device.KVA_Max
                End If
            End If

            If um.ToLower.Contains("VAR".ToLower) Then
                If _device.KVAR_Max IsNot Nothing Then
                    Return _device.KVAR_Max
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return 10
    End Function

    ''' <summary>
    ''' Only FC3/FC4 answers become parameters, and messages without an AnswerP are skipped. An
    ''' error on one message is logged and drops only that message, so the returned list keeps the
    ''' order of the remaining messages.
    ''' </summary>
    Private Function getParameters(queueItem As QueueItem, isPasswordProvided As Boolean) As ObservableCollection(Of Parameter)
        Dim myParameters As ObservableCollection(Of Parameter) = Nothing
        Dim value As Nullable(Of Double)
        Dim valueStr As String = Nothing
        Dim myAsciiValue As String = Nothing
        Dim isSecurityUnlocked As Boolean = False
        Try
            myParameters = New ObservableCollection(Of Parameter)
            For Each _message As ModbusProtocol.Message In queueItem.Messages
                Try
                    If (_message.AnswerP IsNot Nothing) Then
                        If (_message.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.FC3 Or _message.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.FC4) Then
                            ' Reset per message so a value decoded for an earlier reply never
                            ' carries over to this parameter.
                            value = Nothing
                            valueStr = Nothing
                            myAsciiValue = Nothing
                            Dim p As Parameter
                            If (_message.AnswerP.Format = "STR" Or _message.AnswerP.Format = "STROFF") Then
                                ' Metering reads decode the reply buffer. In every channel framing it
                                ' holds the data: the 8-byte parameter code, the value length at 8
                                ' and the value from 9. A MODEM buffer is the whole frame.
                                ' Other algorithms already carry the parsed StrData or Value.
                                If (_message.ParameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.READ_METERING) Then
                                    Select Case _message.AnswerP.ModbusProtocol
                                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.MODEM
                                            ' In MODEM framing the length is taken from index 2
                                            ' and the value starts at index 3. A protocol outside
                                            ' the listed cases leaves valueStr as Nothing.
                                            myAsciiValue = Common.Utility.convertToStringModem(3, _message.AnswerP.Buffer, _message.AnswerP.Buffer(2))
                                            valueStr = GetEncodedString(myAsciiValue, Constants.ENCODING_DIRECTION.READ_FROM_DEVICE)
                                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU, ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII, ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP
                                            myAsciiValue = Common.Utility.convertToStringModem(9, _message.AnswerP.Buffer, _message.AnswerP.Buffer(8))
                                            valueStr = GetEncodedString(myAsciiValue, Constants.ENCODING_DIRECTION.READ_FROM_DEVICE)
                                    End Select
                                Else
                                    myAsciiValue = _message.AnswerP.StrData
                                    valueStr = GetEncodedString(myAsciiValue, Constants.ENCODING_DIRECTION.READ_FROM_DEVICE)
                                End If
                            Else
                                If (_message.ParameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.READ_METERING) Then
                                    Select Case _message.AnswerP.ModbusProtocol
                                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.MODEM
                                            ' Numeric metering values use the same offsets as the
                                            ' string case; the decoded long is stored as a
                                            ' nullable Double.
                                            value = Common.Utility.convertToLongModem(3, _message.AnswerP.Buffer, _message.AnswerP.Buffer(2))
                                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU, ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII, ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP
                                            value = Common.Utility.convertToLongModem(9, _message.AnswerP.Buffer, _message.AnswerP.Buffer(8))
                                    End Select
                                Else
                                    value = _message.Value
                                End If
                            End If
                            ' The Parameter taken from the Tag is updated in place and that same
                            ' instance is added, so the caller's objects now carry the new values.
                            p = _message.Tag
                            p.Value = value
                            p.ValueStr = valueStr
                            Common.Utility.getParameterInfo(p.Psw, p.IsParameterReadOnly, p.IsParameterMasked)
                            ' A supplied password overrides any masking set by getParameterInfo,
                            ' but the read-only flag is kept.
                            If (isPasswordProvided) Then
                                p.IsParameterMasked = False
                            End If
                            myParameters.Add(p)
                        End If
                    End If
                Catch ex As Exception
                    _log.Error(Common.Utility.whoIAm(MethodBase.GetCurrentMethod) & ex.Message & vbCrLf & ex.StackTrace)
                End Try
            Next
            ' Runs only when the enable, user and advanced password codes are all configured. The
            ' list order matters: only after the parameter with the PswEn code reads exactly 1 are
            ' later PswUser or PswAdv parameters masked. For example, a PswUser parameter listed
            ' before PswEn stays visible.
            If (_device.PswEn IsNot Nothing And _device.PswUser IsNot Nothing AndAlso _device.PswAdv IsNot Nothing) Then
                For Each p As Parameter In myParameters
                    ' A missing value yields Nothing, and an If on Nothing acts as False, so an
                    ' unread enable parameter never unlocks the masking.
                    Dim isPassword As Boolean? = If(p.Value IsNot Nothing, (p.Value = 1), Nothing)
                    isPassword = If(p.CodiceParametro = _device.PswEn, isPassword, False)
                    If (isPassword) Then
                        isSecurityUnlocked = True
                    ElseIf (isSecurityUnlocked And (p.CodiceParametro = _device.PswUser Or p.CodiceParametro = _device.PswAdv)) Then
                        p.IsValueMaskedByPassword = True
                    End If
                Next
            End If
        Catch ex As Exception
            ' On an outer failure the Parameters property is cleared, yet myParameters, possibly
            ' partly filled, is still returned.
            Parameters = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return myParameters
    End Function

    ''' <summary>
    ''' Maps malformed or bad-checksum replies to one text, timeouts to another and success to a
    ''' third. Any other status, or no device, leaves ConnectLabel unchanged. The null check uses
    ''' the _device field while the comparisons read the Device property.
    ''' </summary>
    Private Sub setConnectLabel()
        Try
            If Not _device Is Nothing Then

                If (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ERROR_UNMANAGED_MESSAGE) Or
               (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ERROR_WRONG_CHECKSUM) Then
                    ConnectLabel = Application.InteractionLayer.getResource("979")
                ElseIf (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ERROR_TIMEOUT) Then
                    ConnectLabel = Application.InteractionLayer.getResource("1094")
                ElseIf (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.OK) Then
                    ConnectLabel = Application.InteractionLayer.getResource("980")
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

End Class
