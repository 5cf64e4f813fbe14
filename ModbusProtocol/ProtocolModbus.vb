Imports System.IO
Imports System.Text

''' <summary>
''' One Modbus application data unit. A request is built with New(protocol) and one create*
''' builder, and read in each framing: RTU (unit, PDU, CRC-16/Modbus low byte first), ASCII
''' (":", unit and PDU and LRC as hexadecimal characters, CR LF) and TCP (MBAP header with
''' TransactionIdentifier, protocol 0 and length, then unit and PDU). An answer is parsed from the
''' received frame by New(frame, protocol, format).
''' </summary>
Public Class ProtocolModbus

    ' Registers of the offline-log memory: the record number is written to the pair at 0x1C04,
    ' where the log window reads also give the record number for a date, and the record is read
    ' from 0x1C06 on, in one Read/Write Multiple Registers transaction.
    Private Const LOG_RECORD_INDEX_ADDRESS As Integer = &H1C04
    Private Const LOG_RECORD_ADDRESS As Integer = &H1C06

    Private Shared ReadOnly _textEncoding As Encoding = Encoding.GetEncoding(1252)

    Private _node As Byte
    ' Function code and data, without unit and checksum.
    Private _pdu As Byte()
    ' The received bytes, for an answer.
    Private _frame As Byte()

    Public Property TransactionIdentifier As Integer
    Public ReadOnly Property ModbusProtocol As Constants.MODBUS_PROTOCOL
    Public ReadOnly Property ModbusFunction As Constants.MODBUS_FUNCTION
    Public ReadOnly Property Format As String

    ''' <summary>
    ''' The data of an answer: for RTU, for ASCII and TCP answers read with a format (a value, a
    ''' text, a parameter-service answer), and for a "BUFFER" read or a log record (function 23) in
    ''' every framing, the data bytes alone (after the byte count of a read); otherwise (the slave
    ''' id, the event counter, and MODEM) the whole received frame, ASCII as its characters.
    ''' </summary>
    Public ReadOnly Property Buffer As Byte()

    ''' <summary>
    ''' The data bytes as a number (see getData); 0 when they are more than 8 bytes.
    ''' </summary>
    Public ReadOnly Property Data As Double

    ''' <summary>
    ''' The data bytes as text, one character per byte in code page 1252.
    ''' </summary>
    Public ReadOnly Property StrData As String

    ''' <summary>
    ''' True for a one-register read answer holding 2 (a device in its flashloader answers 2 at
    ''' 0x21F7).
    ''' </summary>
    Public ReadOnly Property Is21F7_02 As Boolean

    Public Sub New(protocol As Constants.MODBUS_PROTOCOL)
        _ModbusProtocol = protocol
    End Sub

    ''' <summary>
    ''' Parses a received frame. A frame that is too short, has a wrong CRC, LRC, byte count or
    ''' length, or is not a frame of the protocol throws an exception, so no value is read from it.
    ''' </summary>
    Public Sub New(frame As Byte(), protocol As Constants.MODBUS_PROTOCOL, format As String)
        Dim adu As Byte()
        Dim data As Byte()

        _ModbusProtocol = protocol
        _Format = format
        _frame = frame

        Select Case protocol
            Case Constants.MODBUS_PROTOCOL.ASCII
                If frame.Length < 9 OrElse frame(0) <> AscW(":"c) OrElse frame(frame.Length - 2) <> 13 OrElse frame(frame.Length - 1) <> 10 OrElse frame.Length Mod 2 = 0 Then
                    Throw New InvalidDataException("Not a Modbus ASCII frame")
                End If
                adu = New Byte((frame.Length - 3) \ 2 - 1) {}
                For i As Integer = 0 To adu.Length - 1
                    adu(i) = Convert.ToByte(Encoding.ASCII.GetString(frame, 1 + (i * 2), 2), 16)
                Next
                If getLRC(adu, adu.Length - 1) <> adu(adu.Length - 1) Then
                    Throw New InvalidDataException("Wrong LRC")
                End If
                ReDim Preserve adu(adu.Length - 2)
            Case Constants.MODBUS_PROTOCOL.TCP
                If frame.Length < 9 OrElse frame.Length <> ((CInt(frame(4)) << 8) Or frame(5)) + 6 Then
                    Throw New InvalidDataException("Wrong Modbus TCP length")
                End If
                _TransactionIdentifier = (CInt(frame(0)) << 8) Or frame(1)
                adu = New Byte(frame.Length - 7) {}
                Array.Copy(frame, 6, adu, 0, adu.Length)
            Case Else
                If frame.Length < 4 OrElse getCRC(frame, frame.Length - 2) <> ((CInt(frame(frame.Length - 1)) << 8) Or frame(frame.Length - 2)) Then
                    Throw New InvalidDataException("Wrong CRC")
                End If
                adu = New Byte(frame.Length - 3) {}
                Array.Copy(frame, adu, adu.Length)
        End Select

        _node = adu(0)
        _pdu = New Byte(adu.Length - 2) {}
        Array.Copy(adu, 1, _pdu, 0, _pdu.Length)
        _ModbusFunction = CType(_pdu(0), Constants.MODBUS_FUNCTION)

        Select Case _ModbusFunction
            Case Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS, Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS,
                 Constants.MODBUS_FUNCTION.REPORT_SLAVE_ID, Constants.MODBUS_FUNCTION.READ_WRITE_MULTIPLE_REGISTERS
                If _pdu.Length < 2 OrElse _pdu.Length <> _pdu(1) + 2 Then
                    Throw New InvalidDataException("Byte count and length differ")
                End If
                data = New Byte(_pdu(1) - 1) {}
                Array.Copy(_pdu, 2, data, 0, data.Length)
            Case Else
                ' Write echoes and exception answers: everything after the function code.
                data = New Byte(_pdu.Length - 2) {}
                Array.Copy(_pdu, 1, data, 0, data.Length)
        End Select

        If protocol = Constants.MODBUS_PROTOCOL.RTU OrElse format = "BUFFER" OrElse _ModbusFunction = Constants.MODBUS_FUNCTION.READ_WRITE_MULTIPLE_REGISTERS OrElse
           (protocol <> Constants.MODBUS_PROTOCOL.MODEM AndAlso Not String.IsNullOrEmpty(format)) Then
            _Buffer = data
        Else
            _Buffer = frame
        End If
        _Data = getData(data, data.Length, protocol, format)
        _StrData = _textEncoding.GetString(data)
        _Is21F7_02 = (_ModbusFunction = Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS OrElse _ModbusFunction = Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS) AndAlso
                     data.Length = 2 AndAlso data(0) = 0 AndAlso data(1) = 2
    End Sub

#Region "Request builders"

    ''' <summary>
    ''' Read Holding Registers: quantity registers from address.
    ''' </summary>
    Public Sub create03(node As Integer, address As Integer, quantity As Integer)
        setRequest(node, Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS, getRegisters(address, quantity))
    End Sub

    ''' <summary>
    ''' Read Input Registers: quantity registers from address.
    ''' </summary>
    Public Sub create04(node As Integer, address As Integer, quantity As Integer)
        setRequest(node, Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS, getRegisters(address, quantity))
    End Sub

    ''' <summary>
    ''' Write Single Register with the low 16 bits of value. The function writes one register
    ''' whatever length is.
    ''' </summary>
    Public Sub create06(node As Integer, address As Integer, value As Long, length As Integer)
        setRequest(node, Constants.MODBUS_FUNCTION.WRITE_SINGLE_REGISTER, getRegisters(address, value And &HFFFF))
    End Sub

    ''' <summary>
    ''' Write Single Register with the register bytes as given (2 bytes, high byte first).
    ''' </summary>
    Public Sub create06_buffer(node As Integer, address As Integer, data As Byte())
        setRequest(node, Constants.MODBUS_FUNCTION.WRITE_SINGLE_REGISTER, join(getRegisters(address), data))
    End Sub

    ''' <summary>
    ''' Write Multiple Registers: value over registers registers, high register first, so 2
    ''' registers carry a 32-bit value.
    ''' </summary>
    Public Sub create16_long(node As Integer, address As Integer, registers As Integer, value As Long)
        Dim data(registers * 2 - 1) As Byte
        For i As Integer = data.Length - 1 To 0 Step -1
            data(i) = CByte(value And &HFF)
            value >>= 8
        Next
        create16(node, address, registers, data)
    End Sub

    ''' <summary>
    ''' Write Multiple Registers with data packed two bytes per register, cut or padded with zeros
    ''' to registers registers. Data holding exactly one byte per register puts each byte in the
    ''' low half of its own register.
    ''' </summary>
    Public Sub create16_buffer(node As Integer, address As Integer, registers As Integer, data As Byte())
        Dim values(registers * 2 - 1) As Byte
        If data.Length = registers Then
            For i As Integer = 0 To registers - 1
                values(i * 2 + 1) = data(i)
            Next
        Else
            Array.Copy(data, values, Math.Min(data.Length, values.Length))
        End If
        create16(node, address, registers, values)
    End Sub

    ''' <summary>
    ''' Write Multiple Registers with one value per register (low 16 bits).
    ''' </summary>
    Public Sub create16_buffer_bis(node As Integer, address As Integer, registers As Integer, values As Integer())
        Dim data(registers * 2 - 1) As Byte
        For i As Integer = 0 To registers - 1
            data(i * 2) = CByte((values(i) >> 8) And &HFF)
            data(i * 2 + 1) = CByte(values(i) And &HFF)
        Next
        create16(node, address, registers, data)
    End Sub

    ''' <summary>
    ''' Write Multiple Registers with a text of length registers, two characters (code page 1252)
    ''' per register, padded with zeros. STR and STROFF texts are written alike.
    ''' </summary>
    Public Sub create16_string(node As Integer, address As Integer, length As Long?, value As String, type As String)
        create16(node, address, CInt(length), Common.Utility.fromStringToBytes(value, CShort(length * 2)))
    End Sub

    ''' <summary>
    ''' Write Multiple Registers for the modem memory area: a text of length characters, one
    ''' character (code page 1252) in the low byte of each register.
    ''' </summary>
    Public Sub create16_string_modem(node As Integer, address As Integer, length As Long?, value As String, type As String)
        create16_buffer(node, address, CInt(length), Common.Utility.fromStringToBytes(value, CShort(length)))
    End Sub

    ''' <summary>
    ''' Report Slave ID.
    ''' </summary>
    Public Sub create17(node As Long?)
        setRequest(CInt(node), Constants.MODBUS_FUNCTION.REPORT_SLAVE_ID, New Byte() {})
    End Sub

    ''' <summary>
    ''' Read/Write Multiple Registers for one offline-log record: writes the record number
    ''' (2 registers) and reads the record, a 4-byte time (seconds since 1990) and 4 bytes per
    ''' measure, so 2 + 2 * numMeasures registers.
    ''' </summary>
    Public Sub create23(node As Integer, numMeasures As Integer?, recordIndex As Integer)
        setRequest(node, Constants.MODBUS_FUNCTION.READ_WRITE_MULTIPLE_REGISTERS,
                   join(getRegisters(LOG_RECORD_ADDRESS, 2 + (2 * numMeasures.GetValueOrDefault), LOG_RECORD_INDEX_ADDRESS, 2),
                        New Byte() {4}, Common.Utility.fromULToBytes(recordIndex)))
    End Sub

    Private Sub create16(node As Integer, address As Integer, registers As Integer, data As Byte())
        setRequest(node, Constants.MODBUS_FUNCTION.WRITE_MULTIPLE_REGISTERS, join(getRegisters(address, registers), New Byte() {CByte(data.Length)}, data))
    End Sub

    Private Sub setRequest(node As Integer, modbusFunction As Constants.MODBUS_FUNCTION, data As Byte())
        _node = CByte(node)
        _ModbusFunction = modbusFunction
        _pdu = join(New Byte() {modbusFunction}, data)
    End Sub

