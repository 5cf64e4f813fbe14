' Reads and writes a device's sensor calibration tables as a plain-text file, and edits them in
' memory. load opens the file and parses one fixed block into a Sensor for each of the five tables
' the device configures with a nonzero length, in the order Press, Temp, Fuel, AUX, AUX2. save
' writes the same blocks back in the same order, so the device configuration must match between
' the two calls. Pressure and temperature tables can be switched between BAR/PSI and °C/°F in
' place, and save first returns them to BAR and °C. A row can be zeroed and then rebuilt by
' piecewise linear interpolation between its remaining nonzero points.
Imports System.IO
Imports System.Text
Imports System.Windows
Imports System.Windows.Threading
Imports Common

''' <summary>
''' Holds one Sensor per possible table; each property stays Nothing unless load or a caller assigns
''' it.
''' </summary>
Public Class Sensors

#Region "Variables and States"

#Region "Define Constant"
    ''' <summary>
    ''' Pounds per square inch in one bar; it is multiplied in for BAR to PSI and divided out for
    ''' the reverse.
    ''' </summary>
    Friend Const BAR_TO_PSI_CONVERSION_FACTOR As Double = 14.5038

    Friend Const CELS_TO_FAR_CONVERSION_FACTOR As Byte = 32

    ' nr. values of the table
    Friend Const NUM_XVALUES_PER_ROW As Integer = 32

    'sono i 16 caratteri massimi di un etichetta
    Friend Const NUM_CHAR_SINGLE_LABEL As Integer = 16

#End Region

    ''' <summary>
    ''' Supplies the per-table length settings; a value above zero means the table is present, and
    ''' load and save test the same five settings so they stay in step.
    ''' </summary>
    Private _device As Device

    Private _Press As Sensor
    Public Property Press() As Sensor
        Get
            Return _Press
        End Get
        Set(value As Sensor)
            _Press = value
        End Set
    End Property

    Private _Temp As Sensor
    Public Property Temp() As Sensor
        Get
            Return _Temp
        End Get
        Set(value As Sensor)
            _Temp = value
        End Set
    End Property

    Private _Fuel As Sensor
    Public Property Fuel() As Sensor
        Get
            Return _Fuel
        End Get
        Set(value As Sensor)
            _Fuel = value
        End Set
    End Property

    Private _AUX As Sensor
    Public Property AUX() As Sensor
        Get
            Return _AUX
        End Get
        Set(value As Sensor)
            _AUX = value
        End Set
    End Property

    Private _AUX2 As Sensor
    Public Property AUX2() As Sensor
        Get
            Return _AUX2
        End Get
        Set(value As Sensor)
            _AUX2 = value
        End Set
    End Property


#End Region

#Region "Constructor"
    Public Sub New(device As Device)
        _device = device
    End Sub
#End Region

#Region "Methods"

