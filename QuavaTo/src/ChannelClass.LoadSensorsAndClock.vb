' Builds the Modbus message queue for four kinds of queued job: reading and writing the sensor
' tables held in device EEPROM, reading one authorised parameter, and setting the device clock.
' Each loader reads the configured addresses and lengths from _device and appends request messages
' to the shared _messages list. It then sets _interval to 0 and _numAttempts to 3. Hex address
' text is converted with Convert.ToInt32 in base 16, which accepts an optional 0x prefix. Any
' exception sets _messages to Nothing, which discards everything already appended for that job,
' and is logged with the method name and stack trace.
Imports System
Imports ModbusProtocol
Imports ModbusProtocol.Message
Imports System.Windows
Imports System.Globalization
Imports OxyPlot
Imports QuavaTo.TaskClass
Imports QuavaTo.QueueItem
Imports Common
Imports OxyPlot.Axes
Imports System.Numerics

Partial Public Class ChannelClass

#Region "Fields"

#End Region

#Region "Load messages"
#Region "sensor readings"

    ''' <summary>
    ''' Queues EEPROM reads for each of the five sensor groups (pressure, temperature, fuel, aux,
    ''' aux2) whose table length is above zero. A group whose table length is 0 gets neither its
    ''' name nor its table read. Within each group the name messages are queued before the table
    ''' messages.
    ''' </summary>
    Private Sub loadSensRead(queueEntry As QueueItem)

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
            _lastMessageType = ITEM_TYPE.SENS_READ
            ' Sets the last transmission time to one day (86,400,000 ms) before now, counted in
            ' milliseconds since 1970.
            _lastTxDate = Common.Utility.getMsFrom1970 - 86400000

            If _device.PressSensorTableLenCfg > 0 Then
                'Nome sensore pressione
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.PressSensorNameModbusAddressCfg, 16), _device.PressSensorNameLenCfg * 4, 16, 4))
                    ' Only the name reads get a Tag, N_PRESS here; the table messages below keep
                    ' their default Tag. Configured lengths are multiplied by 4 before reaching
                    ' loadReadEeprom, so a name length of 4 requests 16. The third argument is 16
                    ' for names and 64 for tables.
                    item.Tag = "N_PRESS"
                    _messages.Add(item)
                Next
                'Tabella sensore pressione
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.PressSensorTableModbusAddressCfg, 16), _device.PressSensorTableLenCfg * 4, 64, 4))
                    _messages.Add(item)
                Next
            End If

            If _device.TempSensorTableLenCfg > 0 Then
                'Nome sensore temperatura
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.TempSensorNameModbusAddressCfg, 16), _device.TempSensorNameLenCfg * 4, 16, 4))
                    item.Tag = "N_TEMP"
                    _messages.Add(item)
                Next
                'Tabella sensore temperatura
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.TempSensorTableModbusAddressCfg, 16), _device.TempSensorTableLenCfg * 4, 64, 4))
                    _messages.Add(item)
                Next
            End If

            If _device.FuelSensorTableLenCfg > 0 Then
                'Nome carburante
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.FuelSensorNameModbusAddressCfg, 16), _device.FuelSensorNameLenCfg * 4, 16, 4))
                    item.Tag = "N_CARB"
                    _messages.Add(item)
                Next
                'Tabella carburante
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.FuelSensorTableModbusAddressCfg, 16), _device.FuelSensorTableLenCfg * 4, 64, 4))
                    _messages.Add(item)
                Next
            End If
            If _device.AuxSensorTableLenCfg > 0 Then
                'Nome sensore aux
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.AuxSensorNameModbusAddressCfg, 16), _device.AuxSensorNameLenCfg * 4, 16, 4))
                    item.Tag = "N_AUX"
                    _messages.Add(item)
                Next
                'Tabella sensore aux
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.AuxSensorTableModbusAddressCfg, 16), _device.AuxSensorTableLenCfg * 4, 64, 4))
                    _messages.Add(item)
                Next
            End If
            ' Aux2 is the last group. If all five table lengths are 0, nothing new is added to
            ' _messages, but _interval and _numAttempts are still set below.
            If _device.Aux2SensorTableLenCfg > 0 Then
                'Nome sensore aux2
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.Aux2SensorNameModbusAddressCfg, 16), _device.Aux2SensorNameLenCfg * 4, 16, 4))
                    item.Tag = "N_AUX2"
                    _messages.Add(item)
                Next
                'Tabella sensore aux2
                For Each item As ModbusProtocol.Message In (loadReadEeprom(Convert.ToInt32(_device.Aux2SensorTableModbusAddressCfg, 16), _device.Aux2SensorTableLenCfg * 4, 64, 4))
                    _messages.Add(item)
                Next
            End If

            _interval = 0 'In questo modo, se non è ancora trascorso Interval secondi dall'ultima lettura dei dati (es. lettura manuale), comunica subito
            _numAttempts = 3

        Catch ex As Exception
            ' The whole list is dropped, not just the failing item. A bad hex address in a later
            ' group therefore also cancels the reads already queued for earlier groups.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region "sensor scritture"

    ''' <summary>
    ''' Writes sensor names and tables from the file named by the queue entry into EEPROM, then
    ''' reboots the device and closes the connection. Unlike the read path, the configured lengths
    ''' are passed to loadWriteEeprom without the ×4 factor.
    ''' </summary>
    Private Sub loadSensWrite(queueEntry As QueueItem)

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))

            _lastMessageType = ITEM_TYPE.SENS_WRITE
            _lastTxDate = Common.Utility.getMsFrom1970 - 86400000
            Dim sensorSet As New Sensors(_device)
            ' The file is loaded before any group is checked. An unreadable file therefore drops
            ' the queue even when every table length is 0.
            sensorSet.load(queueEntry.FileName, _user.Culture)

            If _device.PressSensorTableLenCfg > 0 Then
                'Nome sensore pressione
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.PressSensorNameModbusAddressCfg, 16), sensorSet.Press.LabelsBuffer, _device.PressSensorNameLenCfg, 4)
                    ' Each group writes its LabelsBuffer to the name address and its Buffer to the
                    ' table address, both taken from the same Sensors object.
                    _messages.Add(item)
                Next
                'Tabella sensore pressione
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.PressSensorTableModbusAddressCfg, 16), sensorSet.Press.Buffer, _device.PressSensorTableLenCfg, 4)
                    _messages.Add(item)
                Next
            End If

            If _device.TempSensorTableLenCfg > 0 Then
                'Nome sensore temperatura
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.TempSensorNameModbusAddressCfg, 16), sensorSet.Temp.LabelsBuffer, _device.TempSensorNameLenCfg, 4)
                    _messages.Add(item)
                Next
                'Tabella sensore temperatura
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.TempSensorTableModbusAddressCfg, 16), sensorSet.Temp.Buffer, _device.TempSensorTableLenCfg, 4)
                    _messages.Add(item)
                Next
            End If

            If _device.FuelSensorTableLenCfg > 0 Then
                'Nome carburante
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.FuelSensorNameModbusAddressCfg, 16), sensorSet.Fuel.LabelsBuffer, _device.FuelSensorNameLenCfg, 4)
                    _messages.Add(item)
                Next
                'Tabella carburante
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.FuelSensorTableModbusAddressCfg, 16), sensorSet.Fuel.Buffer, _device.FuelSensorTableLenCfg, 4)
                    _messages.Add(item)
                Next
            End If

            If _device.AuxSensorTableLenCfg > 0 Then
                'Nome sensore aux
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.AuxSensorNameModbusAddressCfg, 16), sensorSet.AUX.LabelsBuffer, _device.AuxSensorNameLenCfg, 4)
                    _messages.Add(item)
                Next
                'Tabella sensore aux
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.AuxSensorTableModbusAddressCfg, 16), sensorSet.AUX.Buffer, _device.AuxSensorTableLenCfg, 4)
                    _messages.Add(item)
                Next
            End If

            If _device.Aux2SensorTableLenCfg > 0 Then
                'Nome sensore aux2
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.Aux2SensorNameModbusAddressCfg, 16), sensorSet.AUX2.LabelsBuffer, _device.Aux2SensorNameLenCfg, 4)
                    _messages.Add(item)
                Next
                'Tabella sensore aux2
                For Each item As ModbusProtocol.Message In loadWriteEeprom(Convert.ToInt32(_device.Aux2SensorTableModbusAddressCfg, 16), sensorSet.AUX2.Buffer, _device.Aux2SensorTableLenCfg, 4)
                    _messages.Add(item)
                Next
            End If

            Dim msg As New ModbusProtocol.Message
            ' A message that carries only a Pause of 5000 separates the last EEPROM write from the
            ' reboot command.
            msg.Pause = 5000
            _messages.Add(msg)
            msg = New ModbusProtocol.Message
            ' The reboot request uses the channel's Modbus protocol setting, like every request
            ' built in this file.
            Dim prot As New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
            ' The reboot address is hex text. If it fails to parse, or ValoreReboot is missing, the
            ' whole queue is dropped.
            prot.create16_long(_device.Nodo, Convert.ToInt32(_device.ComandoReboot, 16), 1, _device.ValoreReboot.Value)
            msg.RequestP = prot
            msg.IdDevice = _device.IdDispositivo
            ' The request is sent without waiting for an answer, so the sequence moves on to the
            ' next pause even if the rebooting device never replies.
            msg.WaitAnswer = False
            _messages.Add(msg)

            msg = New ModbusProtocol.Message
            msg.Pause = 6000
            _messages.Add(msg)

            ''  Termine lungo per attendere la scomparsa del gateway dalla rete GSM
            msg = New ModbusProtocol.Message
            ' A special message with no request closes the slave-side connection and is the last
            ' item queued for this job.
            msg.SpecialType = ModbusProtocol.Message.SPECIAL_TYPE.CLOSE_CONNECTION_SLAVE
            _messages.Add(msg)

            ' The close reason is set while the queue is loaded, before any message is sent, so it
            ' is already in place when the closing message runs.
            _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_REBOOT

            _interval = 0 'In questo modo, se non è ancora trascorso Interval secondi dall'ultima lettura dei dati (es. lettura manuale), comunica subito
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region "load param auth read"

    ''' <summary>
    ''' Queues a single register read for one measure. It copies the measure's scaling, format, mask
    ''' and precision settings onto the message.
    ''' </summary>
    Private Sub loadParAuthRead(queueEntry As QueueItem)

        Dim msg As ModbusProtocol.Message = Nothing, currentMeasure As Measure = Nothing, protocol As ModbusProtocol.ProtocolModbus = Nothing

        Try
            _lastMessageType = ITEM_TYPE.READ_PAR_AUTH
            currentMeasure = queueEntry.Measure
            msg = New ModbusProtocol.Message
            protocol = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
            ' A FunzioneLettura of 3 uses Modbus function 03 (read holding registers). Any other
            ' value, not only 4, uses function 04 (read input registers).
            If _device.FunzioneLettura = 3 Then
                protocol.create03(_device.Nodo, Convert.ToInt32(currentMeasure.IndirizzoModbus, 16), currentMeasure.Lunghezza)
            Else
                protocol.create04(_device.Nodo, Convert.ToInt32(currentMeasure.IndirizzoModbus, 16), currentMeasure.Lunghezza)
            End If
            msg.RequestP = protocol
            msg.IdDevice = _device.IdDispositivo
            msg.MeasureId = currentMeasure.IdMisura
            ' Scalabile 0 means not scalable; every other value counts as scalable.
            msg.Scalable = If(currentMeasure.Scalabile = 0, False, True)

            ' Scala and Precisione are copied only when set; otherwise the message keeps its own
            ' values for those fields.
            If currentMeasure.Scala IsNot Nothing Then
                msg.ScaleFactor = currentMeasure.Scala
            End If
            msg.Format = currentMeasure.Formato

            ' Mask is text in the form "begin,end", so "4,7" gives MaskBegin 4 and MaskEnd 7. Text
            ' without a comma, or with non-numeric parts, throws and drops the queue.
            If (currentMeasure.Mask IsNot Nothing AndAlso currentMeasure.Mask <> String.Empty) Then
                msg.MaskBegin = Short.Parse(currentMeasure.Mask.Split(","c)(0))
                msg.MaskEnd = Short.Parse(currentMeasure.Mask.Split(","c)(1))
            End If

            If (currentMeasure.Precisione IsNot Nothing) Then
                msg.Precision = currentMeasure.Precisione
            End If

            _messages.Add(msg)

            _interval = 0 'In questo modo, se non è ancora trascorso Interval secondi dall'ultima lettura dei dati (es. lettura manuale), comunica subito
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

#End Region

#Region "set clock Device"

    ''' <summary>
    ''' Writes the current local date and time to the device clock at the measure's address. The
    ''' first attempt writes six registers, writes 1 to a second register, then reads the six back.
    ''' A retry writes all eleven registers in one request, with a flag set in the last byte.
    ''' </summary>
    Private Sub loadSetClockDevice(queueEntry As QueueItem)
        Dim msg As ModbusProtocol.Message = Nothing, protocol As ModbusProtocol.ProtocolModbus = Nothing
        Dim requestBuffer As Byte(), bufferNoSec As Byte()
        Dim currentDate As DateTime, byteVal As Byte()
        Dim bigValHex As BigInteger = New BigInteger
        Dim bigVal1 As BigInteger = New BigInteger
        Dim startAddressString As String = String.Empty

        Try
            ''modbus usa protocollo modbus

            _lastMessageType = ITEM_TYPE.SET_CLOCK_DEVICE
            currentDate = DateTime.Now()
            ' The exact time encoded below is kept on the queue entry in DateFrom.
            queueEntry.DateFrom = currentDate

            ' The 22 bytes make 11 sixteen-bit registers. Bytes 0 to 11 hold year, month, day,
            ' hour, minute and second, two bytes each. Bytes 12 to 20 stay zero, and byte 21 is
            ' set only on a retry.
            requestBuffer = New Byte(21) {}
            For i As Integer = 0 To requestBuffer.Length - 1
                requestBuffer(i) = 0
            Next
            ' For each field only the first two bytes returned by fromUIToBytes are copied, in the
            ' order that function returns them.
            byteVal = Common.Utility.fromUIToBytes(currentDate.Year)
            requestBuffer(0) = byteVal(0)
            requestBuffer(1) = byteVal(1)
            byteVal = Common.Utility.fromUIToBytes(currentDate.Month)
            requestBuffer(2) = byteVal(0)
            requestBuffer(3) = byteVal(1)
            byteVal = Common.Utility.fromUIToBytes(currentDate.Day)
            requestBuffer(4) = byteVal(0)
            requestBuffer(5) = byteVal(1)
            byteVal = Common.Utility.fromUIToBytes(currentDate.Hour)
            requestBuffer(6) = byteVal(0)
            requestBuffer(7) = byteVal(1)
            byteVal = Common.Utility.fromUIToBytes(currentDate.Minute)
            requestBuffer(8) = byteVal(0)
            requestBuffer(9) = byteVal(1)
            byteVal = Common.Utility.fromUIToBytes(currentDate.Second)
            requestBuffer(10) = byteVal(0)
            requestBuffer(11) = byteVal(1)

            ' A NumAttemptsRetry of Nothing marks the first attempt. Any value, even 0, takes the
            ' retry branch.
            If queueEntry.NumAttemptsRetry Is Nothing Then
                _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
                ' First attempt
                ReDim bufferNoSec(11)
                ' Only the first 12 bytes, the six date-time registers, are copied, so the first
                ' write sends 6 registers instead of the whole 11-register block.
                Array.ConstrainedCopy(requestBuffer, 0, bufferNoSec, 0, 12)
                msg = New ModbusProtocol.Message
                protocol = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                protocol.create16_buffer(_device.Nodo, Convert.ToInt32(queueEntry.Measure.IndirizzoModbus, 16), 6, bufferNoSec)
                msg.RequestP = protocol
                msg.IdDevice = _device.IdDispositivo
                msg.MeasureId = queueEntry.Measure.IdMisura
                _messages.Add(msg)

                ' BigInteger cannot parse the 0x prefix, so it is stripped first. The text "10" is
                ' parsed as a decimal integer, so 10 is added. For example, "0x100" becomes 256 +
                ' 10 = 266 and is formatted back as "0x10A".
                bigValHex = System.Numerics.BigInteger.Parse(queueEntry.Measure.IndirizzoModbus.ToUpper().Replace("0X", ""), System.Globalization.NumberStyles.HexNumber)
                bigVal1 = BigInteger.Parse("10", System.Globalization.NumberStyles.Integer)
                startAddressString = String.Format("0x{0:X}", BigInteger.Add(bigValHex, bigVal1))
                'Scrittura F10
                msg = New ModbusProtocol.Message
                protocol = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                protocol.create06(_device.Nodo, Convert.ToInt32(startAddressString, 16), 1, 1)
                msg.RequestP = protocol
                msg.IdDevice = _device.IdDispositivo
                ' The derived address also serves as this message's MeasureId, 266 in the example
                ' above.
                msg.MeasureId = Convert.ToInt64(startAddressString, 16)
                _messages.Add(msg)


                'Lettura
                msg = New ModbusProtocol.Message
                protocol = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                ' The read-back of the same six registers follows the same 03/04 choice as
                ' loadParAuthRead and is marked BUFFER. It sets no IdDevice or MeasureId.
                If (_device.FunzioneLettura = 3) Then
                    protocol.create03(_device.Nodo, Convert.ToInt32(queueEntry.Measure.IndirizzoModbus, 16), 6)
                Else
                    protocol.create04(_device.Nodo, Convert.ToInt32(queueEntry.Measure.IndirizzoModbus, 16), 6)
                End If
                msg.RequestP = protocol
                msg.Format = "BUFFER"
                _messages.Add(msg)
            Else
                ' second attempt
                _log.Info(String.Format("{0} Second attempt", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)))
                ' On a retry, byte 21 (the last byte of the eleventh register) is set to 1. All 22
                ' bytes then go out as 11 registers in a single write, with no separate write to
                ' the derived address and no read-back.
                requestBuffer(21) = 1
                msg = New ModbusProtocol.Message
                protocol = New ModbusProtocol.ProtocolModbus(_channel.ProtocolloModbus)
                protocol.create16_buffer(_device.Nodo, Convert.ToInt32(queueEntry.Measure.IndirizzoModbus, 16), 11, requestBuffer)
                msg.RequestP = protocol
                msg.IdDevice = _device.IdDispositivo
                msg.MeasureId = queueEntry.Measure.IdMisura
                _messages.Add(msg)
            End If

            _interval = 0 'In questo modo, se non è ancora trascorso Interval secondi dall'ultima lettura dei dati (es. lettura manuale), comunica subito
            _numAttempts = 3
        Catch ex As Exception
            ' A hex address that cannot be parsed, or a queue entry without a Measure, ends here
            ' and leaves no messages for the clock job.
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region
#End Region

#Region "Fields"

#End Region
End Class
