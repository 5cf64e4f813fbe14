''' <summary>
''' Enumerations of the Modbus library. Names that different callers use for the same thing share
''' one value.
''' </summary>
Public Class Constants

    ''' <summary>
    ''' Framing of a channel, with the values the channels store in ProtocolloModbus. The
    ''' *_OLD_FORMAT names are the same framings. MODEM is no channel value.
    ''' </summary>
    Public Enum MODBUS_PROTOCOL
        RTU = 1
        RTU_OLD_FORMAT = 1
        ASCII = 2
        ASCII_OLD_FORMAT = 2
        TCP = 3
        MODEM = 4
    End Enum

    ''' <summary>
    ''' Modbus function codes. create17 (Report Slave ID) is what callers also test as
    ''' READ_DEVICE_IDENTIFICATION.
    ''' </summary>
    Public Enum MODBUS_FUNCTION As Byte
        READ_HOLDING_REGISTERS = &H3
        READ_HOLDING_REGISTER = &H3
        FC3 = &H3
        READ_INPUT_REGISTERS = &H4
        FC4 = &H4
        WRITE_SINGLE_REGISTER = &H6
        WRITE_MULTIPLE_REGISTERS = &H10
        REPORT_SLAVE_ID = &H11
        READ_DEVICE_IDENTIFICATION = &H11
        READ_WRITE_MULTIPLE_REGISTERS = &H17
    End Enum

    ''' <summary>
    ''' How a parameter is read and written: 1 straight at its Modbus address, 2 through the
    ''' parameter service (code written at IndirizzoModbusParametro, answer read 4 registers
    ''' higher), 3 in the modem memory area after its enable and select writes.
    ''' </summary>
    Public Enum PARAMETER_ALGORITHM
        SYNERGY = 1
        SYNERGY_MODEM = 2
        SYNERGY_HELP_SERVICE = 2
        READ_METERING = 2
        MODEM_WITH_CHECKSUM = 3
    End Enum

End Class
