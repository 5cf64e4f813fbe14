Imports System.IO
Imports System.Text
Imports ModbusProtocol
Imports Xunit

Public Class ModbusProtocolTests

    ' Channels hand the protocol over as their ProtocolloModbus number.
    Private Const RTU As Long = 1
    Private Const ASCII As Long = 2
    Private Const TCP As Long = 3

    Private Shared Function FromHex(text As String) As Byte()
        Return text.Split(" "c).Select(Function(b) Convert.ToByte(b, 16)).ToArray()
    End Function

    Private Shared Function AsciiFrame(text As String) As Byte()
        Return Encoding.ASCII.GetBytes(text & vbCrLf)
    End Function

    ' Frames worked out from the Modbus specifications: RTU is unit, PDU and CRC-16/Modbus (low byte
    ' first); ASCII is ":", then unit, PDU and LRC (two's complement of the byte sum) in hexadecimal,
    ' then CR LF; TCP is the MBAP header (transaction 7, protocol 0, length of unit and PDU), then unit
    ' and PDU. The first row is the example of the serial-line specification. The last column is the
    ' length of the RTU answer.
    <Theory>
    <InlineData("create03", "11 03 00 6B 00 03 76 87", ":1103006B00037E", "00 07 00 00 00 06 11 03 00 6B 00 03", 11)>
    <InlineData("create04", "01 04 21 F7 00 01 8A 04", ":010421F70001E2", "00 07 00 00 00 06 01 04 21 F7 00 01", 7)>
    <InlineData("create06", "01 06 30 42 FF FF 27 6E", ":01063042FFFF89", "00 07 00 00 00 06 01 06 30 42 FF FF", 8)>
    <InlineData("create06_buffer", "01 06 10 00 12 34 80 7D", ":010610001234A3", "00 07 00 00 00 06 01 06 10 00 12 34", 8)>
    <InlineData("create16_long", "01 10 1F F2 00 02 04 12 34 56 78 8A 36", ":01101FF200020412345678C4", "00 07 00 00 00 0B 01 10 1F F2 00 02 04 12 34 56 78", 8)>
    <InlineData("create16_buffer", "01 10 28 F0 00 02 04 07 E8 00 00 83 AA", ":011028F000020407E80000E2", "00 07 00 00 00 0B 01 10 28 F0 00 02 04 07 E8 00 00", 8)>
    <InlineData("create16_buffer one byte per register", "01 10 22 02 00 03 06 00 01 00 02 00 03 3B 33", ":01102202000306000100020003BC", "00 07 00 00 00 0D 01 10 22 02 00 03 06 00 01 00 02 00 03", 8)>
    <InlineData("create16_buffer_bis", "01 10 21 62 00 02 04 00 01 01 02 31 9E", ":011021620002040001010262", "00 07 00 00 00 0B 01 10 21 62 00 02 04 00 01 01 02", 8)>
    <InlineData("create16_string", "01 10 10 00 00 02 04 41 42 43 00 BB 77", ":011010000002044142430013", "00 07 00 00 00 0B 01 10 10 00 00 02 04 41 42 43 00", 8)>
    <InlineData("create16_string_modem", "01 10 10 00 00 03 06 00 41 00 42 00 43 6F AA", ":0110100000030600410042004310", "00 07 00 00 00 0D 01 10 10 00 00 03 06 00 41 00 42 00 43", 8)>
    <InlineData("create17", "01 11 C0 2C", ":0111EE", "00 07 00 00 00 02 01 11", 5)>
    <InlineData("create23", "01 17 1C 06 00 06 1C 04 00 02 04 00 00 00 05 F8 F1", ":01171C0600061C040002040000000595", "00 07 00 00 00 0F 01 17 1C 06 00 06 1C 04 00 02 04 00 00 00 05", 17)>
    Public Sub EachBuilderGivesTheSpecifiedFrameInEveryFraming(builder As String, expectedRtu As String, expectedAscii As String, expectedTcp As String, answerLength As Integer)
        Dim p As New ProtocolModbus(RTU)
        Select Case builder
            Case "create03" : p.create03(&H11, &H6B, 3)
            Case "create04" : p.create04(1, &H21F7, 1)
            Case "create06" : p.create06(1, &H3042, -1, 1)
            Case "create06_buffer" : p.create06_buffer(1, &H1000, New Byte() {&H12, &H34})
            Case "create16_long" : p.create16_long(1, &H1FF2, 2, &H12345678)
            Case "create16_buffer" : p.create16_buffer(1, &H28F0, 2, New Byte() {&H7, &HE8, 0})
            Case "create16_buffer one byte per register" : p.create16_buffer(1, &H2202, 3, New Byte() {1, 2, 3})
            Case "create16_buffer_bis" : p.create16_buffer_bis(1, &H2162, 2, New Integer() {1, 258})
            Case "create16_string" : p.create16_string(1, &H1000, 2, "ABC", "STR")
            Case "create16_string_modem" : p.create16_string_modem(1, &H1000, 3, "ABC", "STR")
            Case "create17" : p.create17(1)
            Case "create23" : p.create23(1, 2, 5)
        End Select
        p.TransactionIdentifier = 7

        Assert.Equal(FromHex(expectedRtu), p.BufferRTU)
        Assert.Equal(AsciiFrame(expectedAscii), p.BufferASCII)
        Assert.Equal(FromHex(expectedTcp), p.BufferTCP)
        ' The serial port writes the text form in code page 1252, which must give the same bytes.
        Assert.Equal(p.BufferRTU, Encoding.GetEncoding(1252).GetBytes(p.MessageRTU))
        Assert.Equal(answerLength, p.getExpectedLen())
    End Sub

    <Fact>
    Public Sub RtuAnswersHoldOnlyTheirDataInBuffer()
        ' getIdModello reads the model code and the revision at Buffer(0) and Buffer(1).
        Dim slaveId As New ProtocolModbus(FromHex("01 11 03 1F 02 00 CD 2B"), RTU, String.Empty)
        Assert.Equal(ModbusProtocol.Constants.MODBUS_FUNCTION.REPORT_SLAVE_ID, slaveId.ModbusFunction)
        Assert.Equal(New Byte() {&H1F, 2, 0}, slaveId.Buffer)

        ' Two registers read as one 32-bit number, signed for SL.
        Assert.Equal(4294967294.0, New ProtocolModbus(FromHex("01 03 04 FF FF FF FE 3A 67"), RTU, "UL").Data)
        Assert.Equal(-2.0, New ProtocolModbus(FromHex("01 03 04 FF FF FF FE 3A 67"), RTU, "SL").Data)
    End Sub

    <Fact>
    Public Sub AsciiAnswersHoldTheReceivedCharactersInBuffer()
        ' getIdModello reads the code at characters 7-8 and the revision at 9-10, after the byte count
        ' at 5-6.
        Dim slaveId As New ProtocolModbus(AsciiFrame(":0111031F0200CA"), ASCII, Nothing)
        Assert.Equal(AsciiFrame(":0111031F0200CA"), slaveId.Buffer)
        Assert.Equal("1F02", Encoding.ASCII.GetString(slaveId.Buffer, 7, 4))

        ' A text is read in code page 1252, and a "BUFFER" read keeps its data bytes.
        Dim text As Byte() = AsciiFrame(":01030441E8005A75")
        Assert.Equal("Aè" & ChrW(0) & "Z", New ProtocolModbus(text, ASCII, "STR").StrData)
        Assert.Equal(New Byte() {&H41, &HE8, 0, &H5A}, New ProtocolModbus(text, ASCII, "BUFFER").Buffer)
    End Sub

    <Fact>
    Public Sub TcpAnswersHoldTheFrameInBufferButBlocksAndLogRecordsOnlyTheirData()
        ' manageEventCheck reads the number of events at Buffer(9) and the counter at Buffer(10).
        Dim check As New ProtocolModbus(FromHex("01 07 00 00 00 05 01 03 02 05 09"), TCP, Nothing)
        Assert.Equal(&H107, check.TransactionIdentifier)
        Assert.Equal(New Byte() {5, 9}, check.Buffer.Skip(9).ToArray())
        Assert.Equal(CDbl(&H509), check.Data)

        ' The info page joins "BUFFER" reads into its 320 bytes.
        Assert.Equal(New Byte() {&H41, &HE8, 0, &H5A}, New ProtocolModbus(FromHex("00 07 00 00 00 07 01 03 04 41 E8 00 5A"), TCP, "BUFFER").Buffer)

        ' A log record: its time (seconds since 1990) at 0, then 4 bytes per measure.
        Dim record As New ProtocolModbus(FromHex("00 07 00 00 00 0B 01 17 08 00 01 51 80 FF FF FF FE"), TCP, Nothing)
        Assert.Equal(New DateTime(1990, 1, 2), Common.Utility.fromS1990ToDate(record.Buffer, 0, 4))
        Assert.Equal(-2.0, ProtocolModbus.getData(record.Buffer.Skip(4).ToArray(), 4, record.ModbusProtocol, "SL"))
    End Sub

    ' A parameter-service answer (the parameters and the device passwords): the 8-byte code "P0102000",
    ' the value length 2, the value 300 and a padding byte, read with the parameter's format.
    ' getParameters reads the length at Buffer(8) and the value from Buffer(9) in every framing.
    <Theory>
    <InlineData(RTU, "01 03 0C 50 30 31 30 32 30 30 30 02 01 2C 00 12 09")>
    <InlineData(ASCII, ":01030C503031303230303002012C001E")>
    <InlineData(TCP, "00 07 00 00 00 0F 01 03 0C 50 30 31 30 32 30 30 30 02 01 2C 00")>
    Public Sub AParameterServiceAnswerGivesItsValueInEveryFraming(protocol As Long, frame As String)
        Dim answer As New ProtocolModbus(If(protocol = ASCII, AsciiFrame(frame), FromHex(frame)), protocol, "UI")

        Assert.Equal(300L, Common.Utility.convertToLongModem(9, answer.Buffer, answer.Buffer(8)))
    End Sub

    <Fact>
    Public Sub ShortOrCorruptedAnswersAreRefused()
        ' Wrong CRC; a byte count of 4 with 2 data bytes; too short for a CRC.
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(FromHex("01 03 04 FF FF FF FE 3A 68"), RTU, Nothing))
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(FromHex("01 03 04 00 01 99 85"), RTU, Nothing))
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(FromHex("01 03 3A"), RTU, Nothing))
        ' Wrong LRC; no CR LF.
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(AsciiFrame(":0111031F0200CB"), ASCII, Nothing))
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(Encoding.ASCII.GetBytes(":0111031F0200CA"), ASCII, Nothing))
        ' The MBAP length says 7 bytes follow, 5 do.
        Assert.Throws(Of InvalidDataException)(Function() New ProtocolModbus(FromHex("00 07 00 00 00 07 01 03 02 05 09"), TCP, Nothing))
    End Sub

    <Fact>
    Public Sub WriteAnswersMatchTheirRequestOnlyWhenTheyEchoIt()
        Dim write06 As New ProtocolModbus(RTU)
        write06.create06(1, &H3042, -1, 1)
        Dim write16 As New ProtocolModbus(RTU)
        write16.create16_long(1, &H1FF2, 2, &H12345678)

        Assert.True(New Message With {.RequestP = write06, .AnswerP = New ProtocolModbus(FromHex("01 06 30 42 FF FF 27 6E"), RTU, Nothing)}.isRequestAndAnswerEqual())
        Assert.True(New Message With {.RequestP = write16, .AnswerP = New ProtocolModbus(FromHex("01 10 1F F2 00 02 E7 EF"), RTU, Nothing)}.isRequestAndAnswerEqual())
        ' An exception answer, or none.
        Assert.False(New Message With {.RequestP = write06, .AnswerP = New ProtocolModbus(FromHex("01 86 02 C3 A1"), RTU, Nothing)}.isRequestAndAnswerEqual())
        Assert.False(New Message With {.RequestP = write06}.isRequestAndAnswerEqual())
    End Sub

    <Fact>
    Public Sub Cx01SplitsAFrameIntoReportsOfAtMostSixtyBytes()
        Dim frame As Byte() = Enumerable.Range(0, 130).Select(Function(i) CByte(i)).ToArray()
        Dim reports As List(Of Byte()) = UtilityCX01.build_Send_Message(9, frame)

        Assert.Equal(3, reports.Count)
        Assert.All(reports, Sub(r) Assert.Equal(64, r.Length))
        ' [1] payload length, [2] 1 while more parts follow, [3] message index, payload from [4].
        Assert.Equal(New Byte() {0, 60, 1, 9}, reports(0).Take(4).ToArray())
        Assert.Equal(New Byte() {0, 10, 0, 9}, reports(2).Take(4).ToArray())
        Assert.Equal(frame, reports.SelectMany(Function(r) r.Skip(4).Take(UtilityCX01.GetNumBytesReadFromCX01(r))).ToArray())
    End Sub

End Class
