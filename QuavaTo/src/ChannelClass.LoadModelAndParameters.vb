' Builds the batches of Modbus requests that the channel sends for each kind of queue item. Every
' loader appends Message objects to the shared _messages list, each wrapping a ProtocolModbus
' request addressed to the device node. Each loader also records what it built in
' _lastMessageType, and most set _interval and _numAttempts. Register reads use function 03 when
' the device's FunzioneLettura is 3 and function 04 for any other value. Every loader except the
' offline log loader sets _messages to Nothing when building fails, so a Nothing list means no
' batch was prepared.
#Region "Imports"

Imports System.Collections.ObjectModel
Imports Common
Imports ModbusProtocol
Imports ModbusProtocol.Constants

#End Region

Partial Public Class ChannelClass

#Region "Fields"

#End Region

#Region "Methods: load message"

    ''' <summary>
    ''' Appends a fixed ten-step sequence. A write to 0x3042 comes first. Then, once for dateFrom
    ''' and once for dateTo, it writes the date to 0x1FF2, reads 0x21F7 tagged as LOG, and reads two
    ''' registers at 0x1C04. A second write to 0x3042 and a two-register read of 0x1C00 close the
    ''' sequence. It does not set _lastMessageType.
    ''' </summary>
    Private Sub loadMessageReadLogOffline(ByVal dateFrom As DateTime, ByVal dateTo As DateTime)
        Dim _messageCurrent As Message = Nothing
        Dim _requestCurrent As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            '---- impostazione -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Convert.ToInt32 with base 16 accepts the 0x prefix, so "0x3042" becomes 12354. The
            ' same function 06 write is repeated near the end of the sequence.
            _requestCurrent.create06(_device.Nodo, Convert.ToInt32("0x3042", 16), 1, 1)
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            ' MeasureId carries the register address itself (0x3042 = 12354), which ties the reply
            ' to the register it targets.
            _messageCurrent.MeasureId = Convert.ToInt64("0x3042", 16)

            _messages.Add(_messageCurrent)

            '---- data from ----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Writes the value getSFrom1990 returns for dateFrom as a two-register value at 0x1FF2
            ' (8178). The same register is rewritten with dateTo further down, so these messages
            ' must stay in this order.
            _requestCurrent.create16_long(_device.Nodo, Convert.ToInt32("0x1FF2", 16), 2, Common.Utility.getSFrom1990(dateFrom))
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x1FF2", 16)

            _messages.Add(_messageCurrent)

            '---- action number -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Function 03 reads holding registers and 04 reads input registers. FunzioneLettura
            ' picks one, and any value other than 3 falls to 04.
            If _device.FunzioneLettura = 3 Then
                _requestCurrent.create03(_device.Nodo, Convert.ToInt32("0x21F7", 16), 1)
            Else
                _requestCurrent.create04(_device.Nodo, Convert.ToInt32("0x21F7", 16), 1)
            End If
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x21F7", 16)

            ' Only the two 0x21F7 reads carry SPECIAL_TYPE.LOG. The other messages in this
            ' sequence keep the Message default.
            _messageCurrent.SpecialType = Message.SPECIAL_TYPE.LOG

            _messages.Add(_messageCurrent)

            '---- ini add -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            If _device.FunzioneLettura = 3 Then
                ' Reads two registers starting at 0x1C04 (7172) after the first LOG read.
                _requestCurrent.create03(_device.Nodo, Convert.ToInt32("0x1C04", 16), 2)
            Else
                _requestCurrent.create04(_device.Nodo, Convert.ToInt32("0x1C04", 16), 2)
            End If
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x1C04", 16)

            _messages.Add(_messageCurrent)

            '---- data up -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Second pass: the same register 0x1FF2 now receives dateTo, followed by the same LOG
            ' read and 0x1C04 read as the first pass.
            _requestCurrent.create16_long(_device.Nodo, Convert.ToInt32("0x1FF2", 16), 2, Common.Utility.getSFrom1990(dateTo))
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x1FF2", 16)

            _messages.Add(_messageCurrent)

            '---- action number -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            If _device.FunzioneLettura = 3 Then
                _requestCurrent.create03(_device.Nodo, Convert.ToInt32("0x21F7", 16), 1)
            Else
                _requestCurrent.create04(_device.Nodo, Convert.ToInt32("0x21F7", 16), 1)
            End If
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x21F7", 16)
            ' Tags this read as LOG, like the first 0x21F7 read.
            _messageCurrent.SpecialType = Message.SPECIAL_TYPE.LOG

            _messages.Add(_messageCurrent)

            '---- ini add -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            If _device.FunzioneLettura = 3 Then
                _requestCurrent.create03(_device.Nodo, Convert.ToInt32("0x1C04", 16), 2)
            Else
                _requestCurrent.create04(_device.Nodo, Convert.ToInt32("0x1C04", 16), 2)
            End If
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x1C04", 16)

            _messages.Add(_messageCurrent)

            '----- END LOG

            '---- stop saving -----
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Repeats the opening write to 0x3042 with the same arguments.
            _requestCurrent.create06(_device.Nodo, Convert.ToInt32("0x3042", 16), 1, 1)
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x3042", 16)

            _messages.Add(_messageCurrent)

            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            If _device.FunzioneLettura = 3 Then
                ' Last message in the sequence: a two-register read at 0x1C00 (7168).
                _requestCurrent.create03(_device.Nodo, Convert.ToInt32("0x1C00", 16), 2)
            Else
                _requestCurrent.create04(_device.Nodo, Convert.ToInt32("0x1C00", 16), 2)
            End If
            _messageCurrent.RequestP = _requestCurrent
            _messageCurrent.IdDevice = _device.IdDispositivo
            _messageCurrent.MeasureId = Convert.ToInt64("0x1C00", 16)

            _messages.Add(_messageCurrent)

            ' The batch has no delay between messages and allows three attempts.
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            '---- ERRORE ----
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Sets _lastTxDate to getMsFrom1970 minus 86,400,000 (1000*60*60*24, one day in milliseconds).
    ''' It then queues a function 17 request and, when the item carries a Measure, one register read
    ''' for it. Any exception sets _messages to Nothing before logging.
    ''' </summary>
    Private Sub loadModelRead(ByVal item As QueueItem)
        Dim _messageCurrent As Message = Nothing
        Dim _requestCurrent As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            ' Recorded before any message is built, so it is set even if building later fails.
            _lastMessageType = QueueItem.ITEM_TYPE.MODEL_READ

            '---- memorizzo i valori per poterli capire successivamente
            _lastTxDate = (Common.Utility.getMsFrom1970() - (1000 * 60 * 60 * 24))

            '---- read model
            _messageCurrent = New Message()
            _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
            ' Function 17 takes only the node address, with no register or length.
            _requestCurrent.create17(_device.Nodo)
            _messageCurrent.RequestP = _requestCurrent
            ' This message stores the node number in IdDevice, while every other message in this
            ' file stores IdDispositivo.
            _messageCurrent.IdDevice = _device.Nodo

            _messages.Add(_messageCurrent)

            ' An item without a Measure yields a batch with just the function 17 request.
            If item.Measure IsNot Nothing Then
                _messageCurrent = New Message()
                _requestCurrent = New ProtocolModbus(CType(_channel.ProtocolloModbus, MODBUS_PROTOCOL))
                If _device.FunzioneLettura = 3 Then
                    ' IndirizzoModbus is parsed as a hexadecimal string, for example "0x1C00" or
                    ' "1C00" gives 7168. Lunghezza is the register count. A string that is not
                    ' valid hex throws, and the catch below then clears _messages.
                    _requestCurrent.create03(_device.Nodo, Convert.ToInt32(item.Measure.IndirizzoModbus, 16), item.Measure.Lunghezza)
                Else
                    _requestCurrent.create04(_device.Nodo, Convert.ToInt32(item.Measure.IndirizzoModbus, 16), item.Measure.Lunghezza)
                End If
                _messageCurrent.RequestP = _requestCurrent
                _messageCurrent.IdDevice = _device.IdDispositivo
                _messageCurrent.MeasureId = item.Measure.IdMisura
                _messageCurrent.Scalable = item.Measure.Scalabile
                ' ScaleFactor is assigned only when Scala is not Nothing; otherwise the Message
                ' keeps its own value.
                If item.Measure.Scala IsNot Nothing Then _messageCurrent.ScaleFactor = item.Measure.Scala
                _messageCurrent.Format = item.Measure.Formato

                'aggiungo messaggio solo se ho letture (se è un item semplice senza misura non aggiungo nulla)
                _messages.Add(_messageCurrent)
            End If

            _interval = 0
            ' Unlike the offline log and page loaders, this batch gets a single attempt.
            _numAttempts = 1
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Delegates message building to loadMenu with the item. It then uses Constants.PageInterval as
    ''' the spacing and allows three attempts, the only loader here with a nonzero interval.
    ''' </summary>
    Private Sub loadPageMenu(ByVal item As QueueItem)
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PAGE_LOAD_MENU

            '---- carico a runtime le misure per il menu caricato....la chiamata è ad hoc per il pacchetto (non usa una pagina)
            loadMenu(item)

            ' Set only after loadMenu returns; if it throws, _interval and _numAttempts keep their
            ' previous values.
            _interval = Constants.PageInterval
            _numAttempts = 3
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the device's parameters for the item's ParameterMenuCode in the user's culture,
    ''' then hands them to loadParametersRead. _numAttempts is not set, so the value left by the
    ''' previous loader applies.
    ''' </summary>
    Private Sub loadParameterRead(ByVal item As QueueItem)
        Dim _parameters As ObservableCollection(Of Parameter) = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_READ

            '---- creo i messaggi
            _parameters = Model.selectParametri(_device.IdDispositivo, item.ParameterMenuCode, _user.Culture)
            ' Passes False, whereas the read-all variant passes True along with an empty menu
            ' code.
            loadParametersRead(_parameters, False)

            _interval = 0
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Same as loadParameterRead, but it queries with String.Empty as the menu code instead of the
    ''' item's code. The item argument is not read.
    ''' </summary>
    Private Sub loadParameterReadAll(ByVal item As QueueItem)
        Dim _parameters As ObservableCollection(Of Parameter) = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_READ_ALL

            '---- creo i messaggi
            _parameters = Model.selectParametri(_device.IdDispositivo, String.Empty, _user.Culture)
            ' True marks the request as covering the full parameter set.
            loadParametersRead(_parameters, True)

            _interval = 0
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Passes the item's own Parameters straight to loadParametersWrite without any database
    ''' lookup.
    ''' </summary>
    Private Sub loadParameterWrite(ByVal item As QueueItem)
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE

            '---- creo i messaggi
            loadParametersWrite(item.Parameters)

            _interval = 0
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Merges every list in ParametersAll into one collection and writes them in a single batch.
    ''' Parameters are ordered by the dictionary's key enumeration, then by position within each
    ''' list.
    ''' </summary>
    Private Sub loadParameterWriteAll(ByVal item As QueueItem)
        Dim _parameters As ObservableCollection(Of Parameter) = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL

            '---- create list parameters
            _parameters = New ObservableCollection(Of Parameter)
            ' A parameter object present under two keys is added twice. An empty ParametersAll
            ' produces an empty collection, which is still passed on.
            For Each _key As String In item.ParametersAll.Keys
                For Each _parameter As Parameter In item.ParametersAll(_key)
                    _parameters.Add(_parameter)
                Next _parameter
            Next _key

            '---- creo i messaggi
            loadParametersWrite(_parameters)

            _interval = 0
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Queues the device password reads before a parameter write. Like the other four password
    ''' loaders, it differs only in the _lastMessageType it records and leaves _interval and
    ''' _numAttempts unchanged.
    ''' </summary>
    Private Sub loadParameterWriteCheckPasswords(ByVal item As QueueItem)
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS

            '---- creo i messaggi
            loadReadDevicePasswordMessages()
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Password read ahead of a write-all; the recorded type is
    ''' PARAMETER_WRITE_ALL_CHECK_PASSWORDS.
    ''' </summary>
    Private Sub loadParameterWriteAllCheckPasswords(ByVal item As QueueItem)
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS

            '---- creo i messaggi
            loadReadDevicePasswordMessages()
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Plain device password read, recorded as READ_DEVICE_PASSWORDS. It takes no queue item.
    ''' </summary>
    Private Sub loadReadDevicePassword()
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS

            '---- creo i messaggi
            loadReadDevicePasswordMessages()
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Same password messages, recorded as READ_DEVICE_PASSWORDS_FLASHLOADER.
    ''' </summary>
    Private Sub loadReadDevicePasswordFlashloader()
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_FLASHLOADER

            '---- creo i messaggi
            loadReadDevicePasswordMessages()
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Same password messages, recorded as READ_DEVICE_PASSWORDS_PROJECT.
    ''' </summary>
    Private Sub loadReadDevicePasswordProject()
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS_PROJECT

            '---- creo i messaggi
            loadReadDevicePasswordMessages()
        Catch ex As Exception
            '---- ERRORE ----
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

End Class
