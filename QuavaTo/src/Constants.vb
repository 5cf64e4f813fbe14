' Holds the program's fixed names (data tables, language codes and columns, file extensions, trend
' and HTML page files, indicator panel sizes) and a set of shared read-only properties that read
' settings from the appSettings section of the application configuration. Every property getter
' calls refreshAppSettings first, so a value changed in the config file, or by
' SwitchUsbFastTransferParameter, is seen on the next read without restarting. Numeric settings
' come in two kinds: most fall back to a built-in default when the key is missing or is not a
' number, while the node, port, VID, PID and polling-interval settings have no fallback and throw
' on a missing or malformed value. String settings are returned exactly as read, so a missing key
' gives Nothing.
Imports System.Configuration

Public Class Constants

    Public Const DATA_TABLE_LOG_NAME As String = "DataLogTable"

    Public Const FIRST_MENU_MODEM As Integer = 95

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Data table names
    Public Const TABELLA_CONFIGURAZIONE_LOGO As String = "LOGO"
    Public Const TABELLA_CONFIGURAZIONE_ICONE As String = "ICONE"
    Public Const TABELLA_CONFIGURAZIONE_TEXT As String = "TEXT"
    Public Const TABELLA_CONFIGURAZIONE_SENSORS As String = "N_AUX"
    Public Const TABELLA_CONFIGURAZIONE_PROTECTIONS As String = "N_OLIO"
    Public Const TABELLA_CONFIGURAZIONE_PLC As String = "PLC"
    Public Const TABELLA_CONFIGURAZIONE_AVRGOV As String = "AVRGOV"
    Public Const TABELLA_CONFIGURAZIONE_PID As String = "PID"
    Public Const TABELLA_CONFIGURAZIONE_LANG_EDITING As String = "W_LANG_EDITING"
    Public Const TABELLA_CONFIGURAZIONE_DISPLAY As String = "DISPLAY"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Language files management
    Public Const DEVICE_LANGUAGE_ENGLISH As String = "English"
    Public Const DEVICE_LANGUAGE_ENG As String = "ENG"
    Public Const DEVICE_LANGUAGE_CODE_WE As String = "WE"
    Public Const DEVICE_LANGUAGE_CODE_CY As String = "CY"
    Public Const DEVICE_LANGUAGE_CODE_CE As String = "CE"
    Public Const DEVICE_LANGUAGE_CODE_TK As String = "TK"
    ''' <summary>
    ''' Code page number as text for the WE language code; it matches the number in
    ''' LANGUAGE_VALUES_LIST.LANGUAGE_CODE_WE_1252.
    ''' </summary>
    Public Const DEVICE_LANGUAGE_ENCODING_CODE_WE As String = "1252"
    Public Const DEVICE_LANGUAGE_FIX_TEXT_LENGTH As Integer = 20
    Public Const DEVICE_LANGUAGE_WE_FONT As String = "WE_Font.font"

    'Data tables
    Public Const DEVICE_LANGUAGE_DATATABLE_XLS As String = "XlsTableLanguages"
    Public Const DEVICE_LANGUAGE_DATATABLE_EDIT_XLS As String = "XlsEditTableLanguages"
    'Columns of META data table
    Public Const DEVICE_LANGUAGE_FIX_COL_ID As String = "ID"
    Public Const DEVICE_LANGUAGE_FIX_COL_MAX_LEN As String = "MAXLEN"
    Public Const DEVICE_LANGUAGE_FIX_COL_SPECIAL As String = "SPECIAL"
    Public Const DEVICE_LANGUAGE_FIX_COL_READONLY As String = "READONLY"
    Public Const DEVICE_LANGUAGE_COL_SPECIAL_LANG As String = "LANG"
    Public Const DEVICE_LANGUAGE_COL_SPECIAL_LPAD As String = "LPAD"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Files
    Public Const SENSOR_FILE_TYPE As String = "SNS"
    Public Const PROTECTION_FILE_TYPE As String = "PRO"
    Public Const INFOPAGE_FILE_TYPE As String = "IPG"
    Public Const LOGO_FILE_TYPE As String = "BMP"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Trends
    Public Const TREND_DATA_FILE As String = "TrendData.dat"
    Public Const TREND_SETTINGS_FILE As String = "TrendSettings.xml"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'IHM Modules Constants
    Public Const EMPTY_HTML As String = "empty.html"
    Public Const PAGE_HTML As String = "page.html"
    Public Const CHART_HTML As String = "chart.html"
    Public Const CHART_INSTANCE_HTML As String = "chart01.html"
    Public Const CHART_SENSOR_HTML As String = "chartSensor.html"
    Public Const CHART_SENSOR_INSTANCE_HTML_1 As String = "chartSensor01.html"
    Public Const CHART_SENSOR_INSTANCE_HTML_2 As String = "chartSensor02.html"
    Public Const CHART_SENSOR_INSTANCE_HTML_3 As String = "chartSensor03.html"
    Public Const CHART_SENSOR_INSTANCE_HTML_4 As String = "chartSensor04.html"
    Public Const CHART_SENSOR_INSTANCE_HTML_5 As String = "chartSensor05.html"
    Public Const CHART_PROTECTION_HTML As String = "chartProtection.html"
    Public Const CHART_PROTECTION_INSTANCE_HTML As String = "chartProtection01.html"
    ''' <summary>
    ''' Default indicator panel sizes in the same unit for width and height; only the big variant
    ''' changes the width, and no big height is defined, so the height default applies to both.
    ''' </summary>
    Public Const INDICATOR_PANEL_WIDTH_DEFAULT As Integer = 220
    Public Const INDICATOR_PANEL_HEIGHT_DEFAULT As Integer = 220
    Public Const INDICATOR_PANEL_BIG_WIDTH_DEFAULT As Integer = 270


    ''' <summary>
    ''' RefreshSection makes the next AppSettings read come from the config file on disk rather than
    ''' from the cached copy. Each getter below pays for this reread on every access, so reading a
    ''' property inside a tight loop rereads the file each time.
    ''' </summary>
    Private Shared Sub refreshAppSettings()
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

    Public Shared ReadOnly Property SerialPortReadTimeout As Integer
        Get
            ' Presetting the default is not enough on its own, because TryParse sets timeout to 0
            ' when it fails; the If below restores 500. For example, a missing key (Nothing) or
            ' "abc" gives 500, and "750" gives 750. Negative or zero text such as "-5" parses and
            ' is returned as is.
            Dim timeout As Integer = 500

            refreshAppSettings()

            If Not Integer.TryParse(ConfigurationManager.AppSettings("serialPortReadTimeout"), timeout) Then timeout = 500

            ' Assigning to the property name inside its own getter sets the value the getter
            ' returns.
            SerialPortReadTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property SerialPortWriteTimeout As Integer
        Get
            Dim timeout As Integer = 500

            refreshAppSettings()

            If Not Integer.TryParse(ConfigurationManager.AppSettings("serialPortWriteTimeout"), timeout) Then timeout = 500

            SerialPortWriteTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property SocketReceiveTimeout As Integer
        Get
            Dim timeout As Integer = 500

            refreshAppSettings()

            If Not Integer.TryParse(ConfigurationManager.AppSettings("socketReceiveTimeout"), timeout) Then timeout = 500

            SocketReceiveTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property SocketSendTimeout As Integer
        Get
            Dim timeout As Integer = 500

            refreshAppSettings()

            If Not Integer.TryParse(ConfigurationManager.AppSettings("socketSendTimeout"), timeout) Then timeout = 500

            SocketSendTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property ListenerMaxWaitTime As Integer
        Get
            ' Same pattern as the timeouts above, with 60 as the fallback for a missing or
            ' non-integer value.
            Dim time As Integer = 60

            refreshAppSettings()

            If Not Integer.TryParse(ConfigurationManager.AppSettings("listenerMaxWaitTime"), time) Then time = 60

            ListenerMaxWaitTime = time
        End Get
    End Property

    Public Shared ReadOnly Property CX01Node As Long
        Get
            refreshAppSettings()

            ' No fallback: Long.Parse throws ArgumentNullException when the key is missing and
            ' FormatException when the text is not an integer, so callers see the exception.
            CX01Node = Long.Parse(ConfigurationManager.AppSettings("cx01Node"))
        End Get
    End Property

    Public Shared ReadOnly Property CX01VID As Int16
        Get
            refreshAppSettings()

            ' The setting is parsed as hexadecimal text without a prefix, e.g. "1A2B" gives 6699.
            ' Because base-16 conversion to Int16 uses two's complement, "8000" to "FFFF" come
            ' back negative (e.g. "FFFF" gives -1), and non-hex text throws FormatException.
            CX01VID = Convert.ToInt16(ConfigurationManager.AppSettings("cx01VID"), 16)
        End Get
    End Property

    Public Shared ReadOnly Property CX01PID As Int16
        Get
            refreshAppSettings()

            ' Parsed as hexadecimal in the same way as CX01VID, with the same negative results for
            ' values from "8000" up.
            CX01PID = Convert.ToInt16(ConfigurationManager.AppSettings("cx01PID"), 16)
        End Get
    End Property

    Public Shared ReadOnly Property CX01ReceiveTimeout As Int64
        Get
            Dim timeout As Int64 = 1000

            refreshAppSettings()

            ' 64-bit version of the fallback pattern: a failed TryParse leaves 0, which the If
            ' replaces with 1000.
            If Not Int64.TryParse(ConfigurationManager.AppSettings("cx01ReceiveTimeout"), timeout) Then timeout = 1000

            CX01ReceiveTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property CX01IntercharInterval As Int64
        Get
            Dim interval As Int64 = 1  ' 1 msec seems to be dangerous

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("cx01IntercharInterval"), interval) Then interval = 1

            CX01IntercharInterval = interval
        End Get
    End Property

    Public Shared ReadOnly Property CX01FastTransfer As Boolean
        Get
            Dim fastTransfer As Boolean = False

            refreshAppSettings()

            Try
                ' Only the exact text "1" turns fast transfer on; "true", " 1" or "01" read as
                ' False. A missing key makes AppSettings return Nothing, so Equals throws
                ' NullReferenceException, which the empty Catch swallows, leaving False.
                fastTransfer = ConfigurationManager.AppSettings("cx01FastTransfer").Equals("1")
            Catch ex As Exception

            End Try

            CX01FastTransfer = fastTransfer
        End Get
    End Property

    Public Shared ReadOnly Property CX01HighReceiveTimeout As Int64
        Get
            ' Separate pair of receive settings with their own keys and defaults (1000 here, 20
            ' for the interval below), read independently of the normal CX01 pair.
            Dim timeout As Int64 = 1000

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("cx01HighReceiveTimeout"), timeout) Then timeout = 1000

            CX01HighReceiveTimeout = timeout
        End Get
    End Property

    Public Shared ReadOnly Property CX01HighIntercharInterval As Int64
        Get
            Dim interval As Int64 = 20  ' 1 msec seems to be dangerous

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("cx01HighIntercharInterval"), interval) Then interval = 20

            CX01HighIntercharInterval = interval
        End Get
    End Property


    Public Shared ReadOnly Property CX02IpAddress As String
        Get
            refreshAppSettings()

            ' Returned unchecked; a missing key gives Nothing and no address format is validated
            ' here.
            CX02IpAddress = ConfigurationManager.AppSettings("cx02IpAddress")
        End Get
    End Property

    Public Shared ReadOnly Property CX02Port As Long
        Get
            refreshAppSettings()

            ' CLng accepts any numeric text and rounds fractions to the nearest even number (e.g.
            ' "12.5" gives 12, "13.5" gives 14). It throws InvalidCastException for non-numeric
            ' text; there is no default.
            CX02Port = CLng(ConfigurationManager.AppSettings("cx02Port"))
        End Get
    End Property

    Public Shared ReadOnly Property CX02Node As Long
        Get
            refreshAppSettings()

            CX02Node = CLng(ConfigurationManager.AppSettings("cx02Node"))
        End Get
    End Property

    Public Shared ReadOnly Property KeepAliveInterval As Integer
        Get
            refreshAppSettings()

            ' Converted to Long first and then to Integer, so text that is a valid Long but above
            ' Integer.MaxValue throws OverflowException, and non-numeric text throws
            ' InvalidCastException. The same holds for the page, events and alarms intervals
            ' below.
            KeepAliveInterval = CInt(CLng(ConfigurationManager.AppSettings("keepAliveInterval")))
        End Get
    End Property

    Public Shared ReadOnly Property PageInterval As Integer
        Get
            refreshAppSettings()

            PageInterval = CInt(CLng(ConfigurationManager.AppSettings("pageInterval")))
        End Get
    End Property

    Public Shared ReadOnly Property EventsInterval As Integer
        Get
            refreshAppSettings()

            EventsInterval = CInt(CLng(ConfigurationManager.AppSettings("eventsInterval")))
        End Get
    End Property

    Public Shared ReadOnly Property AlarmsInterval As Integer
        Get
            refreshAppSettings()

            AlarmsInterval = CInt(CLng(ConfigurationManager.AppSettings("alarmsInterval")))
        End Get
    End Property

    Public Shared ReadOnly Property IoInterval As Integer
        Get
            Dim interval As Integer = 50

            refreshAppSettings()

            ' Unlike the other polling intervals above, this one has a fallback of 50 for a
            ' missing or non-integer value.
            If Not Integer.TryParse(ConfigurationManager.AppSettings("ioInterval"), interval) Then interval = 50

            IoInterval = interval
        End Get
    End Property

    Public Shared ReadOnly Property IdMenuAlarms As Integer
        Get
            Dim id As Integer = 19

            refreshAppSettings()

            ' Menu identifier read from the config, with 19 used when the key is missing or not an
            ' integer.
            If Not Integer.TryParse(ConfigurationManager.AppSettings("idMenuAlarms"), id) Then id = 19

            IdMenuAlarms = id
        End Get
    End Property

    ''' <summary>
    ''' First of five NV/Max pairs (V, A, W, kVA, kVAr) that all use the TryParse fallback pattern.
    ''' The defaults are 400/500, 400/500, 240/300, 350/400 and 250/300. Each value is read on its
    ''' own, so nothing here keeps an NV value at or below its Max.
    ''' </summary>
    Public Shared ReadOnly Property DefaultV_NV As Int64
        Get
            Dim value As Int64 = 400

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultV_NV"), value) Then value = 400

            DefaultV_NV = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultV_Max As Int64
        Get
            Dim value As Int64 = 500

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultV_Max"), value) Then value = 500

            DefaultV_Max = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultA_NV As Int64
        Get
            Dim value As Int64 = 400

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultA_NV"), value) Then value = 400

            DefaultA_NV = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultA_Max As Int64
        Get
            Dim value As Int64 = 500

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultA_Max"), value) Then value = 500

            DefaultA_Max = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultW_NV As Int64
        Get
            Dim value As Int64 = 240

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultW_NV"), value) Then value = 240

            DefaultW_NV = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultW_Max As Int64
        Get
            Dim value As Int64 = 300

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultW_Max"), value) Then value = 300

            DefaultW_Max = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultkVA_NV As Int64
        Get
            Dim value As Int64 = 350

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultkVA_NV"), value) Then value = 350

            DefaultkVA_NV = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultkVA_Max As Int64
        Get
            Dim value As Int64 = 400

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultkVA_Max"), value) Then value = 400

            DefaultkVA_Max = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultkVAr_NV As Int64
        Get
            Dim value As Int64 = 250

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultkVAr_NV"), value) Then value = 250

            DefaultkVAr_NV = value
        End Get
    End Property

    Public Shared ReadOnly Property DefaultkVAr_Max As Int64
        Get
            Dim value As Int64 = 300

            refreshAppSettings()

            If Not Int64.TryParse(ConfigurationManager.AppSettings("defaultkVAr_Max"), value) Then value = 300

            DefaultkVAr_Max = value
        End Get
    End Property

    Public Shared ReadOnly Property ExternalSetupFilename As String
        Get
            refreshAppSettings()

            ' Raw string from the config; a missing key gives Nothing. The same applies to the
            ' path, driver and email settings below.
            ExternalSetupFilename = ConfigurationManager.AppSettings("externalSetupFilename")
        End Get
    End Property

    Public Shared ReadOnly Property FlashLoaderPath As String
        Get
            Dim path As String = String.Empty

            refreshAppSettings()

            ' Only the config value is returned; the local path variable takes no part in the
            ' result.
            FlashLoaderPath = ConfigurationManager.AppSettings("flashLoaderPath")
        End Get
    End Property

    Public Shared ReadOnly Property PLCPath As String
        Get
            Dim path As String = String.Empty

            refreshAppSettings()

            PLCPath = ConfigurationManager.AppSettings("PLCPath")
        End Get
    End Property

    Public Shared ReadOnly Property UrlDriver As String
        Get
            Dim path As String = String.Empty

            refreshAppSettings()

            UrlDriver = ConfigurationManager.AppSettings("urlDriver")
        End Get
    End Property

    Public Shared ReadOnly Property DefaultEmail As String
        Get
            refreshAppSettings()

            DefaultEmail = ConfigurationManager.AppSettings("defaultEmail")
        End Get
    End Property

    ''' <summary>
    ''' Toggles cx01FastTransfer in the executable's own config file. It reads the current state
    ''' through CX01FastTransfer, so "1" is written back as "0", and any other text, such as "yes",
    ''' reads as False and is written as "1". The key must already exist in the file: Settings
    ''' returns Nothing for a missing key, and setting Value on it throws. Save writes the file, and
    ''' the refresh after it makes the next CX01FastTransfer read return the new value.
    ''' </summary>
    Public Shared Sub SwitchUsbFastTransferParameter()
        Dim conf As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        conf.AppSettings.Settings("cx01FastTransfer").Value = If(CX01FastTransfer, "0", "1")
        conf.Save()
        refreshAppSettings()
    End Sub

    ''' <summary>
    ''' Byte-sized flag values, 0 for NO and 1 for YES.
    ''' </summary>
    Public Enum BOOLEAN_VALUES As Byte
        NO = &H0
        YES = &H1
    End Enum

    ''' <summary>
    ''' Byte codes for three indicator sizes, from 0 (SMALL) to 2 (LARGE).
    ''' </summary>
    Public Enum INDICATOR_SIZE As Byte
        SMALL = &H0
        MEDIUM = &H1
        LARGE = &H2
    End Enum

    ''' <summary>
    ''' Byte code for the direction of a text encoding step: 0 when reading from the device, 1 when
    ''' writing to it.
    ''' </summary>
    Public Enum ENCODING_DIRECTION As Byte
        READ_FROM_DEVICE = &H0
        WRITE_TO_DEVICE = &H1
    End Enum

    ''' <summary>
    ''' ModelloMisuraOffline.Tipo of the offline measures that are not logged values: the same
    ''' numbers as MeasureOffline.MEASUREOFFLINE_SPECIAL_TYPES (0 to 3 are a logged value and its
    ''' average, maximum and minimum).
    ''' </summary>
    Public Enum MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE
        FORME_D_ONDA = MeasureOffline.MEASUREOFFLINE_SPECIAL_TYPES.WAVEFORM_MEASURES
        DATALOG_INTEGRATO = MeasureOffline.MEASUREOFFLINE_SPECIAL_TYPES.BUILTIN_DATALOG_MEASURES
    End Enum

    ''' <summary>
    ''' Byte codes for device languages; each name pairs a language code with a Windows code page
    ''' number, and 0 means the device reported no language. In this class only the WE code has a
    ''' matching code page constant and font file.
    ''' </summary>
    Public Enum LANGUAGE_VALUES_LIST As Byte
        NO_INFO_AVAILABLE_ON_DEVICE = &H0
        LANGUAGE_CODE_WE_1252 = &H1
        LANGUAGE_CODE_CY_1251 = &H2
        LANGUAGE_CODE_CE_1250 = &H3
        LANGUAGE_CODE_TK_1254 = &H4
        LANGUAGE_CODE_CHINA_936 = &H5
        LANGUAGE_CODE_GK_1253 = &H6
        LANGUAGE_CODE_THAI_874 = &H7
    End Enum
End Class
