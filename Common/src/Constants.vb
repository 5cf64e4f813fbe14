''' <summary>
''' Enumerations shared by the application and its device libraries. Names that different callers
''' set and read for the same level or status share one value.
''' </summary>
Public Class Constants

    ''' <summary>
    ''' Password levels. Utility.getPasswordLevel and getMenuPasswordLevel give NO_PASSWORD,
    ''' APPLICATION, DEVICE_USER, DEVICE_ADVANCED and DEVICE_USER_AND_ADVANCED; the other names are
    ''' the ones the windows compare with those results, or set before the password window
    ''' (ViewModelUserPassword), for the same level.
    ''' </summary>
    Public Enum PASSWORD_LEVEL
        ' No password asked yet, or none needed: the password window accepts any known password.
        NO_PASSWORD = 0
        NONE = 0
        SENSOR = 0
        PASSWORD_LEVEL_UNDEFINED = 0
        ' The application user's password.
        APPLICATION = 1
        USER = 1
        SYNERGY = 1
        PROTECTED_PAGE_PASSWORD = 1
        WIFI_PASSWORD = 1
        LEV_1_OPERATOR = 1
        PWD_USER = 1
        ' The device's user password.
        DEVICE_USER = 2
        USER_PASSWORD = 2
        LEV_2_USER = 2
        PREPARED = 2
        LevelUser = 2
        VIEWER = 2
        PWD_ADV = 2
        ' The device's advanced password.
        DEVICE_ADVANCED = 3
        ADVANCED_PASSWORD = 3
        INSTALLER = 3
        LEV_3_SERVICE = 3
        ADVANCED = 3
        LevelAdvanced = 3
        PWD_RS485 = 3
        ' Either device password.
        DEVICE_USER_AND_ADVANCED = 4
        SUPERVISOR_PASSWORD = 4
        ADV = 4
        ROOT_PASSWORD = 4
        LEV_4_ADV = 4
        SETTINGS = 4
    End Enum

    ''' <summary>
    ''' Outcome of the communication with a device (Device.EsitoUltimaLettura, Images\{value}.png).
    ''' 1 is a working connection; 0 is no connection, or a link closed without error (OK, which
    ''' ChannelClass.closeConnection leaves). Of the two names that each window's DeviceSelect toggle
    ''' (and setConnectLabel's first label) compares with, one is 1: a working link is disconnected.
    ''' </summary>
    Public Enum COMMUNICATION_STATUS As Byte
        NONE = 0
        DISCONNECTED = 0
        CLOSED = 0
        OK = 0
        READY = 1
        SUCCESS = 1
        NO_ERROR = 1
        COMPLETED_SUCCESSFULLY = 1
        COMMUNICATION_OK = 1
        COMMUNICATION_STATUS_OK = 1
        COMMUNICATION_SUCCESS = 1
        ESITO_POSITIVO = 1
        SUCCEEDED = 1
        BAUDRATE = 1
        CONNECTION_ERROR = 1
        ERROR_WRONG_CHECKSUM = 1
        CONNECTING = 2
        BUSY = 2
        ONGOING = 2
        COMM_ERROR = 3
        ERROR_TIMEOUT = 3
        COMPLETED_WITH_TIMEOUT_ERROR = 3
        ESITO_NEGATIVO = 3
        FAILED = 3
        DEVICE_READ_ERROR = 3
        ERROR_UNMANAGED_MESSAGE = 4
        DEVICE_CONNECTED_IDENTIFIED_WRONG_MODEL = 5
        OFFLINE = 6
        OUT_OF_MEASUREMENT_RANGE = 7
    End Enum

    ''' <summary>
    ''' Reading state of the channel (BaseViewModel.ReadStatus, Images\{value}.png).
    ''' </summary>
    Public Enum STATUS As Byte
        IDLE = 0
        StandBy = 0
        READING = 1
        UNDEFINED = 2
        NOTCONNECTED = 3
    End Enum

    ''' <summary>
    ''' Run mode, read from setting 4.
    ''' </summary>
    Public Enum SW_MODE
        DEFAULT_MODE = 0
        PASSWORD_ENABLE_FORCED = 1
        VIEWER_ENABLED = 2
    End Enum

    Public Enum USER_CHANGE_PASSWORD
        NO = 0
        NO_CHANGE = 0
        YES = 1
    End Enum

End Class
