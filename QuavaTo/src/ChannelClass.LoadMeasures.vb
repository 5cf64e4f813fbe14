' Builds the queue of Modbus request messages that a channel sends to its device for clock reads,
' thermal-protection EEPROM transfers, trend reads, menu and page measures, and parameter reads.
' Each loader records `_lastMessageType` where it sets one, fills `_messages` and sets `_interval`
' and `_numAttempts`, which all belong to the shared channel state. Read requests use function 03
' when the read-function field is 3 and function 04 otherwise, and hex address strings are parsed
' with base 16. On any exception the loaders log it and set `_messages` to Nothing.
' `getMeasuresMessages` instead logs and rethrows, so the caller's handler clears the list.
Imports ModbusProtocol
Imports System.ComponentModel
Imports Common
Imports System.Collections.ObjectModel
Imports System.Collections.Generic


Partial Public Class ChannelClass

    ''' <summary>
    ''' Load Read Clock
    ''' </summary>
    Private Sub loadReadClockDevice(queueItem As QueueItem)
        Dim message As ModbusProtocol.Message = Nothing
        Dim requestModbus As ModbusProtocol.ProtocolModbus = Nothing
        Try
            ' The message type is recorded before anything that can throw, so it is set even when
            ' building the request fails.
            _lastMessageType = QueueItem.ITEM_TYPE.READ_CLOCK_DEVICE

            message = New ModbusProtocol.Message

            ' The channel's numeric protocol setting is cast to the library enum to choose the
            ' Modbus variant used to frame the request.
            requestModbus = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))

            ' A read function of 3 gives a holding-register read (03), and any other value gives
            ' an input-register read (04). The register count is fixed at 6 and the node comes
            ' from the device. The measure address is hex, so "1A" becomes 26. A non-hex string
            ' throws and ends in the catch below.
            If _device.FunzioneLettura = 3 Then
                requestModbus.create03(CInt(_device.Nodo),
                                  Convert.ToInt32(queueItem.Measure.IndirizzoModbus, 16),
                                  6)
            Else
                requestModbus.create04(CInt(_device.Nodo),
                                  Convert.ToInt32(queueItem.Measure.IndirizzoModbus, 16),
                                  6)
            End If


            message.RequestP = requestModbus

            ' A fixed format string is used here instead of a measure's own format.
            message.Format = "BUFFER"
            ' Appends to the existing `_messages`. If that list is Nothing, `Add` throws and the
            ' catch sets it to Nothing again.
            _messages.Add(message)

            ' No interval and up to three attempts for this request.
            _interval = 0
            _numAttempts = 3

        Catch ex As Exception
            ' Any failure drops the whole pending list, not only this message.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                          Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                          ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    Private Sub loadThermProtRead()
        Try
            _log.Info(String.Format("{0}",
                               Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.THERM_PROT_READ
            ' The timestamp is the current epoch time in ms minus 86,400,000 ms (24 hours). For
            ' example, 1,700,000,000,000 becomes 1,699,913,600,000.
            Dim sampleTime As Long = Common.Utility.getMsFrom1970() - 86400000   'ultimo giorno
            _lastTxDate = sampleTime

            ' Replaces `_messages` rather than appending. The table address is parsed from hex,
            ' and the length is the configured entry count times 4, so 10 entries give 40. The
            ' values 64 and 4 are passed as given.
            _messages = loadReadEeprom(Convert.ToInt32(_device.OilSensorTableModbusAddressCfg, 16), _device.OilSensorTableLenCfg * 4, 64, 4)

            ' As for the clock read, no interval and three attempts.
            _interval = 0
            _numAttempts = 3

        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                          Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                          ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Private Sub loadThermProtWrite(queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}",
                               Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.THERM_PROT_WRITE
            Dim sampleTime As Long = Common.Utility.getMsFrom1970() - 86400000   'ultimo giorno
            _lastTxDate = sampleTime

            Dim prot As Protection = New Protection
            ' The protection data is loaded from the file named by the queue item. Its buffer is
            ' the payload written to the device.
            prot.load(queueItem.FileName)

            ' Replaces `_messages` with the write sequence. Unlike the read, the configured table
            ' length is passed here without multiplying it by 4.
            _messages = loadWriteEeprom(Convert.ToInt32(_device.OilSensorTableModbusAddressCfg, 16), prot.Buffer, _device.OilSensorTableLenCfg, 4)

            _interval = 0
            _numAttempts = 3

        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                          Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                          ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Read Trend Encoder Measures
    ''' </summary>
    Private Sub loadTrendMeasures(queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}",
                               Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES

            ' `loadTrend` builds the messages for this item. The interval and single attempt below
            ' are set only if it returns without throwing.
            loadTrend(queueItem)

            ' A 0.02 decimal interval and one attempt, so a failed trend request is not retried.
            _interval = 0.02D
            _numAttempts = 1

        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Load data Polling Menu
    ''' </summary>
    Private Sub loadMenu(queueItem As QueueItem)
        Try
            ' Items with `IdMenuMeasure` below 1000 are treated as menus and select measures by
            ' that id. Values from 1000 up select a page by the separate `IdPageIndicators` field.
            ' For example, 999 is a menu and 1000 is a page. Both paths append to the existing
            ' list.
            If (queueItem.IdMenuMeasure < 1000) Then
                'menu
                Dim measures As ObservableCollection(Of Measure) = Model.selectMisuraMenu(_device.IdDispositivo, queueItem.IdMenuMeasure, _user.Culture)
                _messages.AddRange(getMeasuresMessages(measures))
            Else
                'pagina
                Dim measures As ObservableCollection(Of Measure) = Model.SelectMisurePagina(_device.IdDispositivo, queueItem.IdPageIndicators, _user.Culture)
                _messages.AddRange(getMeasuresMessages(measures))
            End If
        Catch ex As Exception
            ' Also reached when `getMeasuresMessages` rethrows, so a bad measure clears every
            ' queued message.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                      Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                      ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Carica una lista di misure, omettendo quelle senza indirizzo modbus
    ''' </summary>
    Private Function getMeasuresMessages(ByRef measures As ObservableCollection(Of Measure)) As List(Of ModbusProtocol.Message)
        Dim message As ModbusProtocol.Message = Nothing
        Dim requestModbus As ModbusProtocol.ProtocolModbus = Nothing
        ' A new list is made on each call. It comes back empty when `measures` is Nothing or
        ' empty, or when every measure lacks a Modbus address. The ByRef argument is only read.
        Dim messages As New List(Of ModbusProtocol.Message)

        Try
            If Not measures Is Nothing Then
                If measures.Count > 0 Then
                    For Each mm In measures
                        ' Measures without a Modbus address produce no message and are skipped
                        ' silently.
                        If mm.IndirizzoModbus IsNot Nothing Then
                            message = New ModbusProtocol.Message

                            ' Each measure gets its own protocol object, so each message owns a
                            ' separate request.
                            requestModbus = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))

                            ' The node comes from the measure's own `IndirizzoNodo`, not from the
                            ' device, so one list can target several nodes.
                            If mm.FunzioneLettura = 3 Then
                                requestModbus.create03(CInt(mm.IndirizzoNodo),
                                              Convert.ToInt32(mm.IndirizzoModbus, 16),
                                              mm.Lunghezza)
                            Else
                                requestModbus.create04(CInt(mm.IndirizzoNodo),
                                              Convert.ToInt32(mm.IndirizzoModbus, 16),
                                              CInt(mm.Lunghezza))
                            End If


                            message.RequestP = requestModbus
                            message.IdDevice = CInt(_device.IdDispositivo)
                            message.MeasureId = CLng(mm.IdMisura)
                            ' `Scalabile` of 0 means not scalable, and any other value means
                            ' scalable.
                            message.Scalable = If(mm.Scalabile = 0, False, True)
                            ' The optional fields below are copied only when present, so the
                            ' message keeps its own defaults for absent ones.
                            If Not mm.Scala Is Nothing Then
                                message.ScaleFactor = CInt(mm.Scala)
                            End If
                            message.Format = mm.Formato


                            If Not mm.Mask Is Nothing Then
                                If mm.Mask <> String.Empty Then
                                    ' The mask is "begin,end", so "4,7" sets `MaskBegin` 4 and
                                    ' `MaskEnd` 7. A mask with no comma or non-numeric parts
                                    ' throws, which ends in the catch below.
                                    message.MaskBegin = Short.Parse(mm.Mask.Split(","c)(0))
                                    message.MaskEnd = Short.Parse(mm.Mask.Split(","c)(1))
                                End If
                            End If

                            If Not mm.Precisione Is Nothing Then
                                message.Precision = mm.Precisione
                            End If

                            ' The order, type and new-line indicator fields are copied only
                            ' together with a default indicator, and then without checking them
                            ' for Nothing.
                            If mm.IndicatoreDefault IsNot Nothing Then
                                message.DefaultIndicator = mm.IndicatoreDefault
                                message.IndicatorOrder = mm.IndicatoreOrdine
                                message.IndicatorType = mm.IndicatoreTipo
                                message.IndicatorNewLine = mm.IndicatoreNuovaRiga
                            End If

                            If Not mm.FsIndicatore Is Nothing Then
                                message.FsIndicator = mm.FsIndicatore
                            End If

                            If mm.Descrizione IsNot Nothing Then
                                message.Description = mm.Descrizione
                            End If

                            If mm.DescrizioneBreve IsNot Nothing Then
                                message.DescriptionShort = mm.DescrizioneBreve
                            End If

                            If Not mm.UM Is Nothing Then
                                message.UM = mm.UM
                            End If

                            If Not mm.IdMisuraEnumeratore Is Nothing Then
                                message.IdMeasureEnumerator = mm.IdMisuraEnumeratore
                            End If

                            messages.Add(message)
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                          Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                          ex.Message, vbCrLf, ex.StackTrace))
            ' The caller receives a generic exception, and the original message and stack trace
            ' appear only in this log entry.
            Throw New Exception("Error getMeasuresMessages")
        End Try
        ' Reached only when no measure failed, so a partial list is never returned.
        getMeasuresMessages = messages
    End Function

    ''' <summary>
    ''' Load Menu Parameters Reading
    ''' </summary>
    Private Sub loadParametersRead(parameters As ObservableCollection(Of Parameter), isAll As Boolean)
        Dim message As ModbusProtocol.Message = Nothing
        Dim requestModbus As ModbusProtocol.ProtocolModbus = Nothing

        Dim messageItem As ModbusProtocol.Message = Nothing
        Dim requestModbusItem As ModbusProtocol.ProtocolModbus = Nothing

        ' The parameter algorithm is chosen per parameter in the loop and decides which requests
        ' precede the read.
        Dim parameterAlgo As ModbusProtocol.Constants.PARAMETER_ALGORITHM
        ' The last menu code and parameter code seen carry over between SYNERGY_MODEM parameters.
        ' They decide whether a new activation write must precede the next read.
        Dim tempMenuCode As String = String.Empty
        Dim tempParamCode As String = String.Empty

        ' Counts the MODEM_WITH_CHECKSUM parameters handled in this call, starting from 0, so the
        ' memory-area writes are sent only once per call.
        Dim cont As Integer

        ' This routine appends to `_messages` and changes `_numAttempts`. It leaves
        ' `_lastMessageType` and `_interval` as they are.
        Try
            If Not parameters Is Nothing Then
                If parameters.Count > 0 Then
                    For Each param In parameters
                        ' Group 1 always takes MODEM_WITH_CHECKSUM, whatever address fields it has.
                        ' Otherwise a non-empty IndirizzoModbusParametro selects SYNERGY_MODEM, and
                        ' none selects a direct read (SYNERGY).
                        If param.Gruppo = 1 Then
                            parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM
                        Else
                            If param.IndirizzoModbusParametro IsNot Nothing AndAlso Not param.IndirizzoModbusParametro = String.Empty Then
                                parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.SYNERGY_MODEM
                            Else
                                parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.SYNERGY
                            End If
                        End If

                        ' When `isAll` is False every algorithm goes through. A skipped parameter
                        ' adds no message and does not advance `cont`.
                        If Not (parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM And isAll = True) Then  ' Per modem skip the Status and accept the period
                            ' The whole block depends on `IndirizzoModbus` even for SYNERGY_MODEM,
                            ' whose read uses `IndirizzoModbusParametro` instead.
                            If param.IndirizzoModbus IsNot Nothing Then
                                message = New ModbusProtocol.Message
                                message.ParameterAlgo = parameterAlgo

                                requestModbus = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))

                                ' SYNERGY is a direct read at the parameter's own address and
                                ' length on the device node, with three attempts.
                                If parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.SYNERGY Then
                                    If param.FunzioneLettura = 3 Then
                                        requestModbus.create03(CInt(_device.Nodo),
                                              Convert.ToInt32(param.IndirizzoModbus, 16),
                                              param.Lunghezza)
                                    Else
                                        requestModbus.create04(CInt(_device.Nodo),
                                              Convert.ToInt32(param.IndirizzoModbus, 16),
                                              CInt(param.Lunghezza))
                                    End If

                                    _numAttempts = 3
                                ElseIf parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.SYNERGY_MODEM Then
                                    'invio comando di attivazione parametro
                                    If Not Common.Utility.getCurrentMenu(param.CodiceParametro) = tempMenuCode Or Not Common.Utility.compareFollowingParameters(tempParamCode, param.CodiceParametro) Then
                                        messageItem = New ModbusProtocol.Message
                                        messageItem.ParameterAlgo = parameterAlgo

                                        requestModbusItem = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))

                                        tempMenuCode = Common.Utility.getCurrentMenu(param.CodiceParametro)
                                        Dim buffer As Byte() = Common.Utility.getParameterCode(param.CodiceParametro, False)
                                        ' Writes 3 registers starting at the hex parameter address
                                        ' with the encoded parameter code. It is added to
                                        ' `_messages` before the read message, which is added
                                        ' further down, so the device receives the activation
                                        ' first.
                                        requestModbusItem.create16_buffer(CInt(_device.Nodo), Convert.ToInt32(param.IndirizzoModbusParametro, 16), 3, buffer)

                                        messageItem.RequestP = requestModbusItem
                                        messageItem.Format = param.Formato

                                        _messages.Add(messageItem)
                                    End If

                                    ' The value is read 4 registers past the parameter address, so
                                    ' "100" (256) is read at 260. The length comes from the format
                                    ' and the declared length.
                                    If param.FunzioneLettura = 3 Then
                                        requestModbus.create03(CInt(_device.Nodo),
                                             Convert.ToInt32(param.IndirizzoModbusParametro, 16) + &H4,
                                             Common.Utility.getParameterLength(param.Formato, param.Lunghezza))
                                    Else
                                        requestModbus.create04(CInt(_device.Nodo),
                                             Convert.ToInt32(param.IndirizzoModbusParametro, 16) + &H4,
                                             Common.Utility.getParameterLength(param.Formato, param.Lunghezza))
                                    End If
                                    _numAttempts = 1

                                    ' Updated only after this parameter's requests are built, so
                                    ' the next parameter is compared with this one.
                                    tempParamCode = param.CodiceParametro
                                ElseIf parameterAlgo = ModbusProtocol.Constants.PARAMETER_ALGORITHM.MODEM_WITH_CHECKSUM Then

                                    ' For the first such parameter, two single-register writes
                                    ' (06) are queued: first the memory-area enable and then the
                                    ' area selection. Their values come from this first parameter
                                    ' only, and later parameters' area fields are ignored.
                                    If cont = 0 Then
                                        messageItem = New ModbusProtocol.Message
                                        messageItem.ParameterAlgo = parameterAlgo

                                        requestModbusItem = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))
                                        requestModbusItem.create06(CInt(_device.Nodo),
                                                                  Convert.ToInt32(param.IndirizzoAbilitazioneAreaMemoriaModem, 16),
                                                                  param.ValoreAbilitazioneAreaMemoriaModem,
                                                                  1)

                                        messageItem.RequestP = requestModbusItem
                                        ' `MeasureId` for these setup writes is the register
                                        ' address parsed from hex, not a parameter id.
                                        messageItem.MeasureId = Convert.ToInt64(param.IndirizzoAbilitazioneAreaMemoriaModem, 16)
                                        _messages.Add(messageItem)

                                        messageItem = New ModbusProtocol.Message
                                        messageItem.ParameterAlgo = parameterAlgo

                                        requestModbusItem = New ModbusProtocol.ProtocolModbus(CType(_channel.ProtocolloModbus, ModbusProtocol.Constants.MODBUS_PROTOCOL))
                                        requestModbusItem.create06(CInt(_device.Nodo),
                                                                  Convert.ToInt32(param.IndirizzoSelezioneAreaMemoriaModem, 16),
                                                                  param.ValoreSelezioneAreaMemoriaModem,
                                                                  1)

                                        messageItem.RequestP = requestModbusItem
                                        messageItem.MeasureId = Convert.ToInt64(param.IndirizzoSelezioneAreaMemoriaModem, 16)
                                        _messages.Add(messageItem)
                                    End If
                                    cont = cont + 1

                                    If param.FunzioneLettura = 3 Then
                                        requestModbus.create03(CInt(_device.Nodo),
                                            Convert.ToInt32(param.IndirizzoModbus, 16),
                                            CInt(param.Lunghezza))
                                    Else
                                        requestModbus.create04(CInt(_device.Nodo),
                                            Convert.ToInt32(param.IndirizzoModbus, 16),
                                            CInt(param.Lunghezza))
                                    End If

                                    ' `_numAttempts` is a single field, so the last parameter
                                    ' processed sets it for the whole batch. For example, a
                                    ' SYNERGY parameter followed by a SYNERGY_MODEM one leaves it
                                    ' at 1.
                                    _numAttempts = 1
                                End If



                            ' Fields shared by every algorithm. The request is whichever one the
                            ' branch above built.
                            message.RequestP = requestModbus
                            message.IdDevice = CInt(_device.IdDispositivo)
                            message.MeasureId = CLng(param.IdParametro)

                            If Not param.Scala Is Nothing Then
                                message.ScaleFactor = CInt(param.Scala)
                            End If

                            message.Format = param.Formato
                            ' The message keeps the source parameter object in `Tag`.
                            message.Tag = param

                            If Not param.Mask Is Nothing Then
                                If param.Mask <> String.Empty Then
                                    ' Uses the same "begin,end" mask parsing as for measures. A
                                    ' malformed mask throws and drops the whole list.
                                    message.MaskBegin = Short.Parse(param.Mask.Split(","c)(0))
                                    message.MaskEnd = Short.Parse(param.Mask.Split(","c)(1))
                                End If
                            End If
                            _messages.Add(message)
                            End If
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ' Any failure discards everything queued so far, including activation and memory-area
            ' writes already added.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                          Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                          ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


End Class
