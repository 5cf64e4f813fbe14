' Turns the answers to a batch of sensor-table register reads into updated sensor calibration
' data, saves it, and then queues the next project read. Answers are routed by their Tag into one
' byte stream of curve points and one of sensor names. Both streams are then sliced into four
' fixed sensor sections (pressure, temperature, fuel, two auxiliary), each with four named curve
' rows. The slices are applied over the sensors already stored in the project folder. Only after
' that does the method chain the next queue item and clear the busy flag when the chain ends.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.IO
Imports System.Windows
Imports Common
Imports ModbusProtocol
Imports QuavaTo.BaseViewModel.OP_TYPE

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

    ''' <summary>
    ''' Runs in two stages. The first Try decodes and persists the sensor tables; its Finally always
    ''' resets the view so the charts reload. The second Try enqueues the item named by
    ''' queueItem.NextItem, so the project read carries on even if decoding failed.
    ''' </summary>
    Private Sub manageSensRead(queueItem As QueueItem)
        'Sensors
        Dim sensorBuffer As Byte() = Nothing
        Dim sensorNamesBuffer As Byte() = Nothing
        Dim sensorCurveBuffer As Integer() = Nothing
        ' Write positions into the two growing buffers. Each one equals the buffer's length after
        ' the last append, so the next answer is copied right after the previous one.
        Dim sensorBufferIdx As Integer = 0
        Dim sensorNamesBufferIdx As Integer = 0
        ' Declared outside the Try so the Catch handlers can log where curve decoding stopped.
        Dim el = 0
        Dim curve = 0
        Dim curveIdx = 0

        ' One label is built for each of the four rows of the sensor being handled. They are reset
        ' at the start of every sensor section.
        Dim sensLabel1 = ""
        Dim sensLabel2 = ""
        Dim sensLabel3 = ""
        Dim sensLabel4 = ""

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))
            ' A null item, null message list or empty list skips decoding, leaving both buffers
            ' Nothing, so the block below is skipped as well.
            If Not queueItem Is Nothing AndAlso Not queueItem.Messages Is Nothing AndAlso queueItem.Messages.Count > 0 Then

                For Each m As Message In queueItem.Messages
                    If Not m.AnswerP Is Nothing Then
                        ' Only holding-register answers are used. An answer with no Tag carries
                        ' curve data and one tagged with a String carries names; answers with any
                        ' other Tag are ignored. Data is joined in the order of
                        ' queueItem.Messages, so that order must follow the device's register
                        ' layout.
                        If (m.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTER) Then
                            If m.Tag Is Nothing Then
                                If sensorBuffer Is Nothing Then
                                    ReDim sensorBuffer(m.AnswerP.Buffer.Length - 1)
                                Else
                                    ' Grows the buffer by the size of the new answer. For example,
                                    ' a first answer of 200 bytes gives a 200-byte buffer and
                                    ' index 200; a second answer of 100 bytes grows it to 300 and
                                    ' is copied in at 200.
                                    ReDim Preserve sensorBuffer(sensorBuffer.Length + m.AnswerP.Buffer.Length - 1)
                                End If
                                Array.ConstrainedCopy(m.AnswerP.Buffer, 0, sensorBuffer, sensorBufferIdx, m.AnswerP.Buffer.Length)
                                sensorBufferIdx = sensorBuffer.Length
                            ElseIf TypeOf m.Tag Is String Then
                                If sensorNamesBuffer Is Nothing Then
                                    ReDim sensorNamesBuffer(m.AnswerP.Buffer.Length - 1)
                                Else
                                    ReDim Preserve sensorNamesBuffer(sensorNamesBuffer.Length + m.AnswerP.Buffer.Length - 1)
                                End If
                                Array.ConstrainedCopy(m.AnswerP.Buffer, 0, sensorNamesBuffer, sensorNamesBufferIdx, m.AnswerP.Buffer.Length)
                                sensorNamesBufferIdx = sensorNamesBuffer.Length
                            End If
                        End If
                    End If
                Next
                'Set teh sensor curve array
                ReDim sensorCurveBuffer(sensorBuffer.Length / 4 - 1)
                ' Each curve point takes 4 bytes, that is, two 16-bit registers sent high byte
                ' first. Only the low byte of each register is used: the first as the high byte of
                ' the value and the second as its low byte. For example, bytes 00 01 00 2C give
                ' 1*256 + 44 = 300. A 12-byte stream yields three points, read at el = 1, 5 and 9.
                ' If no untagged answer arrived, sensorBuffer is Nothing here, and the exception
                ' goes to the Catch below.
                For el = 1 To sensorBuffer.Length - 3 Step 4
                    curve = sensorBuffer(el) * 256 + sensorBuffer(el + 2) * 1
                    sensorCurveBuffer(curveIdx) = curve
                    curveIdx += 1
                Next
            End If
            ' Needs both curves and names. With either missing, the stored sensor file is left
            ' untouched.
            If Not sensorCurveBuffer Is Nothing AndAlso Not sensorNamesBuffer Is Nothing Then
                Dim pressCurveSize As Integer = Sensors.NUM_XVALUES_PER_ROW
                Dim sensorLenBytes As Integer = 128
                Dim sensorNameLen As Integer = 32
                Dim sensorNames() As Byte = Nothing

                Dim sensorFile = Path.Combine(_projectFolder, "Sensors.sns")
                Dim sens As New Sensors(_device)
                ' The saved sensors are loaded first, so any row label the device leaves blank
                ' keeps its stored text. Sensors the device has not enabled keep their stored data
                ' too.
                sens.load(sensorFile, _user.Culture)
                'Press
                If _device.PressSensorTableLenCfg > 0 Then
                    ' The pressure section sets the pattern the other four repeat. It works on the
                    ' loaded Sensor object in place, takes its own slice of the names stream, and
                    ' takes its own slice of the curve array.
                    Dim s As Sensor = sens.Press
                    sensLabel1 = ""
                    sensLabel2 = ""
                    sensLabel3 = ""
                    sensLabel4 = ""
                    ' Each sensor has four names, each NameLenCfg registers long, so two bytes per
                    ' register. For example, NameLenCfg = 8 gives names of 16 bytes and a 64-byte
                    ' block.
                    sensorLenBytes = _device.PressSensorNameLenCfg * 2 * 4
                    sensorNameLen = _device.PressSensorNameLenCfg * 2
                    'LoadSensorNames
                    ReDim sensorNames(sensorLenBytes - 1)
                    ' Pressure names start at offset 0 of the names stream. ConstrainedCopy throws
                    ' if the stream is shorter than the block, which aborts the whole save.
                    Array.ConstrainedCopy(sensorNamesBuffer, 0, sensorNames, 0, sensorLenBytes)
                    ' Odd indexes pick the low byte of each register as one character. With
                    ' 16-byte names, indexes 1 to 15 build label 1, 17 to 31 label 2, 33 to 47
                    ' label 3, and 49 to 63 label 4.
                    For nameIdx As Integer = 1 To sensorLenBytes - 1 Step 2
                        If nameIdx < sensorNameLen Then
                            ' A byte of 255 adds no character, so filler bytes do not show up in
                            ' the label.
                            sensLabel1 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 2 Then
                            sensLabel2 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 3 Then
                            sensLabel3 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        Else
                            sensLabel4 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        End If
                    Next
                    ' Zero bytes are removed before the blank test, so a name made only of zero
                    ' bytes keeps the loaded label.
                    If Not String.IsNullOrWhiteSpace(sensLabel1.Replace(Chr(0), "")) Then
                        s.RowLabel1 = sensLabel1.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel2.Replace(Chr(0), "")) Then
                        s.RowLabel2 = sensLabel2.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel3.Replace(Chr(0), "")) Then
                        s.RowLabel3 = sensLabel3.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel4.Replace(Chr(0), "")) Then
                        s.RowLabel4 = sensLabel4.Replace(Chr(0), "").Trim
                    End If
                    pressCurveSize = _device.PressSensorTableLenCfg
                    ' Within a sensor, row n starts NUM_XVALUES_PER_ROW points after row n-1 in
                    ' the curve array. The row stride is therefore fixed, whatever the device's
                    ' table length.
                    pressCurveSize = Sensors.NUM_XVALUES_PER_ROW
                    ' ReDim to NumSamples gives NumSamples + 1 elements, which matches the number
                    ' of points copied into each row below.
                    ReDim s.Row1(s.NumSamples)
                    ReDim s.Row2(s.NumSamples)
                    ReDim s.Row3(s.NumSamples)
                    ReDim s.Row4(s.NumSamples)
                    ' Pressure rows start at curve point 0. Any row whose range runs past the
                    ' decoded points makes ConstrainedCopy throw, and then nothing is saved.
                    Array.ConstrainedCopy(sensorCurveBuffer, 0, s.Row1, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, pressCurveSize, s.Row2, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, pressCurveSize * 2, s.Row3, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, pressCurveSize * 3, s.Row4, 0, s.NumSamples + 1)
                    s = Nothing
                End If
                'Temp
                If _device.TempSensorTableLenCfg > 0 Then
                    ' Temperature is handled like pressure, with its own name length. Its names
                    ' and curve points come from later positions in the two streams.
                    Dim s As Sensor = sens.Temp
                    sensLabel1 = ""
                    sensLabel2 = ""
                    sensLabel3 = ""
                    sensLabel4 = ""
                    sensorLenBytes = _device.TempSensorNameLenCfg * 2 * 4
                    sensorNameLen = _device.TempSensorNameLenCfg * 2
                    'LoadSensorNames
                    ReDim sensorNames(sensorLenBytes - 1)
                    ' Temperature names follow the pressure name block, whose size is
                    ' PressSensorNameLenCfg * 8 bytes. The offset is applied even when pressure is
                    ' not enabled.
                    Array.ConstrainedCopy(sensorNamesBuffer, _device.PressSensorNameLenCfg * 2 * 4, sensorNames, 0, sensorLenBytes)
                    For nameIdx As Integer = 1 To sensorLenBytes - 1 Step 2
                        If nameIdx < sensorNameLen Then
                            sensLabel1 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 2 Then
                            sensLabel2 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 3 Then
                            sensLabel3 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        Else
                            sensLabel4 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        End If
                    Next
                    If Not String.IsNullOrWhiteSpace(sensLabel1.Replace(Chr(0), "")) Then
                        s.RowLabel1 = sensLabel1.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel2.Replace(Chr(0), "")) Then
                        s.RowLabel2 = sensLabel2.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel3.Replace(Chr(0), "")) Then
                        s.RowLabel3 = sensLabel3.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel4.Replace(Chr(0), "")) Then
                        s.RowLabel4 = sensLabel4.Replace(Chr(0), "").Trim
                    End If
                    ' Each sensor's curve section starts at a fixed point index: 0, 128, 256, 384
                    ' and 512 for the five sensors in order. Sections do not depend on the
                    ' configured table lengths.
                    Dim sensorStartRow1 As Integer = 128
                    pressCurveSize = _device.TempSensorTableLenCfg
                    pressCurveSize = Sensors.NUM_XVALUES_PER_ROW
                    ReDim s.Row1(s.NumSamples)
                    ReDim s.Row2(s.NumSamples)
                    ReDim s.Row3(s.NumSamples)
                    ReDim s.Row4(s.NumSamples)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1, s.Row1, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize, s.Row2, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 2, s.Row3, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 3, s.Row4, 0, s.NumSamples + 1)
                    s = Nothing
                End If
                'Fuel
                If _device.FuelSensorTableLenCfg > 0 Then
                    Dim s As Sensor = sens.Fuel
                    sensLabel1 = ""
                    sensLabel2 = ""
                    sensLabel3 = ""
                    sensLabel4 = ""
                    sensorLenBytes = _device.FuelSensorNameLenCfg * 2 * 4
                    sensorNameLen = _device.FuelSensorNameLenCfg * 2
                    'LoadSensorNames
                    ReDim sensorNames(sensorLenBytes - 1)
                    ' Fuel names start after the pressure and temperature name blocks. The offset
                    ' adds up those two name lengths, each times 8 bytes.
                    Array.ConstrainedCopy(sensorNamesBuffer, _device.PressSensorNameLenCfg * 2 * 4 + _device.TempSensorNameLenCfg * 2 * 4, sensorNames, 0, sensorLenBytes)
                    For nameIdx As Integer = 1 To sensorLenBytes - 1 Step 2
                        If nameIdx < sensorNameLen Then
                            sensLabel1 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 2 Then
                            sensLabel2 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 3 Then
                            sensLabel3 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        Else
                            sensLabel4 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        End If
                    Next
                    If Not String.IsNullOrWhiteSpace(sensLabel1.Replace(Chr(0), "")) Then
                        s.RowLabel1 = sensLabel1.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel2.Replace(Chr(0), "")) Then
                        s.RowLabel2 = sensLabel2.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel3.Replace(Chr(0), "")) Then
                        s.RowLabel3 = sensLabel3.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel4.Replace(Chr(0), "")) Then
                        s.RowLabel4 = sensLabel4.Replace(Chr(0), "").Trim
                    End If
                    ' Fuel curve points start at index 256. Rows follow at the fixed
                    ' NUM_XVALUES_PER_ROW stride.
                    Dim sensorStartRow1 As Integer = 256
                    pressCurveSize = _device.FuelSensorTableLenCfg
                    pressCurveSize = Sensors.NUM_XVALUES_PER_ROW
                    ReDim s.Row1(s.NumSamples)
                    ReDim s.Row2(s.NumSamples)
                    ReDim s.Row3(s.NumSamples)
                    ReDim s.Row4(s.NumSamples)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1, s.Row1, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize, s.Row2, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 2, s.Row3, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 3, s.Row4, 0, s.NumSamples + 1)
                    s = Nothing
                End If
                'AUX
                If _device.AuxSensorTableLenCfg > 0 Then
                    Dim s As Sensor = sens.AUX
                    sensLabel1 = ""
                    sensLabel2 = ""
                    sensLabel3 = ""
                    sensLabel4 = ""
                    sensorLenBytes = _device.AuxSensorNameLenCfg * 2 * 4
                    sensorNameLen = _device.AuxSensorNameLenCfg * 2
                    'LoadSensorNames
                    ReDim sensorNames(sensorLenBytes - 1)
                    ' The first auxiliary sensor's names start after the first three name blocks.
                    Array.ConstrainedCopy(sensorNamesBuffer, _device.PressSensorNameLenCfg * 2 * 4 + _device.TempSensorNameLenCfg * 2 * 4 + _device.FuelSensorNameLenCfg * 2 * 4, sensorNames, 0, sensorLenBytes)
                    For nameIdx As Integer = 1 To sensorLenBytes - 1 Step 2
                        If nameIdx < sensorNameLen Then
                            sensLabel1 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 2 Then
                            sensLabel2 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 3 Then
                            sensLabel3 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        Else
                            sensLabel4 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        End If
                    Next
                    If Not String.IsNullOrWhiteSpace(sensLabel1.Replace(Chr(0), "")) Then
                        s.RowLabel1 = sensLabel1.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel2.Replace(Chr(0), "")) Then
                        s.RowLabel2 = sensLabel2.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel3.Replace(Chr(0), "")) Then
                        s.RowLabel3 = sensLabel3.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel4.Replace(Chr(0), "")) Then
                        s.RowLabel4 = sensLabel4.Replace(Chr(0), "").Trim
                    End If
                    ' The first auxiliary sensor's curve points start at index 384.
                    Dim sensorStartRow1 As Integer = 384
                    pressCurveSize = _device.AuxSensorTableLenCfg
                    pressCurveSize = Sensors.NUM_XVALUES_PER_ROW
                    ReDim s.Row1(s.NumSamples)
                    ReDim s.Row2(s.NumSamples)
                    ReDim s.Row3(s.NumSamples)
                    ReDim s.Row4(s.NumSamples)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1, s.Row1, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize, s.Row2, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 2, s.Row3, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 3, s.Row4, 0, s.NumSamples + 1)
                    s = Nothing
                End If
                'AUX2
                If _device.Aux2SensorTableLenCfg > 0 Then
                    Dim s As Sensor = sens.AUX2
                    sensLabel1 = ""
                    sensLabel2 = ""
                    sensLabel3 = ""
                    sensLabel4 = ""
                    sensorLenBytes = _device.Aux2SensorNameLenCfg * 2 * 4
                    sensorNameLen = _device.Aux2SensorNameLenCfg * 2
                    'LoadSensorNames
                    ReDim sensorNames(sensorLenBytes - 1)
                    ' The second auxiliary sensor's names start after all four earlier name
                    ' blocks. The stream must therefore hold at least the sum of all five blocks.
                    Array.ConstrainedCopy(sensorNamesBuffer, _device.PressSensorNameLenCfg * 2 * 4 + _device.TempSensorNameLenCfg * 2 * 4 + _device.FuelSensorNameLenCfg * 2 * 4 + _device.AuxSensorNameLenCfg * 2 * 4, sensorNames, 0, sensorLenBytes)
                    For nameIdx As Integer = 1 To sensorLenBytes - 1 Step 2
                        If nameIdx < sensorNameLen Then
                            sensLabel1 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 2 Then
                            sensLabel2 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        ElseIf nameIdx < sensorNameLen * 3 Then
                            sensLabel3 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        Else
                            sensLabel4 &= If(sensorNames(nameIdx) = 255, "", Chr(sensorNames(nameIdx)))
                        End If
                    Next
                    If Not String.IsNullOrWhiteSpace(sensLabel1.Replace(Chr(0), "")) Then
                        s.RowLabel1 = sensLabel1.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel2.Replace(Chr(0), "")) Then
                        s.RowLabel2 = sensLabel2.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel3.Replace(Chr(0), "")) Then
                        s.RowLabel3 = sensLabel3.Replace(Chr(0), "").Trim
                    End If
                    If Not String.IsNullOrWhiteSpace(sensLabel4.Replace(Chr(0), "")) Then
                        s.RowLabel4 = sensLabel4.Replace(Chr(0), "").Trim
                    End If
                    ' The second auxiliary sensor's curve points start at index 512. With its four
                    ' rows at NUM_XVALUES_PER_ROW stride, this sets how many points the device
                    ' must send.
                    Dim sensorStartRow1 As Integer = 512
                    pressCurveSize = _device.Aux2SensorTableLenCfg
                    pressCurveSize = Sensors.NUM_XVALUES_PER_ROW
                    ReDim s.Row1(s.NumSamples)
                    ReDim s.Row2(s.NumSamples)
                    ReDim s.Row3(s.NumSamples)
                    ReDim s.Row4(s.NumSamples)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1, s.Row1, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize, s.Row2, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 2, s.Row3, 0, s.NumSamples + 1)
                    Array.ConstrainedCopy(sensorCurveBuffer, sensorStartRow1 + pressCurveSize * 3, s.Row4, 0, s.NumSamples + 1)
                    s = Nothing
                End If

                ' Reached only when every enabled section decoded without an exception. A failure
                ' in any section leaves both the file and the Sensors property unchanged.
                sens.save(sensorFile)
                ' Publishes the updated set only after it has been written to the project folder.
                Sensors = sens
            End If

        Catch ex As Exception
            ' Logs the failure with the last el and curveIdx values. Decoding stops, but execution
            ' continues to the Finally and then to the queue chaining below.
            _log.Error(String.Format("{0} {1}{2}{3} {4} {5}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace, el.ToString, curveIdx.ToString))
        Finally
            ' Runs whether decoding succeeded or not. It clears the cached HTML of every sensor
            ' view and the thermal protection view, shows the browser, and asks for the charts to
            ' be rebuilt from Sensors.
            SensorPressHtmlString = String.Empty
            SensorTempHtmlString = String.Empty
            SensorFuelHtmlString = String.Empty
            SensorAuxsHtmlString = String.Empty
            SensorAux2HtmlString = String.Empty
            ThermProtectionHtmlString = String.Empty
            BrowserVisibility = Visibility.Visible
            _reloadChartRequested = True
        End Try

        'END Sensors
        Try
            ' Chains the project read: the next item type is created, given the type that follows
            ' it from the same ProjectItems list, and queued. When queueItem is Nothing, this line
            ' throws, and the Catch below logs it.
            If queueItem.NextItem <> QueueItem.ITEM_TYPE.UNKNOWN Then
                Dim qi As New QueueItem(queueItem.NextItem)
                ' ProjectItems decides the order of reads. The new item shares the same list, so
                ' each queued item can work out its own successor.
                qi.NextItem = queueItem.ProjectItems.getNextItem(qi.Type)
                qi.ProjectItems = queueItem.ProjectItems
                _requestQueue.enqueue(qi)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3} {4} {5}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace, el.ToString, curveIdx.ToString))
        Finally
            ' Busy is cleared only when no further item was queued, either because the chain ended
            ' or because there was no item. This keeps the flag set across the whole chain of
            ' reads.
            If queueItem Is Nothing OrElse queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                IsBusy = False
            End If
        End Try

    End Sub

End Class
