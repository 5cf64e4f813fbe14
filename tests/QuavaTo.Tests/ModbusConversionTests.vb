Imports System.Text
Imports Common
Imports Xunit

''' <summary>
''' The Modbus data conversions of Common.Utility.
''' </summary>
Public Class ModbusConversionTests

    <Fact>
    Public Sub ValuesBecomeRegistersHighByteFirst()
        Assert.Equal(New Byte() {&H7, &HE8}, Utility.fromUIToBytes(2024))
        Assert.Equal(New Byte() {&HFF, &HFE}, Utility.fromSIToBytes(-2))
        Assert.Equal(New Byte() {&H12, &H34, &H56, &H78}, Utility.fromULToBytes(&H12345678))
        Assert.Equal(New Byte() {&HFF, &HFF, &HFF, &HFE}, Utility.fromSLToBytes(-2))
        ' The modem area takes each register least significant byte first.
        Assert.Equal(New Byte() {&H34, &H12, &H78, &H56}, Utility.getLSBArray(Utility.fromULToBytes(&H12345678)))
    End Sub

    <Fact>
    Public Sub TextsAndParameterCodesAreCutOrPaddedWithZeros()
        Assert.Equal(New Byte() {&H41, &HE8, 0}, Utility.fromStringToBytes("Aè", 3))
        Assert.Equal(New Byte() {&H41}, Utility.fromStringToBytes("AB", 1))
        Assert.Equal(Encoding.ASCII.GetBytes("P01020" & ChrW(0) & ChrW(0)), Utility.getParameterCode("P01020", True))
        Assert.Equal(Encoding.ASCII.GetBytes("P01020"), Utility.getParameterCode("P010203", False))
        ' The parameter service answers the 8-byte code, a length byte and the value, in whole
        ' registers: 11, 13 and 19 bytes.
        Assert.Equal(6, Utility.getParameterLength("UI", 1))
        Assert.Equal(7, Utility.getParameterLength("SL", 2))
        Assert.Equal(10, Utility.getParameterLength("STR", 10))
    End Sub

    <Fact>
    Public Sub NumbersAndTextsAreReadFromAnswerBuffers()
        Dim data As Byte() = {&H0, &H1, &H86, &HA0}
        Assert.Equal(100000L, Utility.convertToLong(0, data, 4))
        Assert.Equal(&H86A0, Utility.convertToInteger(2, data, 2))

        ' A parameter-service answer: the 8-byte code, the value length at 8, the value from 9.
        Dim service As Byte() = Encoding.ASCII.GetBytes("P0102000").Concat({CByte(2), CByte(&H1), CByte(&H2C)}).ToArray()
        Assert.Equal(300L, Utility.convertToLongModem(9, service, service(8)))
        Assert.Equal("P0102000", Utility.convertToStringModem(0, service, 8))
    End Sub

    <Fact>
    Public Sub MaskTakesTheBitsFromBeginToEnd()
        Assert.Equal(5L, Utility.applyMask(&H5A, 4, 7))
        Assert.Equal(&HAL, Utility.applyMask(&H5A, 0, 3))
        Assert.Equal(1L, Utility.applyMask(&H8000, 15, 15))
        ' A masked logged measure takes its bits' share of a register.
        Assert.Equal(0.5D, Utility.getComplexMeasureRegistersLength(1, "0,7"))
        Assert.Equal(2D, Utility.getComplexMeasureRegistersLength(2, Nothing))
    End Sub

    <Fact>
    Public Sub TimesCountSecondsFrom1990AndMillisecondsFrom1970()
        Assert.Equal(86400L, Utility.getSFrom1990(New DateTime(1990, 1, 2)))
        Dim logged As New DateTime(2024, 5, 6, 7, 8, 9)
        Assert.Equal(logged, Utility.fromS1990ToDate(Utility.fromULToBytes(Utility.getSFrom1990(logged)), 0, 4))
        Assert.Equal(86400000.0, Utility.getMsFrom1970(New DateTime(1970, 1, 2)))
    End Sub

End Class
