' Builds the Modbus request lists for a device's offline log and its logo. Each method sets
' _lastMessageType, then either appends Message objects to _messages or replaces the list
' outright. It then resets _interval to 0 and _numAttempts to 3. Every request goes to
' _device.Nodo through a new ProtocolModbus built from _channel.ProtocolloModbus, and MeasureId
' holds either a log slot index or the register address being written. The append methods need
' _messages to already hold a list, and any exception sets _messages to Nothing, discarding
' everything queued so far.
Imports ModbusProtocol
Imports System.Data.SQLite
Imports System.Drawing

Partial Public Class ChannelClass

#Region "Fields"

#End Region

#Region "Methods"

#Region "Create Messages"
    'Start create messages being sorted ascending to item type

    Private Sub loadLogOfflineReading(queueItem As QueueItem)
        ' Queues one function-23 request for each log slot from Index1 to Index2. When Index1 is
        ' greater than Index2, the range wraps past the last slot back to slot 0. Example: Index1
        ' = 5, Index2 = 3, NumMeasures = 1 gives slots 5 through 8388604 \ 8 = 1048575, then slots
        ' 0 through 3. If either index is 0 or less, nothing is queued, but _interval and
        ' _numAttempts are still reset.
        Dim msg As Message = Nothing
        Dim requestP As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_READING
            If queueItem.Index1 > 0 And queueItem.Index2 > 0 Then
                If queueItem.Index1 <= queueItem.Index2 Then
                    For i As Int32 = CInt(queueItem.Index1) To CInt(queueItem.Index2)
                        msg = New Message
                        requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                        requestP.create23(_device.Nodo, queueItem.NumMeasures, i)
                        msg.RequestP = requestP
                        msg.IdDevice = _device.IdDispositivo
                        msg.MeasureId = i
                        _messages.Add(msg)
                    Next
                Else
                    ' The last slot depends on NumMeasures: with 2 measures, 8388604 / (4 + 4 * 2)
                    ' = 699050.33, which integer division truncates to 699050.
                    For i As Int32 = queueItem.Index1 To CInt(8388604 \ (4 + (4 * queueItem.NumMeasures)))
                        msg = New Message
                        requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                        requestP.create23(_device.Nodo, queueItem.NumMeasures, i)
                        msg.RequestP = requestP
                        msg.IdDevice = _device.IdDispositivo
                        msg.MeasureId = i
                        _messages.Add(msg)
                    Next
                    ' The second half of the wrap restarts at slot 0, so slot 0 is read here even
                    ' though a starting index of 0 is rejected above.
                    For i As Int32 = 0 To CInt(queueItem.Index2)
                        msg = New Message
                        requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                        requestP.create23(_device.Nodo, queueItem.NumMeasures, i)
                        msg.RequestP = requestP
                        msg.IdDevice = _device.IdDispositivo
                        msg.MeasureId = i
                        _messages.Add(msg)
                    Next
                End If
            End If
            ' These are set only after the list is built; an exception before this point leaves
            ' them unchanged.
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            ' Replaces the list reference, so messages appended earlier in this call, and any
            ' already queued, are dropped.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the PC's current local date and time to the device, then writes 1 to 0x28FA. Date.Now
    ''' is read once, so all six fields come from the same instant.
    ''' </summary>
    Private Sub loadLogOfflineSetClock()
        Dim msg As Message = Nothing
        Dim requestP As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_CLOCK
            Dim dateTime As Date = Date.Now
            Dim values(11) As Byte
            ' Year, month, day, hour, minute and second each take two bytes, the first two
            ' returned by fromUIToBytes. This gives 12 bytes, and seconds land in values(10) and
            ' values(11).
            Dim buff() As Byte = Common.Utility.fromUIToBytes(dateTime.Year)
            values(0) = buff(0)
            values(1) = buff(1)
            buff = Common.Utility.fromUIToBytes(dateTime.Month)
            values(2) = buff(0)
            values(3) = buff(1)
            buff = Common.Utility.fromUIToBytes(dateTime.Day)
            values(4) = buff(0)
            values(5) = buff(1)
            buff = Common.Utility.fromUIToBytes(dateTime.Hour)
            values(6) = buff(0)
            values(7) = buff(1)
            buff = Common.Utility.fromUIToBytes(dateTime.Minute)
            values(8) = buff(0)
            values(9) = buff(1)
            buff = Common.Utility.fromUIToBytes(dateTime.Second)
            values(10) = buff(0)
            values(11) = buff(1)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            ' The register count of 6 matches the six two-byte fields packed into values.
            requestP.create16_buffer(_device.Nodo, Convert.ToInt32("0x28f0", 16), 6, values)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x28f0", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x28FA", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x28FA", 16)
            _messages.Add(msg)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Writes queueItem.ValueInteger to 0x2206, then 1 to 0x2F03. It then queues a Pause of 1000
    ''' and finally writes 0 to 0x21F3.
    ''' </summary>
    Private Sub loadLogOfflineSetType(queueItem As QueueItem)
        Dim msg As Message = Nothing
        Dim requestP As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_TYPE

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2206", 16), queueItem.ValueInteger, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2206", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2F03", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2F03", 16)
            _messages.Add(msg)

            ' A pause-only message with no RequestP; it carries nothing but the Pause value.
            msg = New Message
            msg.Pause = 1000
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            ' Clears 0x21F3, which loadLogOfflineWriteConfiguration sets to 1 at its start; this
            ' method writes only the 0.
            requestP.create06(_device.Nodo, Convert.ToInt32("0x21F3", 16), 0, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21F3", 16)
            _messages.Add(msg)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Writes ValueInteger to 0x2200. Only for values other than 0 and 1 does it also write
    ''' ValueInteger2 to 0x2201. It then queues the same 0x2F03, pause and 0x21F3 sequence as
    ''' loadLogOfflineSetType. Example: ValueInteger = 2 queues five messages, while ValueInteger =
    ''' 1 queues four.
    ''' </summary>
    Private Sub loadLogOfflineSetStartType(queueItem As QueueItem)
        Dim msg As Message = Nothing
        Dim requestP As ProtocolModbus = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_START_TYPE

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2200", 16), queueItem.ValueInteger, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2200", 16)
            _messages.Add(msg)

            ' Both comparisons are evaluated, and the block runs for any value outside 0 and 1,
            ' including negatives.
            If queueItem.ValueInteger <> 0 And queueItem.ValueInteger <> 1 Then
                msg = New Message
                requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                requestP.create06(_device.Nodo, Convert.ToInt32("0x2201", 16), queueItem.ValueInteger2, 1)
                msg.RequestP = requestP
                msg.IdDevice = _device.IdDispositivo
                msg.MeasureId = Convert.ToInt64("0x2201", 16)
                _messages.Add(msg)
            End If

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2F03", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2F03", 16)
            _messages.Add(msg)

            msg = New Message
            msg.Pause = 1000
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x21F3", 16), 0, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21F3", 16)
            _messages.Add(msg)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Queues a full offline-log configuration. It first sets 0x21F3 and 0x21F4 to 1 and writes
    ''' DayLightSavingTime and SyncWithClock only when they are present. It then writes the sampling
    ''' interval and two 34-register measure tables, sets 0x2206 to 0 and 0x2200 to 1, and writes 1
    ''' to 0x2F03. After a Pause of 10000 it clears 0x21F3 and ends with 0x2F01 = 1. That makes 11
    ''' messages with neither optional flag and 13 with both.
    ''' </summary>
    Private Sub loadLogOfflineWriteConfiguration(queueItem As QueueItem)
        Dim msg As Message = Nothing
        Dim requestP As ProtocolModbus = Nothing
        Dim values() As Byte = Nothing
        Dim registers() As Integer = Nothing
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_WRITE_CONFIGURATION

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x21F3", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21F3", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x21F4", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21F4", 16)
            _messages.Add(msg)

            ' Both fields are nullable; Nothing skips the write entirely rather than sending a
            ' default.
            If queueItem.DayLightSavingTime IsNot Nothing Then
                msg = New Message
                requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                requestP.create06(_device.Nodo, Convert.ToInt32("0x21F0", 16), queueItem.DayLightSavingTime, 1)
                msg.RequestP = requestP
                msg.IdDevice = _device.IdDispositivo
                msg.MeasureId = Convert.ToInt64("0x21F0", 16)
                _messages.Add(msg)
            End If

            If queueItem.SyncWithClock IsNot Nothing Then
                msg = New Message
                requestP = New ProtocolModbus(_channel.ProtocolloModbus)
                requestP.create06(_device.Nodo, Convert.ToInt32("0x2205", 16), queueItem.SyncWithClock, 1)
                msg.RequestP = requestP
                msg.IdDevice = _device.IdDispositivo
                msg.MeasureId = Convert.ToInt64("0x2205", 16)
                _messages.Add(msg)
            End If

            'write sampling interval
            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            ' Hour, minute and second take one byte each and go out as a three-register block at
            ' 0x2202.
            values = New Byte(2) {}
            values(0) = queueItem.SamplingIntervalHour
            values(1) = queueItem.SamplingIntervalMinute
            values(2) = queueItem.SamplingIntervalSecond
            requestP.create16_buffer(_device.Nodo, Convert.ToInt32("0x2202", 16), 3, values)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2202", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            ' A fixed 34-slot table in which the offline measures' IndiceMisura values fill from
            ' slot 0 and the remaining slots stay 0. Example: 5 measures fill slots 0 to 4 and
            ' zero slots 5 to 33. More than 34 measures overrun the array, the exception is
            ' caught, and _messages becomes Nothing.
            registers = New Int32(33) {}
            For i As Int32 = 0 To queueItem.MeasuresOffline.Count - 1
                registers(i) = CInt(queueItem.MeasuresOffline(i).IndiceMisura)
            Next
            For i As Int32 = queueItem.MeasuresOffline.Count To 33
                registers(i) = 0
            Next
            requestP.create16_buffer_bis(_device.Nodo, Convert.ToInt32("0x2162", 16), 34, registers)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2162", 16)
            _messages.Add(msg)

            msg = New Message
            ' Uses the same 34-slot layout, holding each measure's Tipo at the slot where its
            ' IndiceMisura went above, so both tables follow the list's order. This is the only
            ' message that sets UseUsbReadingOnReportForMessage.
            msg.UseUsbReadingOnReportForMessage = True
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            registers = New Int32(33) {}
            For i As Int32 = 0 To queueItem.MeasuresOffline.Count - 1
                registers(i) = queueItem.MeasuresOffline(i).Tipo
            Next
            For i As Int32 = queueItem.MeasuresOffline.Count To 33
                registers(i) = 0
            Next
            requestP.create16_buffer_bis(_device.Nodo, Convert.ToInt32("0x21A2", 16), 34, registers)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21A2", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2206", 16), 0, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2206", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2200", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2200", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2F03", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2F03", 16)
            _messages.Add(msg)

            msg = New Message
            ' Ten times the pause queued by the set-type and set-start-type methods.
            msg.Pause = 10000
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x21F3", 16), 0, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x21F3", 16)
            _messages.Add(msg)

            msg = New Message
            requestP = New ProtocolModbus(_channel.ProtocolloModbus)
            requestP.create06(_device.Nodo, Convert.ToInt32("0x2F01", 16), 1, 1)
            msg.RequestP = requestP
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = Convert.ToInt64("0x2F01", 16)
            ' The final write is the only message in this list queued with WaitAnswer set to
            ' False.
            msg.WaitAnswer = False
            _messages.Add(msg)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Replaces _messages, rather than appending to it, with the list returned by loadReadEeprom.
    ''' The start address is _device.LogoModbusAddressCfg parsed as hexadecimal and the length is
    ''' LogoLenCfg.
    ''' </summary>
    Private Sub loadLogoRead()
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.LOGO_READ
            ' Sets _lastTxDate one day (86400000 ms) before the current time in ms since 1970;
            ' loadLogoWrite does the same.
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000

            _messages = loadReadEeprom(Convert.ToInt32(_device.LogoModbusAddressCfg, 16), _device.LogoLenCfg, 0, 1)
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Converts a 128x80 image file into the 2560-byte buffer that loadWriteEeprom writes at the
    ''' hex logo address. _messages is replaced with the resulting list.
    ''' </summary>
    Private Sub loadLogoWrite(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.LOGO_WRITE
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000

            Dim width As Int32 = 128
            Dim height As Int32 = 80
            ' Allows two bytes per 8-pixel column strip: 128 * 80 / 8 * 2 = 2560, giving indices 0
            ' to 2559. Only odd indices receive pixel data, and even ones stay 0.
            Dim bytes((width * height / 8 * 2) - 1) As Byte
            Dim bmp As Bitmap
            Dim x As Int32 = 0
            Dim y As Int32 = 0
            Dim byteW As String
            Dim byteH As Int32 = 0
            Dim idxBytes As Int32 = 1
            bmp = New Bitmap(queueItem.FileName)
            Try
            While idxBytes < bytes.Length
                byteW = String.Empty
                ' Walks from row y+7 up to row y, so the bottom pixel of the strip becomes the
                ' most significant bit and row y the least. Example: only row y black gives
                ' "00000001" = 1, and only row y+7 black gives "10000000" = 128.
                For byteH = y + 7 To y Step -1
                    ' Only opaque black, ARGB ff000000, becomes 1; any other colour, including
                    ' near-black or transparent black, is 0. A bitmap smaller than 128x80 makes
                    ' GetPixel throw, and the list becomes Nothing.
                    byteW += IIf(bmp.GetPixel(x, byteH).Name = "ff000000", "1", "0")
                Next
                bytes(idxBytes) = Convert.ToByte(byteW, 2)
                idxBytes += 2
                ' Scans all 128 columns before moving down one 8-row band. 1280 strips cover the
                ' 10 bands, and the loop stops when idxBytes reaches 2561.
                If x = 127 Then
                    x = 0
                    y += 8
                Else
                    x += 1
                End If
            End While
            Finally
                ' Disposes the bitmap, releasing the image file, even when a pixel read fails,
                ' before the outer Catch runs.
                bmp.Dispose()
            End Try

            ' Uses the same hexadecimal address parsing as loadLogoRead, with the first data byte
            ' at buffer index 1.
            _messages = loadWriteEeprom(Convert.ToInt32(_device.LogoModbusAddressCfg, 16), bytes, 0, 1)
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    'End create message
#End Region

#End Region

End Class