#Region "Methods Load Data"

    ''' <summary>
    ''' Each enabled table consumes exactly one block from the shared reader, so the blocks must
    ''' appear in this order with nothing between them. Axis labels are set after parsing, and only
    ''' pressure, temperature and fuel get a prefix word. On failure the exception propagates:
    ''' tables loaded earlier keep their new values, and the failing property is left unchanged.
    ''' </summary>
    Public Sub load(fileName As String, userCulture As String)
        Dim streamReader As StreamReader = Nothing
        Try

            ' Reads as Windows-1252 unless a byte-order mark says otherwise, so a UTF-8 file
            ' written by save, which carries a mark, reads back as UTF-8.
            streamReader = New StreamReader(fileName, Encoding.GetEncoding(1252), True)

            ' The setting only decides whether a block is present; the block's own sample count
            ' drives the parsing.
            If _device.PressSensorTableLenCfg > 0 Then
                Press = load(streamReader, userCulture)
                Press.XaxisGraphLabel = "Press " & Press.XLabel
                Press.YaxisGraphLabel = "Ohm"
            End If

            If _device.TempSensorTableLenCfg > 0 Then
                Temp = load(streamReader, userCulture)
                Temp.XaxisGraphLabel = "Temp " & Temp.XLabel
                Temp.YaxisGraphLabel = "Ohm"
            End If

            If _device.FuelSensorTableLenCfg > 0 Then
                Fuel = load(streamReader, userCulture)
                Fuel.XaxisGraphLabel = "Fuel " & Fuel.XLabel
                Fuel.YaxisGraphLabel = "Ohm"
            End If

            If _device.AuxSensorTableLenCfg > 0 Then
                AUX = load(streamReader, userCulture)
                AUX.XaxisGraphLabel = AUX.XLabel
                AUX.YaxisGraphLabel = "Ohm"
            End If

            If _device.Aux2SensorTableLenCfg > 0 Then
                AUX2 = load(streamReader, userCulture)
                AUX2.XaxisGraphLabel = AUX2.XLabel
                AUX2.YaxisGraphLabel = "Ohm"
            End If

        Catch ex As Exception
            Throw ex
        Finally
            ' Closes the reader whether parsing succeeded or threw.
            If streamReader IsNot Nothing Then
                streamReader.Close()
                streamReader.Dispose()
            End If
            streamReader = Nothing
        End Try
    End Sub

    'TIP PER IL CARICAMENTO
    'SE SI HANNO PIU VALORI DELLA STESSA RIGA SEPARATI DA SPAZIO
    'SE IL PRIMO PREFISSO E' VUOTO E QUESTO HA UNA LUNGHEZZA MAGGIORE DI UN SPAZIO ALLORA NON CI SI METTE UN ALTRO SPAZIO.
    Private Function load(streamReader As StreamReader, ByVal userCulture As String) As Sensor
        ' Parses one ten-line block: a header, then four pairs of a label line and a values line,
        ' then a terminator line that is read and discarded. Fields are taken by position after
        ' splitting on single spaces, so a missing field raises IndexOutOfRange and a non-numeric
        ' one raises FormatException; the half-built Sensor is dropped and the error rethrown.
        Dim sensor As Sensor = Nothing
        Dim line As String
        Dim lineParts As String()
        Try

            sensor = New Sensor

            'Estrazione delle informazioni contenute nella prima riga
            line = streamReader.ReadLine()
            ' Everything from column 49 on is kept verbatim, including the optional language
            ' labels, because write pads the eight leading fields to 14 + 7 × 5 = 49 characters
            ' and then appends this text unchanged; a header shorter than 49 characters makes
            ' Substring throw.
            sensor.XLabelExt = line.Substring(49)

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            'Ei:
            With sensor
                ' Header fields by position: id, unit label, range limits, sample count, then
                ' three fields that are only carried through to write.
                .TableId = lineParts(0)
                .XLabel = lineParts(1)
                .XMin = Int32.Parse(lineParts(2))
                .XMax = Int32.Parse(lineParts(3))
                .NumSamples = Int32.Parse(lineParts(4))
                .ToIgnore1 = lineParts(5)
                .ToIgnore2 = lineParts(6)
                .ToIgnore3 = lineParts(7)

                ' The default display name is the id with its square brackets removed, e.g. [T1]
                ' becomes T1; it is kept when the header has fewer than 13 fields.
                .TabLabel_User_Culture = .TableId.Replace("[", "").Replace("]", "")

                ' More than 12 fields means the five language labels in fields 8 to 12 are
                ' present; the culture code picks one, and any code other than the five listed
                ' falls back to English.
                If lineParts.Length > 12 Then

                    .TabLabel_EN = lineParts(8)
                    .TabLabel_IT = lineParts(9)
                    .TabLabel_FR = lineParts(10)
                    .TabLabel_PT = lineParts(11)
                    .TabLabel_ES = lineParts(12)

                    Select Case userCulture.ToLower()
                        Case "en"
                            .TabLabel_User_Culture = .TabLabel_EN
                        Case "it"
                            .TabLabel_User_Culture = .TabLabel_IT
                        Case "fr"
                            .TabLabel_User_Culture = .TabLabel_FR
                        Case "pt"
                            .TabLabel_User_Culture = .TabLabel_PT
                        Case "es"
                            .TabLabel_User_Culture = .TabLabel_ES
                        Case Else
                            .TabLabel_User_Culture = .TabLabel_EN
                    End Select

                End If

            End With

            ' The X grid always has 32 points, whatever NumSamples is, stepping by (XMax − XMin) /
            ' NumSamples with floating division; e.g. XMin 0, XMax 310, NumSamples 31 gives a step
            ' of 10, so index 31 lands exactly on 310.
            ReDim sensor.XValues(NUM_XVALUES_PER_ROW - 1)

            For index = 0 To NUM_XVALUES_PER_ROW - 1

                sensor.XValues(index) = sensor.XMin + ((sensor.XMax - sensor.XMin) / sensor.NumSamples) * index

            Next


            'EX3:

            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            With sensor

                'Popola le proprietá dell'oggetto
                .RowId1 = lineParts(0)
                ' Rejoins the remaining tokens with single spaces into the row label; no leading
                ' space is added while the label is unset or empty, since VB compares Nothing
                ' equal to String.Empty.
                For index = 1 To lineParts.Count - 1
                    With sensor
                        .RowLabel1 += IIf(.RowLabel1 <> String.Empty, Space(1), String.Empty) + lineParts(index)
                    End With
                Next

                ' ReDim with upper bound NumSamples gives NumSamples + 1 slots, indexes 0 to
                ' NumSamples, e.g. 21 values for NumSamples 20.
                ReDim .Row1(.NumSamples)

            End With


            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            With sensor

                'Popola le proprietá dell'oggetto
                For index = 0 To .NumSamples
                    ' The values line must hold at least NumSamples + 1 integers; extra tokens are
                    ' ignored.
                    .Row1(index) = Int32.Parse(lineParts(index))
                Next

            End With


            'EX4:

            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            ' Rows 2 to 4 repeat row 1's pattern of a label line followed by a values line.
            With sensor

                'Popola le proprietá dell'oggetto
                .RowId2 = lineParts(0)
                For index = 1 To lineParts.Count - 1
                    With sensor
                        .RowLabel2 += IIf(.RowLabel2 <> String.Empty, Space(1), String.Empty) + lineParts(index)
                    End With
                Next

                ReDim .Row2(.NumSamples)

            End With

            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            'Popola le proprietá dell'oggetto
            With sensor

                For index = 0 To .NumSamples
                    .Row2(index) = Int32.Parse(lineParts(index))
                Next

            End With


            'EX3:

            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            With sensor

                'Popola le proprietá dell'oggetto
                .RowId3 = lineParts(0)
                For index = 1 To lineParts.Count - 1
                    With sensor
                        .RowLabel3 += IIf(.RowLabel3 <> String.Empty, Space(1), String.Empty) + lineParts(index)
                    End With
                Next

                ReDim .Row3(.NumSamples)

            End With


            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            'Popola le proprietá dell'oggetto
            With sensor

                For index = 0 To .NumSamples
                    .Row3(index) = Int32.Parse(lineParts(index))
                Next

            End With

            'EX3:

            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            With sensor

                'Popola le proprietá dell'oggetto
                .RowId4 = lineParts(0)
                For index = 1 To lineParts.Count - 1
                    With sensor
                        .RowLabel4 += IIf(.RowLabel4 <> String.Empty, Space(1), String.Empty) + lineParts(index)
                    End With
                Next

                ReDim .Row4(.NumSamples)

            End With


            line = streamReader.ReadLine()

            'Rimuove gli spazi multipli dalla riga
            line = Utility.replaceDoubleSpaces(line)

            'Elabora il testo
            lineParts = line.Split(Space(1))

            'Popola le proprietá dell'oggetto
            With sensor

                For index = 0 To .NumSamples
                    .Row4(index) = Int32.Parse(lineParts(index))
                Next

            End With

            ' Consumes the ";" line that write puts after each block; its content is not checked,
            ' and the next table starts on the following line.
            line = streamReader.ReadLine()  ' leggere ultima riga carattere selezionato ";"

        Catch ex As Exception
            sensor = Nothing
            Throw ex
        End Try

        Return sensor
    End Function
