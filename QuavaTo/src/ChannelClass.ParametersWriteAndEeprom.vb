' Builds the queues of Modbus messages that write a device's parameters and read blocks of its
' configuration memory. The write routine turns each parameter into one or more write requests,
' picking one of three encodings by group and address. It appends them to the shared _messages
' queue, then adds a pause, a reboot command, a second pause and a disconnect. The read routine
' builds and returns its own list: an enable write, slot-select writes when the memory slot
' changes, and reads of at most 32 registers. Both routines use _channel and _device for protocol,
' node and addresses, and on any exception they log and yield Nothing in place of a partial queue.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Collections.ObjectModel

Imports System.Data.SqlClient
Imports ModbusProtocol
Imports Common
Imports ModbusProtocol.Constants
Imports Microsoft.Win32
Imports System.IO.Ports

Partial Public Class ChannelClass

#Region "manage read/write"
    ''' <summary>
    ''' Appends write messages to _messages for every parameter that carries a value, then appends
    ''' the reboot and disconnect sequence; ends by zeroing _interval.
    ''' </summary>
    Private Sub loadParametersWrite(parameters As ObservableCollection(Of Parameter))

        Dim message As Message = Nothing
        Dim request As ProtocolModbus = Nothing
        Dim messageaux As Message = Nothing
        Dim requestaux As ProtocolModbus = Nothing
        ' Declared without an initial value and never reset inside the loop, so a parameter
        ' skipped by the value check leaves the previous algorithm in place for the next one.
        Dim parameter_algo As PARAMETER_ALGORITHM
        Dim measure As Long
        Dim data As Byte() = Nothing
        ' Counts the Gruppo 1 parameters in the current run; zero means the enable and select
        ' writes have not yet been queued for that run.
        Dim modemRunCount As Integer = 0
        Dim str As String = String.Empty
        Dim requestList As List(Of ProtocolModbus) = Nothing

        Try
            If (parameters IsNot Nothing AndAlso parameters.Count > 0) Then

                For Each parameter In parameters

                    ' Cleared for each parameter so chunks built for an earlier long string are
                    ' not attached to this one.
                    requestList = Nothing
                    ' A parameter with neither Value nor ValueStr gets no message and does not
                    ' change parameter_algo or modemRunCount.
                    If ((parameter.Value IsNot Nothing) Or (parameter.ValueStr IsNot Nothing)) Then
                        If parameter.Gruppo = 1 Then
                            ' parameter_algo keeps its value from the previous parameter, so modemRunCount
                            ' is reset only when a Gruppo 1 parameter follows a parameter of
                            ' another kind. The enable and select writes are therefore queued once
                            ' per consecutive run of Gruppo 1 parameters, not once per parameter.
                            If (parameter_algo <> PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM) Then
                                modemRunCount = 0
                            End If
                            parameter_algo = PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM
                        Else
                            ' A non-empty IndirizzoModbusParametro selects the buffered write,
                            ' which targets that register instead of IndirizzoModbus.
                            If (parameter.IndirizzoModbusParametro IsNot Nothing AndAlso _
                                parameter.IndirizzoModbusParametro <> String.Empty) Then
                                parameter_algo = PARAMETER_ALGORITHM.SYNERGY_MODEM
                            Else
                                parameter_algo = PARAMETER_ALGORITHM.SYNERGY
                            End If
                        End If
                        message = New Message()
                        message.ParameterAlgo = parameter_algo
                        request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))

                        If (parameter_algo = PARAMETER_ALGORITHM.SYNERGY) Then

                            If (parameter.Tipo = "STR") Or
                                (parameter.Tipo = "STROFF") Then
                                request.create16_string(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), parameter.Lunghezza, parameter.ValueStrDeviceEncoded, parameter.Tipo)
                            Else
                                If (parameter.Scala IsNot Nothing) Then
                                    ' Scala converts the engineering value to the raw integer,
                                    ' e.g. Value 2.35 with Scala 100 gives 235; CLng rounds rather
                                    ' than truncates.
                                    measure = CLng(parameter.Value * CDbl(parameter.Scala))
                                Else
                                    measure = CLng(parameter.Value)
                                End If

                                ' FunzioneScrittura 0 picks by size: a length below 2 uses
                                ' function 06, anything longer uses 16. The value 6 forces 06, and
                                ' any other value forces 16.
                                If (parameter.FunzioneScrittura = 0) Then
                                    If (parameter.Lunghezza < 2) Then
                                        request.create06(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), measure, parameter.Lunghezza)
                                    Else
                                        request.create16_long(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), parameter.Lunghezza, measure)
                                    End If
                                Else
                                    If (parameter.FunzioneScrittura = 6) Then
                                        request.create06(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), measure, parameter.Lunghezza)
                                    Else
                                        request.create16_long(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), parameter.Lunghezza, measure)
                                    End If
                                End If
                            End If
                            ' _numAttempts is a single field, so after the loop it holds the value
                            ' set for the last parameter processed.
                            _numAttempts = 3

                        ElseIf (parameter_algo = PARAMETER_ALGORITHM.SYNERGY_MODEM) Then

                            data = Nothing
                            Try
                                If (parameter.Formato = "STR") Or
                                    (parameter.Formato = "STROFF") Then

                                    ' Buffer layout is an 8-byte parameter code followed by the
                                    ' value; an upper bound of 7 + Lunghezza gives 8 + Lunghezza
                                    ' bytes, e.g. Lunghezza 12 gives 20 bytes, written as 10
                                    ' registers.
                                    ReDim data(CInt(7 + parameter.Lunghezza))
                                    Array.Copy(utility.getParameterCode(parameter.CodiceParametro, True), 0, data, 0, 8)
                                    Array.Copy(utility.fromStringToBytes(parameter.ValueStrDeviceEncoded, CType(parameter.Lunghezza, Short)), 0L, data, 8L, CLng(parameter.Lunghezza))
                                Else

                                    ' When Value is Nothing or Formato is none of UI, UL, SI, SL,
                                    ' data stays Nothing and the Length call in the register count
                                    ' throws, so the outer handler discards the whole queue.
                                    If (parameter.Value IsNot Nothing) Then
                                        If (parameter.Scala IsNot Nothing) Then
                                            measure = CLng(parameter.Value * CDbl(parameter.Scala))
                                        Else
                                            measure = CLng(parameter.Value)
                                        End If
                                        If (parameter.Formato = "UI") Then
                                            ' 8 code bytes plus 2 value bytes gives 10 bytes,
                                            ' written as 5 registers; the UL and SL branches give
                                            ' 12 bytes, or 6 registers.
                                            ReDim data(9)
                                            Array.Copy(utility.getParameterCode(parameter.CodiceParametro, True), 0, data, 0, 8)
                                            Array.Copy(utility.fromUIToBytes(measure), 0, data, 8, 2)
                                        ElseIf (parameter.Formato = "UL") Then
                                            ReDim data(11)
                                            Array.Copy(utility.getParameterCode(parameter.CodiceParametro, True), 0, data, 0, 8)
                                            Array.Copy(utility.fromULToBytes(measure), 0, data, 8, 4)
                                        ElseIf (parameter.Formato = "SI") Then
                                            ReDim data(9)
                                            Array.Copy(utility.getParameterCode(parameter.CodiceParametro, True), 0, data, 0, 8)
                                            Array.Copy(utility.fromSIToBytes(measure), 0, data, 8, 2)
                                        ElseIf (parameter.Formato = "SL") Then
                                            ReDim data(11)
                                            Array.Copy(utility.getParameterCode(parameter.CodiceParametro, True), 0, data, 0, 8)
                                            Array.Copy(utility.fromSLToBytes(measure), 0, data, 8, 4)
                                        End If
                                    End If

                                End If

                                ' Unlike the other two encodings, this one sets a single attempt.
                                _numAttempts = 1
                            Catch ex As Exception
                                Throw
                            End Try
                            ' The register count is the byte count halved, so the buffer is
                            ' written in one function 16 request.
                            request.create16_buffer(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbusParametro, 16), CInt(data.Length / 2), data)

                        ElseIf (parameter_algo = PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM) Then

                            ' Enable first, then select, both queued ahead of this parameter's own
                            ' write. Their MeasureId is the register address, and no IdDevice or
                            ' Tag is set.
                            If (modemRunCount = 0) Then
                                messageaux = New Message()
                                messageaux.ParameterAlgo = parameter_algo
                                requestaux = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                                requestaux.create06(_device.Nodo, Convert.ToInt32(parameter.IndirizzoAbilitazioneAreaMemoriaModem, 16), parameter.ValoreAbilitazioneAreaMemoriaModem, 1)
                                messageaux.RequestP = requestaux
                                messageaux.MeasureId = Convert.ToInt64(parameter.IndirizzoAbilitazioneAreaMemoriaModem, 16)
                                _messages.Add(messageaux)

                                messageaux = New Message()
                                messageaux.ParameterAlgo = parameter_algo
                                requestaux = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                                requestaux.create06(_device.Nodo, Convert.ToInt32(parameter.IndirizzoSelezioneAreaMemoriaModem, 16), parameter.ValoreSelezioneAreaMemoriaModem, 1)
                                messageaux.RequestP = requestaux
                                messageaux.MeasureId = Convert.ToInt64(parameter.IndirizzoSelezioneAreaMemoriaModem, 16)
                                _messages.Add(messageaux)
                            End If
                            modemRunCount += 1

                            message = New Message()
                            message.ParameterAlgo = parameter_algo
                            request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                            If (parameter.Tipo = "STR") Or
                                (parameter.Tipo = "STROFF") Then
                                ' Strings longer than max are split into requests of at most max
                                ' characters each.
                                Dim max As Integer = 8
                                If (parameter.Lunghezza > max) Then

                                    ' Truncating or padding to exactly Lunghezza characters keeps
                                    ' every Substring call in the loop below within range.
                                    str = If(parameter.ValueStr.Length > parameter.Lunghezza, parameter.ValueStr.Substring(0, CInt(parameter.Lunghezza)), parameter.ValueStr.PadRight(CInt(parameter.Lunghezza)))
                                    requestList = New List(Of ProtocolModbus)
                                    Dim ipc As Integer = Convert.ToInt32(parameter.IndirizzoModbus, 16)
                                    Dim countc As Integer = 0
                                    ' Example with Lunghezza 20: countc 0 and 8 each send 8
                                    ' characters and advance ipc by 8, and countc 16 sends the
                                    ' last 4. That gives three requests at the base address, base
                                    ' + 8 and base + 16.
                                    Do While countc < parameter.Lunghezza
                                        ' The first pass reuses the request created above; later
                                        ' passes get a fresh one because request is set to Nothing
                                        ' after each add.
                                        If (request Is Nothing) Then
                                            request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                                        End If
                                        If ((countc + max) < parameter.Lunghezza) Then
                                            request.create16_string_modem(_device.Nodo, ipc, max, str.Substring(countc, max), parameter.Tipo)
                                            ipc += max
                                        Else
                                            request.create16_string_modem(_device.Nodo, ipc, parameter.Lunghezza - countc, str.Substring(countc, CInt(parameter.Lunghezza - countc)), parameter.Tipo)
                                            ipc += countc
                                        End If
                                        countc += max
                                        requestList.Add(request)
                                        request = Nothing
                                    Loop

                                Else

                                    ' Needs ValueStr to hold at least Lunghezza characters;
                                    ' otherwise Substring throws and the outer handler drops every
                                    ' queued message.
                                    request.create16_string_modem(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), parameter.Lunghezza, parameter.ValueStr.Substring(0, CInt(parameter.Lunghezza)), parameter.Tipo)

                                End If

                            Else

                                If (parameter.Scala IsNot Nothing) Then
                                    measure = CLng(parameter.Value * CDbl(parameter.Scala))
                                Else
                                    measure = CLng(parameter.Value)
                                End If

                                ' Only the last Lunghezza * 2 bytes of the converted value are
                                ' sent, e.g. Lunghezza 1 keeps the final 2 bytes. A Lunghezza
                                ' whose byte count exceeds the array gives a negative offset and
                                ' the copy throws.
                                data = utility.getLSBArray(utility.fromULToBytes(measure))
                                Dim dataShort(CInt(((parameter.Lunghezza * 2) - 1))) As Byte
                                Array.ConstrainedCopy(data, CInt(data.Length - (parameter.Lunghezza * 2)), dataShort, 0, CInt(parameter.Lunghezza * 2))

                                ' Same function-code rule as the direct encoding, but the value
                                ' goes as a prepared byte buffer.
                                If (parameter.FunzioneScrittura = 0) Then
                                    If (parameter.Lunghezza < 2) Then
                                        request.create06_buffer(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), dataShort)
                                    Else
                                        request.create16_buffer(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), CInt(dataShort.Count / 2), dataShort)
                                    End If
                                Else
                                    If (parameter.FunzioneScrittura = 6) Then
                                        request.create06_buffer(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), dataShort)
                                    Else
                                        request.create16_buffer(_device.Nodo, Convert.ToInt32(parameter.IndirizzoModbus, 16), CInt(dataShort.Count / 2), dataShort)
                                    End If
                                End If
                            End If

                            _numAttempts = 3
                        End If

                        ' Each chunk of a long string becomes its own message sharing IdDevice,
                        ' MeasureId and Tag. ScaleFactor, Format and mask are set only on the
                        ' single-request path.
                        If (requestList IsNot Nothing) Then
                            message.RequestP = requestList.Item(0)
                            message.IdDevice = CInt(_device.IdDispositivo)
                            message.MeasureId = parameter.IdParametro.Value
                            message.Tag = parameter
                            _messages.Add(message)
                            For i = 1 To requestList.Count - 1
                                message = New Message()
                                message.ParameterAlgo = parameter_algo
                                message.RequestP = requestList.Item(i)
                                message.IdDevice = CInt(_device.IdDispositivo)
                                message.MeasureId = parameter.IdParametro.Value
                                message.Tag = parameter
                                _messages.Add(message)
                            Next
                        Else
                            message.RequestP = request
                            message.IdDevice = CInt(_device.IdDispositivo)
                            message.MeasureId = parameter.IdParametro.Value
                            If (parameter.Scala IsNot Nothing) Then message.ScaleFactor = CInt(parameter.Scala)
                            message.Format = parameter.Formato
                            message.Tag = parameter
                            If (parameter.Mask IsNot Nothing AndAlso parameter.Mask <> String.Empty) Then
                                ' Mask is read as "begin,end", e.g. "3,7" gives MaskBegin 3 and
                                ' MaskEnd 7. A value without a second part throws and empties the
                                ' queue.
                                message.MaskBegin = Short.Parse(parameter.Mask.Split(","c)(0))
                                message.MaskEnd = Short.Parse(parameter.Mask.Split(","c)(1))
                            End If
                            _messages.Add(message)
                        End If

                    End If

                Next

                ' The trailing pause, reboot, pause and disconnect are queued only when the
                ' parameter list is non-empty, and only once after all writes.
                message = New Message()
                message.Pause = 5000
                _messages.Add(message)

                message = New Message()
                request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                ' The reboot is a one-register function 16 write of ValoreReboot to ComandoReboot;
                ' ValoreReboot must have a value or .Value throws.
                request.create16_long(_device.Nodo, Convert.ToInt32(_device.ComandoReboot, 16), 1, Long.Parse(CStr(_device.ValoreReboot.Value)))
                message.RequestP = request
                message.IdDevice = CInt(_device.IdDispositivo)
                ' No answer is awaited for the reboot request.
                message.WaitAnswer = False
                _messages.Add(message)
                message = New Message()
                message.Pause = 6000
                _messages.Add(message)
                message = New Message()
                ' The disconnect closes the link, and the recorded reason marks the closure as the
                ' result of a device reboot.
                message.SpecialType = Message.SPECIAL_TYPE.DISCONNECT
                _messages.Add(message)
                _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_REBOOT

            End If
            ' Runs even when no parameters were given, but not when an exception is caught.
            _interval = 0D
        Catch ex As Exception
            ' Setting _messages to Nothing also drops messages queued before the failure, so no
            ' partial write sequence is left.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new list of messages that reads len registers of device memory, or
    ''' multiplierObject objects of dataSingleObjRegsLength registers each. Objects are spaced len /
    ''' multiplierObject registers apart, and Nothing is returned on error.
    ''' </summary>
    Private Function loadReadEeprom(modbusAddress As Integer, len As Integer, Optional dataSingleObjRegsLength As Integer = 0, Optional multiplierObject As Integer = 1) As List(Of Message)
        Dim messagesRead As List(Of Message)
        Dim message As Message = Nothing
        Dim request As ProtocolModbus = Nothing
        Dim slot As Long = 0
        Dim oldSlot As Long = 0
        Dim quantity As Integer = 0
        Dim countObjRegs As Integer = 0
        Dim countRegs As Integer = 0
        Dim regsToRead As Integer = 0
        Try

            messagesRead = New List(Of Message)
            ' With no object length given, the whole range is treated as one object of len
            ' registers read contiguously.
            If dataSingleObjRegsLength = 0 Then
                dataSingleObjRegsLength = len
                regsToRead = len
            Else
                regsToRead = dataSingleObjRegsLength * multiplierObject
            End If

            ' send commed for enable modems eeprom fetching
            message = New Message()
            request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Always the first message, even when nothing ends up being read.
            request.create06(_device.Nodo, Convert.ToInt32("0x20F1", 16), 1L, 1)
            message.RequestP = request
            message.IdDevice = CInt(_device.IdDispositivo)
            message.Format = "UI"
            messagesRead.Add(message)

            countObjRegs = regsToRead
            Do While countObjRegs > 0

                ' oldSlot starts at 0, so no slot-select write is queued while reads stay in slot
                ' 0.
                slot = getMemorySlot(modbusAddress)
                'send comand for slot setting
                If (oldSlot <> slot) Then
                    oldSlot = slot
                    message = New Message()
                    request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                    request.create06(_device.Nodo, Convert.ToInt32("0x5050", 16), slot, 1)
                    message.RequestP = request
                    message.IdDevice = CInt(_device.IdDispositivo)
                    message.Format = "UI"
                    messagesRead.Add(message)
                End If

                ' Reads are capped at 32 registers per request.
                quantity = CInt(IIf(countObjRegs <= 32, countObjRegs, 32))
                ' A single read never crosses the end of the current object, e.g. with 10-register
                ' objects the first read is 10 even though 32 are allowed.
                quantity = Math.Min(quantity, dataSingleObjRegsLength - countRegs)
                countObjRegs -= quantity

                message = New Message()
                request = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                If _device.FunzioneLettura = 3 Then
                    ' The address is taken relative to an 8192-register slot and added to the
                    ' memory window base ModbusAddressMemoryConfig; FunzioneLettura 3 selects
                    ' function 03, any other value 04.
                    request.create03(_device.Nodo, CInt(Convert.ToInt32(_device.ModbusAddressMemoryConfig, 16) + (modbusAddress - (slot * 8192))), quantity)

                Else
                    request.create04(_device.Nodo, CInt(Convert.ToInt32(_device.ModbusAddressMemoryConfig, 16) + (modbusAddress - (slot * 8192))), quantity)
                End If

                message.RequestP = request
                message.IdDevice = CInt(_device.IdDispositivo)
                message.Format = "BUFFER"
                messagesRead.Add(message)

                countRegs += quantity
                modbusAddress += quantity
                ' At the end of an object the address jumps to the object start plus len /
                ' multiplierObject. Example with len 100, object length 10 and multiplier 5: reads
                ' of 10 registers at A, A+20, A+40, A+60 and A+80. In the default mode with len
                ' 70, reads of 32, 32 and 6 run contiguously.
                If countRegs = dataSingleObjRegsLength Then
                    modbusAddress = CInt(modbusAddress - dataSingleObjRegsLength + (len / multiplierObject))
                    countRegs = 0
                End If


            Loop

        Catch ex As Exception
            ' Callers get Nothing rather than a partial list when any step throws.
            messagesRead = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try

        Return messagesRead
    End Function

#End Region

End Class
