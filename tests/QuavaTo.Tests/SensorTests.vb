Imports Xunit

''' <summary>
''' Analog sensor curves. Sensors.load/save and DeleteRow cannot run here (they read Device, and
''' Sensor's cell and label setters reach Application), so each table is set up as Sensors.load sets
''' it, and the unit conversion, the row interpolation and the device write buffer run on it.
''' </summary>
Public Class SensorTests

    ''' <summary>A table as the private Sensors.load leaves it: header values, 32 X values, four rows of NumSamples + 1.</summary>
    Private Shared Function Table(xMin As Integer, xMax As Integer, numSamples As Integer, ParamArray rows As Integer()()) As Sensor
        Dim sensor As New Sensor() With {.XMin = xMin, .XMax = xMax, .NumSamples = numSamples, .ToIgnore2 = "1000", .ToIgnore3 = "50"}
        sensor.XValues = Enumerable.Range(0, 32).Select(Function(i) New Double?(xMin + ((xMax - xMin) / numSamples) * i)).ToArray()
        sensor.Row1 = rows(0)
        sensor.Row2 = rows(1)
        sensor.Row3 = rows(2)
        sensor.Row4 = rows(3)
        Return sensor
    End Function

    <Fact>
    Public Sub PressureAndTemperatureAxesConvertToPsiAndFahrenheitAndBack()
        Dim row As Integer() = {10, 20, 30, 40, 50, 60, 70, 80}
        Dim sensors As New Sensors(Nothing) With {
            .Press = Table(0, 7, 7, row, row, row, row),
            .Temp = Table(0, 100, 4, row, row, row, row)
        }

        ' ConvertPressOnUmSelected / ConvertTempOnUmSelected: the unit is switched, then converted.
        sensors.Press.PressureUm = Sensor.PRESS_UM.PSI
        sensors.ConvertPressSensorBARtoPSI_or_PSItoBAR()
        sensors.Temp.TemperatureUm = Sensor.TEMP_UM.FAHRENHEIT
        sensors.ConvertPressSensorCtoF_or_FtoC()
        Assert.Equal({0, 102}, {sensors.Press.XMin, sensors.Press.XMax})
        Assert.Equal(14.5038, sensors.Press.XValues(1).Value, 4)
        Assert.Equal("Press PSI", sensors.Press.XaxisGraphLabel)
        Assert.Equal({32, 212}, {sensors.Temp.XMin, sensors.Temp.XMax})
        Assert.Equal(122.0, sensors.Temp.XValues(2).Value, 6)
        Assert.Equal("Temp °F", sensors.Temp.XaxisGraphLabel)
        ' Only the axis changes: the ohm rows stay as they are.
        Assert.Equal(row, sensors.Press.Row1)

        sensors.Press.PressureUm = Sensor.PRESS_UM.BAR
        sensors.ConvertPressSensorBARtoPSI_or_PSItoBAR()
        sensors.Temp.TemperatureUm = Sensor.TEMP_UM.CELSIUS
        sensors.ConvertPressSensorCtoF_or_FtoC()
        Assert.Equal({0, 7}, {sensors.Press.XMin, sensors.Press.XMax})
        Assert.Equal(1.0, sensors.Press.XValues(1).Value, 6)
        Assert.Equal({0, 100}, {sensors.Temp.XMin, sensors.Temp.XMax})
        Assert.Equal(50.0, sensors.Temp.XValues(2).Value, 6)
    End Sub

    <Fact>
    Public Sub EmptiedCellsAreInterpolatedOnTheLineOfTheKnownPointsWithinTheSensorLimit()
        ' A deleted row is all zeros; the user enters two points and asks for the rest.
        Dim zeros As Integer() = New Integer(6) {}
        Dim sensor As Sensor = Table(0, 60, 6, zeros, {0, 0, 100, 0, 0, 700, 0}, zeros, zeros)
        sensor.Row2Deleted = True

        Assert.True(New Sensors(Nothing).InterpolateRow(sensor, 2))
        ' Line through (2, 100) and (5, 700): below zero stays 0, above MaxSensorOhm (1000 * 0.9 - 50) is cut.
        Assert.Equal(850, sensor.MaxSensorOhm)
        Assert.Equal({0, 0, 100, 300, 500, 700, 850}, sensor.Row2)
        Assert.False(sensor.Row2Deleted)
        Assert.Equal(zeros, sensor.Row1)
    End Sub

    <Fact>
    Public Sub DeviceWriteBufferHoldsEachRowInItsBlockAndTheSavedRowsArePadded()
        Dim sensor As Sensor = Table(0, 100, 2, {300, 200, 100}, {1, 2, 3}, {4, 5, 6}, {12345, 0, 7})

        ' SENS_WRITE: 512 bytes, rows at 1, 129, 257 and 385, a value's high byte at p and low byte at p + 2.
        Dim buffer As Byte() = sensor.Buffer
        Assert.Equal(512, buffer.Length)
        Assert.Equal(New Byte() {0, 1, 0, 44, 0, 0, 0, 200, 0, 0, 0, 100}, buffer.Take(12).ToArray())
        Assert.Equal(New Byte() {0, 0, 0, 1}, buffer.Skip(128).Take(4).ToArray())
        Assert.Equal(New Byte() {0, &H30, 0, &H39}, buffer.Skip(384).Take(4).ToArray())
        Assert.Equal(7, buffer(395))

        ' Sensors.save writes each row as values of at least four digits, each followed by a space.
        Assert.Equal("0300 0200 0100 ", sensor.Row1ToString)
        Assert.Equal("12345 0000 0007 ", sensor.Row4ToString)
    End Sub

    <Fact>
    Public Sub ATableStartingBelowZeroGetsAHeaderTheLoaderReads()
        Dim sensor As Sensor = Table(-5, 100, 4, {900, 700, 500, 300, 100}, {1, 2, 3, 4, 5}, {1, 2, 3, 4, 5}, {1, 2, 3, 4, 5})
        sensor.TableId = "[TEMP]" : sensor.XLabel = "C" : sensor.ToIgnore1 = "0" : sensor.XLabelExt = "EXT"
        Dim fileName As String = IO.Path.GetTempFileName()
        Try
            Using writer As New IO.StreamWriter(fileName)
                GetType(Sensors).GetMethod("write", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(New Sensors(Nothing), {writer, sensor})
            End Using
            Dim header As String = IO.File.ReadLines(fileName).First()
            ' Sensors.load reads the header as single-space separated fields and keeps from column 49 on.
            Assert.Equal("EXT", header.Substring(49))
            Dim fields As String() = Common.Utility.replaceDoubleSpaces(header).Split(" "c)
            Assert.Equal({-5, 100, 4}, {Int32.Parse(fields(2)), Int32.Parse(fields(3)), Int32.Parse(fields(4))})
        Finally
            IO.File.Delete(fileName)
        End Try
    End Sub
End Class
