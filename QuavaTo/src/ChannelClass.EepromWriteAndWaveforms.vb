' Builds the Modbus request messages a channel sends to one device: chunked memory writes,
' password parameter reads, trend reads, the three-step waveform read, and two single-register
' clock settings. loadWriteEeprom returns its own list, while the other loaders append to the
' shared _messages list, and each loader that fails logs the exception and sets its list to
' Nothing. The password, waveform and clock loaders also reset _interval to 0 and _numAttempts to
' 3, and the waveform and clock loaders record _lastMessageType. Waveform reading runs in order:
' loadWaveFormReadBaseAddress stores the parsed slot layout in queueItem.ComplexMeasure, and the
' header and data loaders then rely on that layout plus queueItem.BaseWaveFormAddress.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports log4net
Imports ModbusProtocol
Imports System.Runtime.InteropServices
Imports Common

Imports QuavaTo.QueueItem
Imports QuavaTo.Constants
Imports QuavaTo.ChannelClass.MESSAGE_STATUS

Imports System.ComponentModel


Partial Public Class ChannelClass

    ''' <summary>
    ''' Turns a byte buffer into one write message for register 0x20F1, then slot-select and
    ''' function-16 write messages. The buffer holds multiplierObject objects of equal size, written
    ''' in register units starting at modbusAddress. Consecutive objects start
    ''' memSingleObjRegsLength registers apart. Returns Nothing if anything throws.
    ''' </summary>
    Private Function loadWriteEeprom(ByVal modbusAddress As Integer, ByVal buffer() As Byte, Optional ByVal memSingleObjRegsLength As Integer = 0, Optional ByVal multiplierObject As Integer = 1) As List(Of Message)
        Dim messages As List(Of Message) = Nothing
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing
        Dim memorySlot As Long = 0
        Dim memorySlotPrevious As Long = 0
        Dim length As Integer = 0
        Dim offset As Integer = 0
        Dim chunk() As Byte
        Dim offsetChunk As Integer = 0
        Dim chunkMessageCount As Integer = 0
        Dim chunkLength As Integer = 0

        Try

            messages = New List(Of Message)

            ' Registers per object, for example a 64-byte buffer with multiplierObject 2 gives 16.
            chunkLength = buffer.Length / 2 / multiplierObject

            ' With the default 0 the stride equals the whole buffer in registers, so with one
            ' object the jump at the end of the object cancels out and addresses stay contiguous.
            If memSingleObjRegsLength = 0 Then
                memSingleObjRegsLength = buffer.Length / 2
            End If

            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            ' Writes 255 to 0x20F1 ahead of every memory write, where the waveform loaders write 1
            ' to the same register.
            prot.create06(_device.Nodo, Convert.ToInt32("0x20F1", 16), 255L, 1)
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            message.Format = "UI"
            messages.Add(message)

            length = buffer.Length
            offset = 0
            While (length > 0)
                memorySlot = getMemorySlot(modbusAddress)
                ' A select message to 0x5050 is emitted only when the slot changes, and
                ' memorySlotPrevious starts at 0, so a first address whose slot is 0 gets no
                ' select message.
                If memorySlotPrevious <> memorySlot Then
                    memorySlotPrevious = memorySlot
                    message = New Message
                    prot = New ProtocolModbus(_channel.ProtocolloModbus)
                    prot.create06(_device.Nodo, Convert.ToInt32("0x5050", 16), memorySlot, 1)
                    message.RequestP = prot
                    message.IdDevice = _device.IdDispositivo
                    message.Format = "UI"
                    messages.Add(message)
                End If

                ' Registers left before the next 8192-register boundary, so a single write never
                ' crosses a window edge.
                chunkMessageCount = 8192 - (modbusAddress Mod 8192)
                ' A chunk also stops at the end of the current object.
                If chunkLength > offsetChunk AndAlso chunkMessageCount > chunkLength - offsetChunk Then
                    chunkMessageCount = chunkLength - offsetChunk
                End If

                ' A chunk is at most 32 bytes (16 registers) or whatever remains of the buffer,
                ' cut shorter when the window or object end comes first, for example 2 registers
                ' left before the boundary gives a 4-byte chunk.
                If chunkMessageCount < ((IIf(length <= 32, length, 32) / 2)) Then
                    ReDim chunk((chunkMessageCount * 2) - 1)
                Else
                    ReDim chunk((IIf(length <= 32, length, 32) - 1))
                End If

                Array.ConstrainedCopy(buffer, offset, chunk, 0, chunk.Length)

                length -= chunk.Length
                offset += chunk.Length

                message = New Message
                prot = New ProtocolModbus(_channel.ProtocolloModbus)

                ' The target register is the device's hex memory base plus the address's offset
                ' inside its 8192-register slot, and the count is the chunk's register length.
                prot.create16_buffer(_device.Nodo, CInt(Convert.ToInt32(_device.ModbusAddressMemoryConfig, 16) + (modbusAddress - (memorySlot * 8192L))), chunk.Length / 2, chunk)

                message.RequestP = prot
                message.IdDevice = _device.IdDispositivo
                message.Format = "BUFFER"
                messages.Add(message)

                offsetChunk += chunk.Length / 2
                modbusAddress += chunk.Length / 2
                ' When an object is complete, modbusAddress is rewound to that object's start and
                ' advanced by the stride. Example with chunkLength 16, stride 100, start 8190:
                ' chunks of 2 and 14 registers reach 8206, then 8206-16+100 gives 8290 for the
                ' next object.
                If offsetChunk = chunkLength Then
                    modbusAddress -= chunkLength
                    modbusAddress += memSingleObjRegsLength
                    offsetChunk = 0
                End If

            End While

        Catch ex As Exception
            ' Callers receive Nothing rather than a partial list, so nothing is sent for a buffer
            ' that failed midway.
            messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

        Return messages
    End Function

    ''' <summary>
    ''' Queues reads for the enable, user and advanced password parameters, in that order. A code
    ''' that is Nothing, or that finds no parameter for this device and culture, is skipped.
    ''' </summary>
    Private Sub loadReadDevicePasswordMessages()
        Dim paramters As ObservableCollection(Of Parameter) = Nothing
        Dim parameter As Parameter = Nothing
        Try

            paramters = New ObservableCollection(Of Parameter)

            If _device.PswEn IsNot Nothing Then
                parameter = Model.selectParametroByCodiceParametro(_device.IdDispositivo, _device.PswEn, _user.Culture)
                If parameter IsNot Nothing Then
                    paramters.Add(parameter)
                End If
            End If

            If _device.PswUser IsNot Nothing Then
                parameter = Model.selectParametroByCodiceParametro(_device.IdDispositivo, _device.PswUser, _user.Culture)
                If parameter IsNot Nothing Then
                    paramters.Add(parameter)
                End If
            End If

            If _device.PswAdv IsNot Nothing Then
                parameter = Model.selectParametroByCodiceParametro(_device.IdDispositivo, _device.PswAdv, _user.Culture)
                If parameter IsNot Nothing Then
                    paramters.Add(parameter)
                End If
            End If

            ' False is passed through to loadParametersRead, which builds the actual read messages
            ' from the collected parameters.
            loadParametersRead(paramters, False)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Appends one read per trending measure that has a Modbus address, copying the measure's
    ''' scaling, mask, precision, indicator, description and unit data onto the message for decoding
    ''' the reply. Measures without an address are skipped. _interval and _numAttempts are left
    ''' unchanged.
    ''' </summary>
    Private Sub loadTrend(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing
        Dim measures As ObservableCollection(Of Measure) = Nothing

        Try
            measures = queueItem.TrendingMeasures

            If measures IsNot Nothing AndAlso measures.Count > 0 Then
                For Each measure As Measure In measures
                    If measure.IndirizzoModbus IsNot Nothing Then
                        message = New Message
                        prot = New ProtocolModbus(_channel.ProtocolloModbus)

                        ' Function 03 is used only when FunzioneLettura is exactly 3, and every
                        ' other value gives function 04. The node is the measure's own
                        ' IndirizzoNodo, not the device node.
                        If measure.FunzioneLettura = 3 Then
                            prot.create03(CInt(measure.IndirizzoNodo), Convert.ToInt32(measure.IndirizzoModbus, 16), measure.Lunghezza)
                        Else
                            prot.create04(CInt(measure.IndirizzoNodo), Convert.ToInt32(measure.IndirizzoModbus, 16), measure.Lunghezza)
                        End If

                        message.RequestP = prot
                        message.IdDevice = _device.IdDispositivo
                        message.MeasureId = measure.IdMisura
                        message.Scalable = (If(measure.Scalabile = 0, False, True))

                        If measure.Scala IsNot Nothing Then
                            message.ScaleFactor = measure.Scala
                        End If

                        message.Format = measure.Formato

                        ' Mask is two comma-separated numbers, begin and end, for example "0,7". A
                        ' value with no comma throws and clears _messages.
                        If measure.Mask IsNot Nothing AndAlso measure.Mask <> String.Empty Then
                            message.MaskBegin = Short.Parse(measure.Mask.Split(","c)(0))
                            message.MaskEnd = Short.Parse(measure.Mask.Split(","c)(1))
                        End If
                        If measure.Precisione IsNot Nothing Then
                            message.Precision = measure.Precisione
                        End If
                        If measure.IndicatoreDefault IsNot Nothing Then
                            message.DefaultIndicator = measure.IndicatoreDefault
                        End If
                        If measure.FsIndicatore IsNot Nothing Then
                            message.FsIndicator = measure.FsIndicatore
                        End If
                        If measure.Descrizione IsNot Nothing Then
                            message.Description = measure.Descrizione
                        End If
                        If measure.DescrizioneBreve IsNot Nothing Then
                            message.DescriptionShort = measure.DescrizioneBreve
                        End If

                        If measure.UM IsNot Nothing Then
                            message.UM = measure.UM
                        End If

                        If measure.IdMisuraEnumeratore IsNot Nothing Then
                            message.IdMeasureEnumerator = measure.IdMisuraEnumeratore
                        End If

                        _messages.Add(message)
                    End If
                Next
            End If

        Catch ex As Exception
            ' Setting the shared list to Nothing discards every queued message, including those
            ' added before this call.
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' First waveform step: parses the layout of the offline measure with index 1 into
    ''' queueItem.ComplexMeasure, then queues a one-register read at the base address using the
    ''' device's read function and node.
    ''' </summary>
    Private Sub loadWaveFormReadBaseAddress(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing
        Dim measuresOffline As MeasureOffline = Nothing
        Dim measure As Measure = Nothing
        Dim complexMeasure As DataComplexMeasure = New DataComplexMeasure

        Try

            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod)}")
            _lastMessageType = ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM

            ' Only the measure with IndiceMisura 1 describes the waveform layout. If none matches,
            ' ComplexMeasure on the queue item is not replaced.
            measuresOffline = queueItem.MeasuresOffline.FirstOrDefault(Function(x) x.IndiceMisura = 1)
            If measuresOffline IsNot Nothing Then
                measure = Model.selectMisura(_device.IdDispositivo, measuresOffline.IdMisura, _user.Culture)

                complexMeasure.BaseAddress = measure.IndirizzoModbus.Split(","c)(0).Trim
                complexMeasure.RecordSlotMultipier = 1
                ' IndirizzoModbus is "base,length" or "base,multiplier,length", for example
                ' "0x1000,4,200" gives base 0x1000, 4 slots of 200 registers, and "0x1000,200"
                ' gives 1 slot of 200.
                If measure.IndirizzoModbus.Split(","c).Count > 2 Then
                    complexMeasure.RecordSlotMultipier = Int32.Parse(measure.IndirizzoModbus.Split(","c)(1).Trim)
                    complexMeasure.RecordSlotLength = Int32.Parse(measure.IndirizzoModbus.Split(","c)(2).Trim)
                Else
                    complexMeasure.RecordSlotLength = Int32.Parse(measure.IndirizzoModbus.Split(","c)(1).Trim)
                End If
                complexMeasure.AnswerReadingLength = measure.Lunghezza

                queueItem.ComplexMeasure = complexMeasure
            End If


            ' The base address string is hex, and the single register read here is what the later
            ' steps offset from.
            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                prot.create03(_device.Nodo, Convert.ToInt32(complexMeasure.BaseAddress, 16), 1)
            Else
                prot.create04(_device.Nodo, Convert.ToInt32(complexMeasure.BaseAddress, 16), 1)
            End If
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            _messages.Add(message)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Second waveform step: selects with 0x20F1 = 1, then reads the 4-register header at the start
    ''' of every record slot.
    ''' </summary>
    Private Sub loadWaveFormReadHeaderDate(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing
        Dim memAddresStart As Long = 0, memAddress As Long = 0

        Try

            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod)}")
            _lastMessageType = ITEM_TYPE.LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM

            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            prot.create06(_device.Nodo, Convert.ToInt32("0x20F1", 16), 1L, 1)
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            message.Format = "UI"
            _messages.Add(message)

            memAddresStart = Convert.ToInt32("0xC000", 16) + queueItem.BaseWaveFormAddress
            ' The slot i starts at 0xC000 + BaseWaveFormAddress + i * RecordSlotLength, for
            ' example base 0x100, length 200 and multiplier 3 give 0xC100, 0xC1C8 and 0xC290. The
            ' Byte counter needs RecordSlotMultipier - 1 to fit in a Byte.
            For i As Byte = 0 To queueItem.ComplexMeasure.RecordSlotMultipier - 1
                message = New Message
                prot = New ProtocolModbus(_channel.ProtocolloModbus)
                memAddress = memAddresStart + (queueItem.ComplexMeasure.RecordSlotLength * i)
                If _device.FunzioneLettura = 3 Then
                    prot.create03(_device.Nodo, CInt(memAddress), 4)
                Else
                    prot.create04(_device.Nodo, CInt(memAddress), 4)
                End If
                message.RequestP = prot
                message.IdDevice = _device.IdDispositivo
                message.Format = "BUFFER"
                _messages.Add(message)
            Next

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Third waveform step: after the same 0x20F1 = 1 write, queues three consecutive data reads of
    ''' AnswerReadingLength registers for each selected slot, starting just past its 4-register
    ''' header.
    ''' </summary>
    Private Sub loadWaveFormRead(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing
        Dim memAddresStart As Long = 0, memAddress As Long = 0

        Try

            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod)}")
            _lastMessageType = ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM

            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            prot.create06(_device.Nodo, Convert.ToInt32("0x20F1", 16), 1L, 1)
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            message.Format = "UI"
            _messages.Add(message)

            memAddresStart = Convert.ToInt32("0xC000", 16) + queueItem.BaseWaveFormAddress
            For i As Byte = 0 To queueItem.ComplexMeasure.RecordSlotMultipier - 1
                ' NumWaveFormToRead is 1-based, so 1 selects slot 0, and 255 selects every slot.
                If i = (queueItem.NumWaveFormToRead - 1) Or queueItem.NumWaveFormToRead = 255 Then
                    message = New Message
                    prot = New ProtocolModbus(_channel.ProtocolloModbus)
                    ' The three reads follow each other, for example with a slot at 0xC100 and
                    ' length 60 they start at 0xC104, 0xC140 and 0xC17C.
                    memAddress = memAddresStart + (queueItem.ComplexMeasure.RecordSlotLength * i) + 4
                    If _device.FunzioneLettura = 3 Then
                        prot.create03(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    Else
                        prot.create04(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    End If
                    message.RequestP = prot
                    message.IdDevice = _device.IdDispositivo
                    message.Format = "BUFFER"
                    _messages.Add(message)

                    message = New Message
                    prot = New ProtocolModbus(_channel.ProtocolloModbus)
                    memAddress = memAddresStart + (queueItem.ComplexMeasure.RecordSlotLength * i) + 4 + queueItem.ComplexMeasure.AnswerReadingLength
                    If _device.FunzioneLettura = 3 Then
                        prot.create03(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    Else
                        prot.create04(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    End If
                    message.RequestP = prot
                    message.IdDevice = _device.IdDispositivo
                    message.Format = "BUFFER"
                    _messages.Add(message)

                    message = New Message
                    prot = New ProtocolModbus(_channel.ProtocolloModbus)
                    memAddress = memAddresStart + (queueItem.ComplexMeasure.RecordSlotLength * i) + 4 + (queueItem.ComplexMeasure.AnswerReadingLength * 2)
                    If _device.FunzioneLettura = 3 Then
                        prot.create03(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    Else
                        prot.create04(_device.Nodo, CInt(memAddress), queueItem.ComplexMeasure.AnswerReadingLength)
                    End If
                    message.RequestP = prot
                    message.IdDevice = _device.IdDispositivo
                    message.Format = "BUFFER"
                    _messages.Add(message)

                End If
            Next

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Queues a single write of queueItem.DayLightSavingTime to register 0x21F0.
    ''' </summary>
    Private Sub loadLogOfflineSetDaylightSavingTime(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing

        Try
            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod)}")
            _lastMessageType = ITEM_TYPE.LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME
            Dim measureValue As Long = queueItem.DayLightSavingTime

            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            prot.create06(_device.Nodo, Convert.ToInt32("0x21F0", 16), measureValue, 1)
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            ' The register number doubles as MeasureId, letting the reply be tied to this setting.
            message.MeasureId = Convert.ToInt64("0x21F0", 16)
            _messages.Add(message)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Queues a single write of queueItem.SyncWithClock to register 0x2205, tagging the message
    ''' with that register number as MeasureId as the daylight saving loader does.
    ''' </summary>
    Private Sub loadLogOfflineSetSyncWithClock(ByVal queueItem As QueueItem)
        Dim message As Message = Nothing
        Dim prot As ProtocolModbus = Nothing

        Try
            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod)}")
            _lastMessageType = ITEM_TYPE.LOG_OFFLINE_SET_SYNC_WITH_CLOCK
            Dim measureValue As Long = queueItem.SyncWithClock

            message = New Message
            prot = New ProtocolModbus(_channel.ProtocolloModbus)
            prot.create06(_device.Nodo, Convert.ToInt32("0x2205", 16), measureValue, 1)
            message.RequestP = prot
            message.IdDevice = _device.IdDispositivo
            message.MeasureId = Convert.ToInt64("0x2205", 16)
            _messages.Add(message)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