#End Region

#Region "Methods Save Data"

    ''' <summary>
    ''' Creates or overwrites the file as UTF-8. A pressure table held in PSI and a temperature
    ''' table held in °F are converted back in place first, so the file always stores BAR and
    ''' Celsius, and the in-memory sensors stay in those units after the call.
    ''' </summary>
    Public Sub save(fileName As String)
        Dim streamWriter As StreamWriter = Nothing
        Try

            streamWriter = New StreamWriter(fileName, False, Encoding.UTF8)

            If _device.PressSensorTableLenCfg > 0 Then

                ' The unit is set first because the converter picks its direction from the current
                ' unit: with BAR set it divides by the factor, e.g. an XMax of 145 PSI becomes
                ' CInt(145 / 14.5038) = 10 BAR.
                If Not Press.IsPressureBAR Then
                    Press.PressureUm = Sensor.PRESS_UM.BAR
                    ConvertPressSensorBARtoPSI_or_PSItoBAR()
                End If

                Me.write(streamWriter, Press)

            End If

            If _device.TempSensorTableLenCfg > 0 Then

                ' Likewise, setting Celsius first makes the converter apply (F − 32) × 5 / 9, e.g.
                ' 212 °F back to 100 °C.
                If Not Temp.IsTemperatureCelsius Then
                    Temp.TemperatureUm = Sensor.TEMP_UM.CELSIUS
                    ConvertPressSensorCtoF_or_FtoC()
                End If

                Me.write(streamWriter, Temp)

            End If

            ' Fuel and auxiliary tables have no unit handling and are written as held.
            If _device.FuelSensorTableLenCfg > 0 Then
                Me.write(streamWriter, Fuel)
            End If

            If _device.AuxSensorTableLenCfg > 0 Then
                Me.write(streamWriter, AUX)
            End If

            If _device.Aux2SensorTableLenCfg > 0 Then
                Me.write(streamWriter, AUX2)
            End If

        Catch ex As Exception
            Throw ex
        Finally
            If streamWriter IsNot Nothing Then
                streamWriter.Close()
                streamWriter.Dispose()
            End If
            streamWriter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Emits one ten-line block in the exact layout the private load expects: a fixed-width header,
    ''' four label/values pairs and a ";" terminator.
    ''' </summary>
    Private Sub write(streamWriter As StreamWriter, sensor As Sensor)
        ' In the header, PadRight never truncates, so a field longer than its width shifts
        ' XLabelExt past column 49, where load cuts it. XMin and XMax use the "000" format, e.g. 5
        ' becomes 005.
        Try

            'Scrittura 1° riga
            streamWriter.WriteLine(String.Format("{0}{1}{2}{3}{4}{5}{6}{7}{8}",
                                                 sensor.TableId.PadRight(14, Space(1)),
                                                 sensor.XLabel.PadRight(5, Space(1)), sensor.XMin.ToString("000").PadRight(5, Space(1)),
                                                 sensor.XMax.ToString("000").PadRight(5, Space(1)), sensor.NumSamples.ToString.PadRight(5, Space(1)),
                                                 sensor.ToIgnore1.PadRight(5, Space(1)), sensor.ToIgnore2.PadRight(5, Space(1)),
                                                 sensor.ToIgnore3.PadRight(5, Space(1)), sensor.XLabelExt))

            'Scrittura etichetta e valori ger la 1° riga
            streamWriter.WriteLine(String.Format("{0}{1}", sensor.RowId1.PadRight(19, Space(1)), sensor.RowLabel1))
            ' Each label line pads the row id to 19 characters; the values line comes from the
            ' Sensor's own row formatting.
            streamWriter.WriteLine(sensor.Row1ToString)

            'Scrittura etichetta e valori ger la 2° riga
            streamWriter.WriteLine(String.Format("{0}{1}", sensor.RowId2.PadRight(19, Space(1)), sensor.RowLabel2))
            streamWriter.WriteLine(sensor.Row2ToString)

            'Scrittura etichetta e valori ger la 3° riga
            streamWriter.WriteLine(String.Format("{0}{1}", sensor.RowId3.PadRight(19, Space(1)), sensor.RowLabel3))
            streamWriter.WriteLine(sensor.Row3ToString)

            'Scrittura etichetta e valori ger la 4° riga
            streamWriter.WriteLine(String.Format("{0}{1}", sensor.RowId4.PadRight(19, Space(1)), sensor.RowLabel4))
            streamWriter.WriteLine(sensor.Row4ToString)

            ' Terminator that load reads and skips at the end of each block.
            streamWriter.WriteLine(";")

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Methods Convert Data"

    ''' <summary>
    ''' Converts the pressure table to the unit already stored in PressureUm, so the caller sets
    ''' PressureUm first and then calls this; a second call without a unit change applies the factor
    ''' again. XMin and XMax are rounded by CInt while the 32 XValues keep fractions, e.g. 1 BAR
    ''' gives an XMin of 15 PSI but an XValue of 14.5038. Nothing happens when Press is Nothing.
    ''' </summary>
    Public Sub ConvertPressSensorBARtoPSI_or_PSItoBAR()
        Try

            If Press IsNot Nothing Then

                If (Press.PressureUm = Sensor.PRESS_UM.PSI) Then

                    Press.XMin = CInt(Press.XMin * BAR_TO_PSI_CONVERSION_FACTOR)
                    Press.XMax = CInt(Press.XMax * BAR_TO_PSI_CONVERSION_FACTOR)
                    Press.XaxisGraphLabel = "Press PSI"

                Else

                    Press.XMin = CInt(Press.XMin * (1 / BAR_TO_PSI_CONVERSION_FACTOR))
                    Press.XMax = CInt(Press.XMax * (1 / BAR_TO_PSI_CONVERSION_FACTOR))
                    Press.XaxisGraphLabel = "Press BAR"

                End If

                For index = 0 To NUM_XVALUES_PER_ROW - 1

                    If (Press.PressureUm = Sensor.PRESS_UM.PSI) Then
                        Press.XValues(index) = Press.XValues(index) * BAR_TO_PSI_CONVERSION_FACTOR
                    Else
                        Press.XValues(index) = Press.XValues(index) * (1 / BAR_TO_PSI_CONVERSION_FACTOR)
                    End If

                Next

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the temperature table: it converts to the unit already set in
    ''' TemperatureUm, using F = C × 9 / 5 + 32 and C = (F − 32) × 5 / 9, e.g. 100 °C becomes 212
    ''' °F, with range limits rounded by CInt and grid points left fractional. Nothing happens when
    ''' Temp is Nothing.
    ''' </summary>
    Public Sub ConvertPressSensorCtoF_or_FtoC()
        Try

            If Temp IsNot Nothing Then

                If (Temp.TemperatureUm = Sensor.TEMP_UM.FAHRENHEIT) Then

                    Temp.XMin = CInt(Temp.XMin * 9 / 5 + 32)
                    Temp.XMax = CInt(Temp.XMax * 9 / 5 + 32)
                    Temp.XaxisGraphLabel = "Temp °F"

                Else

                    Temp.XMin = CInt((Temp.XMin - 32) * 5 / 9)
                    Temp.XMax = CInt((Temp.XMax - 32) * 5 / 9)
                    Temp.XaxisGraphLabel = "Temp °C"

                End If

                For index = 0 To NUM_XVALUES_PER_ROW - 1

                    If (Temp.TemperatureUm = Sensor.TEMP_UM.FAHRENHEIT) Then
                        Temp.XValues(index) = Temp.XValues(index) * 9 / 5 + 32
                    Else
                        Temp.XValues(index) = (Temp.XValues(index) - 32) * 5 / 9
                    End If

                Next

            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

#End Region

#Region "Methods Interpolate Sensor Data"

    ''' <summary>
    ''' Marks a row for rebuilding by zeroing every entry, since InterpolateRow treats zeros as the
    ''' gaps to fill. A rowNumber outside 1 to 4 does nothing, and the deleted flag is set only if
    ''' the row has at least one entry, because it is assigned inside the loop.
    ''' </summary>
    Public Sub DeleteRow(sensorToInterpolate As Sensor, rowNumber As Integer)
        Try
            Select Case rowNumber
                Case 1
                    For index = 0 To sensorToInterpolate.Row1.Length - 1
                        sensorToInterpolate.Row1(index) = 0
                        sensorToInterpolate.Row1Deleted = True
                    Next
                Case 2
                    For index = 0 To sensorToInterpolate.Row2.Length - 1
                        sensorToInterpolate.Row2(index) = 0
                        sensorToInterpolate.Row2Deleted = True
                    Next
                Case 3
                    For index = 0 To sensorToInterpolate.Row3.Length - 1
                        sensorToInterpolate.Row3(index) = 0
                        sensorToInterpolate.Row3Deleted = True
                    Next
                Case 4
                    For index = 0 To sensorToInterpolate.Row4.Length - 1
                        sensorToInterpolate.Row4(index) = 0
                        sensorToInterpolate.Row4Deleted = True
                    Next
            End Select
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Refills the zero entries of row 1 to 4 with straight lines through its nonzero entries and
    ''' returns True. With no zero entry or fewer than two nonzero ones, it leaves the row
    ''' untouched, queues an error message and returns False. Filled values are rounded by QQy and
    ''' clamped to 0..MaxSensorOhm, so a point clamped to 0 is a gap again on a later call. Example,
    ''' NumSamples 4, row 0,100,0,300,0: points (1,100) and (3,300) give slope 100 and intercept 0,
    ''' so index 0 gets 0, index 2 gets 200 and index 4 gets 400 unless MaxSensorOhm is lower.
    ''' </summary>
    Public Function InterpolateRow(sensorToInterpolate As Sensor, rowNumber As Integer) As Boolean

        Dim valori_Diversi_Da_zero As Integer
        Dim valori_Uguali_a_Zero As Integer

        'parte da 1 a 40 per simulare da 0 a 39
        Dim x(40) As Long
        ' x and y hold the known points from slot 1 upward with slot 0 unused, so up to 40 known
        ' points fit, that is rows with NumSamples up to 39.
        Dim y(40) As Long
        'imposto a Zero i valori
        Dim indici_Y_uguali_a_Zero(40) As Long

        Dim resistance_Position As Single

        Dim dato As Integer()
        Dim bDone As Boolean = False

        Dim index_iniziale As Integer
        Dim index_finale As Integer

        Try
            ' rowNumber must be 1 to 4; otherwise dato stays Nothing and the first access in the
            ' scan throws.
            Select Case rowNumber
                Case 1
                    dato = sensorToInterpolate.Row1
                Case 2
                    dato = sensorToInterpolate.Row2
                Case 3
                    dato = sensorToInterpolate.Row3
                Case 4
                    dato = sensorToInterpolate.Row4
            End Select

            ' Splits the row into gap indexes and known (index, value) pairs, both counted from 1;
            ' known x values rise strictly, so QQa never divides by zero.
            For index = 0 To sensorToInterpolate.NumSamples
                If dato(index) = 0 Then
                    valori_Uguali_a_Zero += 1
                    indici_Y_uguali_a_Zero(valori_Uguali_a_Zero) = index
                Else
                    valori_Diversi_Da_zero += 1 'lista valori maggiori di zero
                    x(valori_Diversi_Da_zero) = index
                    y(valori_Diversi_Da_zero) = dato(index)
                End If
            Next

            If valori_Uguali_a_Zero > 0 And valori_Diversi_Da_zero > 1 Then
                'da 0 a X


                For index As Integer = 0 To x(1) - 1
                    ' Indexes before the first known point are extrapolated from the line through
                    ' the first two known points.
                    resistance_Position = QQy(index, x(1), y(1), x(2), y(2), "0")

                    If (resistance_Position >= sensorToInterpolate.MaxSensorOhm) Then
                        dato(index) = sensorToInterpolate.MaxSensorOhm
                    ElseIf (resistance_Position <= 0) Then
                        dato(index) = 0
                    Else
                        dato(index) = resistance_Position
                    End If
                Next


                ' Each run of indexes strictly between two consecutive known points is filled from
                ' the line through that pair; adjacent known points give an empty run.
                For index = 1 To valori_Diversi_Da_zero - 1

                    index_iniziale = x(index) + 1
                    index_finale = x(index + 1) - 1

                    For index_dato = index_iniziale To index_finale
                        resistance_Position = QQy(index_dato, x(index), y(index), x(index + 1), y(index + 1), "0")

                        If (resistance_Position >= sensorToInterpolate.MaxSensorOhm) Then
                            dato(index_dato) = sensorToInterpolate.MaxSensorOhm
                        ElseIf (resistance_Position <= 0) Then
                            dato(index_dato) = 0
                        Else
                            dato(index_dato) = resistance_Position
                        End If
                    Next

                Next

                ' The trailing part runs from the last known point itself to NumSamples, using the
                ' line through the last two known points; that line passes through the last point,
                ' so it gets its own value back unless clamping applies.
                For index As Integer = x(valori_Diversi_Da_zero) To sensorToInterpolate.NumSamples
                    resistance_Position = QQy(index, x(valori_Diversi_Da_zero - 1), y(valori_Diversi_Da_zero - 1), x(valori_Diversi_Da_zero), y(valori_Diversi_Da_zero), "0")

                    If (resistance_Position >= sensorToInterpolate.MaxSensorOhm) Then
                        dato(index) = sensorToInterpolate.MaxSensorOhm
                    ElseIf (resistance_Position <= 0) Then
                        dato(index) = 0
                    Else
                        dato(index) = resistance_Position
                    End If
                Next

                ' Stores the rebuilt row and clears the deleted flag that DeleteRow set.
                Select Case rowNumber
                    Case 1
                        sensorToInterpolate.Row1 = dato
                        sensorToInterpolate.Row1Deleted = False
                    Case 2
                        sensorToInterpolate.Row2 = dato
                        sensorToInterpolate.Row2Deleted = False
                    Case 3
                        sensorToInterpolate.Row3 = dato
                        sensorToInterpolate.Row3Deleted = False
                    Case 4
                        sensorToInterpolate.Row4 = dato
                        sensorToInterpolate.Row4Deleted = False
                End Select

                bDone = True

            Else

                ' BeginInvoke queues a localized message on the current thread's dispatcher and
                ' returns at once, so the method returns False before the box appears.
                Dispatcher.CurrentDispatcher.BeginInvoke(New Action(Sub()
                                                                        MessageBox.Show(Application.InteractionLayer.getResource("20073"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK,
                                                        MessageBoxImage.Hand)
                                                                    End Sub))

            End If

            Return bDone

        Catch ex As Exception
            bDone = False
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Slope of the line through (x1, y1) and (x2, y2), computed as Double by / and narrowed to
    ''' Single, e.g. (1,100) and (3,300) give 200 / 2 = 100.
    ''' </summary>
    Public Function QQa(ByVal x1 As Long, ByVal y1 As Long, ByVal x2 As Long, ByVal y2 As Long) As Single
        QQa = ((y2 - y1) / (x2 - x1))
    End Function

    ''' <summary>
    ''' Intercept y1 − slope × x1, e.g. 100 − 100 × 1 = 0 for the same points.
    ''' </summary>
    Public Function QQb(ByVal x1 As Long, ByVal y1 As Long, ByVal x2 As Long, ByVal y2 As Long) As Single
        QQb = (y1 - QQa(x1, y1, x2, y2) * x1)
    End Function

    ''' <summary>
    ''' Value of that line at x, passed through Format with the given pattern and converted back to
    ''' Single; with the "0" pattern used in this class the result is a whole number, e.g. 2.6
    ''' becomes 3.
    ''' </summary>
    Public Function QQy(ByVal x As Integer, ByVal x1 As Long, ByVal y1 As Long, ByVal x2 As Long, ByVal y2 As Long, ByVal formattazione As String) As Single
        QQy = QQa(x1, y1, x2, y2) * x + QQb(x1, y1, x2, y2)
        QQy = Format(QQy, formattazione)
    End Function


#End Region

#End Region

End Class
