' Shared validation pattern, session lengths, retry and query limits, time-span labels, firmware
' messages and the configurator kinds.
Partial Public Class Constants
    Public Class REGEXP
        ''' <summary>
        ''' Accepts whole or partly typed numbers with either a dot or a comma as separator, such as
        ''' "-", "12.", "12,5", "-12" or ",5".
        ''' </summary>
        Public Const REGEXP_NUMBER_VALIDATION As String = "(^(-|-?((\d+(\.|,)?\d*)|\d))$)|(^(-?((\.|,)\d*)|\d)?$)"
    End Class

    Public Const INFINITE_SESSION As Long = 0
    ''' <summary>
    ''' Values count seconds: 60 * 60 is 3600 and 15 * 60 is 900.
    ''' </summary>
    Public Const LONG_SESSION As Long = 60 * 60 '1h
    Public Const SHORT_SESSION As Long = 15 * 60 '15min
    Public Const MAX_VIM_QUERY_Result As Integer = 100
    Public Const MAX_CONNECTION_RETRY As Integer = 5
    Public Const TimeSpanInitType_Minute As String = "Minuti"
    Public Const TimeSpanInitType_Custom As String = "Personalizzato"
    Public Const MSG_FIRMWARE_ERROR_LESS_RELEASE As String = "Non e' possibile effettuare il downgrade del firmware."
    Public Const MSG_FIRMWARE_ERROR_WRONG_MODEL As String = "Firmware file not valid."
    Public Const MSG_FIRMWARE_ERROR_NOT_COMPATIBLE As String = "Firmware file not valid."

    ''' <summary>
    ''' Each {0} is a String.Format placeholder, and the doubled quotes put literal quotation marks
    ''' around the inserted text.
    ''' </summary>
    Public Const MSG_FIRMWARE_UPDATING_ERROR_DISCONNECTED_USER As String = "Firmware update: ""{0}"" is disconnected."
    Public Const MSG_FIRMWARE_UPDATING_ERROR_UPDATING As String = "Firmware update: ""{0}"" is already updating firmware."
    Public Const MSG_FIRMWARE_UPDATING_ERROR_MATCH_NOT_FOUND As String = "Firmware update: ""{0}"" has not a firmware update match."
    Public Const MSG_FIRMWARE_UPDATING_ERROR_OTHER_ADMIN As String = "Firmware update: ""{0}"" is updating a firmware admin, please retry later."
    ' ENCODING_DIRECTION stands twice; the copy in Constants.vb (As Byte) is the one built.
#If False Then
    Public Enum ENCODING_DIRECTION
        READ_FROM_DEVICE
        WRITE_TO_DEVICE
    End Enum
#End If

    Public Enum CONFIGURATOR_TYPE
        Modbus
        Vim
        Both
    End Enum

End Class