#End Region

#Region "Frames"

    Public ReadOnly Property BufferRTU As Byte()
        Get
            Dim adu As Byte() = join(New Byte() {_node}, _pdu)
            Dim crc As Integer = getCRC(adu, adu.Length)
            Return join(adu, New Byte() {CByte(crc And &HFF), CByte(crc >> 8)})
        End Get
    End Property

    Public ReadOnly Property BufferASCII As Byte()
        Get
            Dim adu As Byte() = join(New Byte() {_node}, _pdu)
            Dim text As String = ":" & BitConverter.ToString(join(adu, New Byte() {getLRC(adu, adu.Length)})).Replace("-", "") & vbCrLf
            Return Encoding.ASCII.GetBytes(text)
        End Get
    End Property

    Public ReadOnly Property BufferTCP As Byte()
        Get
            Dim length As Integer = _pdu.Length + 1
            Return join(New Byte() {CByte((TransactionIdentifier >> 8) And &HFF), CByte(TransactionIdentifier And &HFF), 0, 0, CByte(length >> 8), CByte(length And &HFF), _node}, _pdu)
        End Get
    End Property

    ''' <summary>
    ''' The frames as text, one character per byte in code page 1252, as the serial port sends
    ''' them.
    ''' </summary>
    Public ReadOnly Property MessageRTU As String
        Get
            Return _textEncoding.GetString(BufferRTU)
        End Get
    End Property

    Public ReadOnly Property MessageASCII As String
        Get
            Return _textEncoding.GetString(BufferASCII)
        End Get
    End Property

    Public ReadOnly Property MessageTCP As String
        Get
            Return _textEncoding.GetString(BufferTCP)
        End Get
    End Property

    ''' <summary>
    ''' Length of the RTU answer to this request: 5 + 2 per register for a read, the request's
    ''' own length for a Write Single Register echo, 8 for Write Multiple Registers, and for
    ''' Report Slave ID, whose length comes from its byte count, the 5 bytes of an exception
    ''' answer.
    ''' </summary>
    Public Function getExpectedLen() As Integer
        Select Case _ModbusFunction
            Case Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS, Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS
                Return 5 + (2 * ((CInt(_pdu(3)) << 8) Or _pdu(4)))
            Case Constants.MODBUS_FUNCTION.READ_WRITE_MULTIPLE_REGISTERS
                Return 5 + (2 * ((CInt(_pdu(3)) << 8) Or _pdu(4)))
            Case Constants.MODBUS_FUNCTION.WRITE_SINGLE_REGISTER
                Return _pdu.Length + 3
            Case Constants.MODBUS_FUNCTION.WRITE_MULTIPLE_REGISTERS
                Return 8
            Case Else
                Return 5
        End Select
    End Function

    ''' <summary>
    ''' True when answer holds the unit and PDU of this request, or their start: the echo of a
    ''' Write Single Register, the address and quantity of a Write Multiple Registers.
    ''' </summary>
    Friend Function isEchoOf(request As ProtocolModbus) As Boolean
        If _node <> request._node OrElse _pdu.Length > request._pdu.Length Then Return False
        For i As Integer = 0 To _pdu.Length - 1
            If _pdu(i) <> request._pdu(i) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' The framing and the frame in hexadecimal: the received one for an answer, the one of the
    ''' framing for a request.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim frame As Byte() = _frame
        If frame Is Nothing Then
            Select Case ModbusProtocol
                Case Constants.MODBUS_PROTOCOL.ASCII
                    frame = BufferASCII
                Case Constants.MODBUS_PROTOCOL.TCP
                    frame = BufferTCP
                Case Else
                    frame = BufferRTU
            End Select
        End If
        Return String.Format("{0} {1}", ModbusProtocol, Common.Utility.DataBufferToString(frame))
    End Function

#End Region

    ''' <summary>
    ''' Reads length data bytes, big-endian, as a number: two's complement for the signed formats
    ''' SI and SL, unsigned otherwise. More than 8 bytes (a text or a block) give 0. The bytes are
    ''' binary in every framing.
    ''' </summary>
    Public Shared Function getData(data As Byte(), length As Integer, protocol As Constants.MODBUS_PROTOCOL, format As String) As Double
        If length > 8 Then Return 0
        Dim value As Double = Common.Utility.convertToLong(0, data, length)
        If (format = "SI" OrElse format = "SL") AndAlso length > 0 AndAlso data(0) >= &H80 Then
            value -= 2 ^ (8 * length)
        End If
        Return value
    End Function

    Private Shared Function getRegisters(ParamArray values As Integer()) As Byte()
        Dim ret(values.Length * 2 - 1) As Byte
        For i As Integer = 0 To values.Length - 1
            ret(i * 2) = CByte((values(i) >> 8) And &HFF)
            ret(i * 2 + 1) = CByte(values(i) And &HFF)
        Next
        Return ret
    End Function

    Private Shared Function join(ParamArray parts As Byte()()) As Byte()
        Return parts.SelectMany(Function(p) p).ToArray()
    End Function

    ''' <summary>
    ''' CRC-16/Modbus (initial FFFF, reflected polynomial A001) of the first length bytes.
    ''' </summary>
    Private Shared Function getCRC(bytes As Byte(), length As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor bytes(i)
            For bit As Integer = 1 To 8
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc >>= 1
                End If
            Next
        Next
        Return crc
    End Function

    ''' <summary>
    ''' LRC: the two's complement of the 8-bit sum of the first length bytes.
    ''' </summary>
    Private Shared Function getLRC(bytes As Byte(), length As Integer) As Byte
        Dim sum As Integer = 0
        For i As Integer = 0 To length - 1
            sum += bytes(i)
        Next
        Return CByte((256 - (sum And &HFF)) And &HFF)
    End Function

End Class
