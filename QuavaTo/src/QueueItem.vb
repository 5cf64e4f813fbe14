' Describes one unit of work as a flat bag of optional settings, where Type, fixed at
' construction, decides which of the other properties a consumer reads, while the rest stay at
' their defaults. Most settings are nullable or start as Nothing, so an unset value stays distinct
' from zero. ToString reads the auto-property backing fields and uses Type to pick which few
' values go into a one-line text description; a type without its own case prints only its name.
Imports System.Collections.ObjectModel

Public Class QueueItem

    ''' <summary>
    ''' Backed by Byte, so every value must fit in 0 to 255. Members without an explicit value count
    ''' up from 0, so COMMUNICATION_STATUS_CHANGE is 0 and PARAMETER_WRITE_ALL is 20.
    ''' </summary>
    Public Enum ITEM_TYPE As Byte
        COMMUNICATION_STATUS_CHANGE
        KEEP_ALIVE
        PAGE_LOAD_MENU
        COMMAND
        EVENT_CHECK
        EVENT_READ
        READ_STATUS
        EVENTS_CLEAR
        ALARMS_READ
        LOG_OFFLINE_READ_CONFIGURATION
        LOG_OFFLINE_SETTING_READING
        LOG_OFFLINE_READING
        LOG_OFFLINE_SET_CLOCK
        LOG_OFFLINE_SET_TYPE
        LOG_OFFLINE_SET_START_TYPE
        LOG_OFFLINE_WRITE_CONFIGURATION
        MESSAGE_RECEIVED
        PARAMETER_READ
        PARAMETER_READ_ALL
        PARAMETER_WRITE
        PARAMETER_WRITE_ALL
        ''' <summary>
        ''' The explicit 22 leaves 21 unassigned and restarts the count, so CANCEL is 23 and
        ''' READ_PAR_AUTH is 47. A second member inserted above this one would also get 22 and share
        ''' its value, while a member inserted below it shifts the number of every later member.
        ''' </summary>
        MODEL_READ = 22
        CANCEL
        LOGO_READ
        SENS_READ
        THERM_PROT_READ
        INFO_TEXT_READ
        LOGO_WRITE
        SENS_WRITE
        THERM_PROT_WRITE
        INFO_TEXT_WRITE
        READ_DEVICE_PASSWORDS
        PARAMETER_WRITE_CHECK_PASSWORDS
        PARAMETER_WRITE_ALL_CHECK_PASSWORDS
        READ_DEVICE_PASSWORDS_PROJECT
        READ_DEVICE_PASSWORDS_FLASHLOADER
        TREND_LOAD_MEASURES
        PARAMETER_SETUP_TO_DEFAULT
        SET_CLOCK_DEVICE
        READ_CLOCK_DEVICE
        LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM
        LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM
        LOG_OFFLINE_READ_WAVEFORM
        LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME
        LOG_OFFLINE_SET_SYNC_WITH_CLOCK
        LOG_OFFLINE_BUILTIN_MEM_READING
        READ_PAR_AUTH
        ''' <summary>
        ''' Kept at 255, the top of the Byte range, and used as the default of NextItem to mean no
        ''' follow-on type.
        ''' </summary>
        UNKNOWN = 255
    End Enum

    ''' <summary>
    ''' Also Byte-backed, with every value explicit, so reordering members keeps their numbers;
    ''' UNDEFINED is the default of ActionType.
    ''' </summary>
    Public Enum ACTION_TYPE As Byte
        UNDEFINED = 0
        DOWNLOAD_TXT = 1
        DOWNLOAD_XLS = 2
        SHOW_CHART = 3
        DOWNLOAD_DATA = 4
        DOWNLOAD_TXT_PRINTABLE = 5
        DOWNLOAD_TXT_XLS = 6
        DUMMY = 255
    End Enum

    ''' <summary>
    ''' A value type, so each copy read from ComplexMeasure is independent, and changing a field on
    ''' that copy leaves the stored one unchanged.
    ''' </summary>
    Public Structure DataComplexMeasure

        Public BaseAddress As String
        Public RecordSlotMultipier As Double
        Public RecordSlotLength As Double
        Public AnswerReadingLength As Double

    End Structure

    Public Property Type As ITEM_TYPE
    ''' <summary>
    ''' Starts as CLOSED; ToString prints it only for COMMUNICATION_STATUS_CHANGE items.
    ''' </summary>
    Public Property CommunicationStatus As Common.Constants.COMMUNICATION_STATUS = Common.Constants.COMMUNICATION_STATUS.CLOSED
    ''' <summary>
    ''' Has no initializer, so it is Nothing until set; ToString checks for that before indexing it.
    ''' </summary>
    Public Property Messages As List(Of ModbusProtocol.Message)
    Public Property IdMenuMeasure As Long
    Public Property IdPageIndicators As Integer
    Public Property Command As Command = Nothing
    Public Property Measure As Measure = Nothing
    Public Property NumEventsToDownload As Integer
    Public Property NumEvents As Integer
    Public Property ReadStatus As Common.Constants.STATUS = Common.Constants.STATUS.StandBy
    Public Property DateFrom As Date? = Nothing
    Public Property DateTo As Date? = Nothing
    Public Property ActionType As ACTION_TYPE = ACTION_TYPE.UNDEFINED
    Public Property Index1 As Long? = Nothing
    Public Property Index2 As Long? = Nothing
    Public Property DayLightSavingTime As Long? = Nothing
    Public Property SyncWithClock As Long? = Nothing
    Public Property SamplesToRead As Integer? = Nothing
    Public Property NumAttemptsRetry As Integer? = Nothing
    Public Property NumMeasures As Integer? = Nothing
    Public Property ValueInteger As Integer? = Nothing
    Public Property ValueInteger2 As Integer? = Nothing
    Public Property TaskPercentage As Integer? = Nothing
    Public Property ParameterMenuCode As String = Nothing
    Public Property Parameters As ObservableCollection(Of Parameter)
    Public Property FileName As String = Nothing
    Public Property ParametersAll As Hashtable
    Public Property NextItem As ITEM_TYPE = ITEM_TYPE.UNKNOWN
    Public Property SamplingIntervalHour As Integer? = Nothing
    Public Property SamplingIntervalMinute As Integer? = Nothing
    Public Property SamplingIntervalSecond As Integer? = Nothing
    Public Property MeasuresOffline As ObservableCollection(Of MeasureOffline) = Nothing
    Public Property ProjectItems As ProjectItems = Nothing
    Public Property ChosenIdModel As Integer? = Nothing
    Public Property TrendingMeasures As ObservableCollection(Of Measure) = Nothing

    Public Property StopChangeBusyStatus As Boolean = False
    ''' <summary>
    ''' Assigning Nothing to a structure gives its default value, so BaseAddress starts as Nothing
    ''' and the three Double fields start at 0.
    ''' </summary>
    Public Property ComplexMeasure As DataComplexMeasure = Nothing

    Public Property IsCommandFromMonitoring As Boolean = False

    Public Property NumWaveFormToRead As Byte
    Public Property BaseWaveFormAddress As Long

    Public Property IsSingleMenuParameterSent As Boolean = True

    ''' <summary>
    ''' Only Type is set here; every other property keeps its initializer or its type's default
    ''' until the caller fills it in.
    ''' </summary>
    Public Sub New(type As ITEM_TYPE)
        Me.Type = type
    End Sub

    ''' <summary>
    ''' The text depends on Type. For example, a COMMAND item whose Command has Descrizione "Reset"
    ''' gives "QueueItem, Type COMMAND, Command Reset", and with no Command the text after Command
    ''' is empty.
    ''' </summary>
    Public Overrides Function ToString() As String

        Dim sTmp As String

        ' Several cases reuse both strings for whatever value they print, not only dates, and the
        ' strings stay empty when that value is missing.
        Dim sDateFrom As String = String.Empty
        Dim sDateTo As String = String.Empty

        ' Enum ToString gives the member name, or the bare number for a value with no member, such
        ' as 21.
        Select Case Me._type

            Case ITEM_TYPE.COMMUNICATION_STATUS_CHANGE
                sTmp = String.Format("QueueItem, Type {0}, Status {1}", Me._type.ToString, Me._communicationStatus.ToString)

            Case ITEM_TYPE.KEEP_ALIVE
                ' The text of the first message's AnswerP is shown only when the list exists, has
                ' an entry and that answer isn't Nothing; otherwise the field is left blank.
                If Me._messages IsNot Nothing AndAlso Me._messages.Count > 0 Then
                    If Me._messages.Item(0).AnswerP IsNot Nothing Then
                        sDateFrom = Me._messages.Item(0).AnswerP.ToString()
                    End If
                End If
                sTmp = String.Format("QueueItem, Type {0}, Message {1}", Me._type.ToString, sDateFrom)

            Case ITEM_TYPE.LOG_OFFLINE_SETTING_READING

                If Me._dateFrom.HasValue And Me._dateFrom.HasValue Then
                    ' Dates use the default format of the current culture, and an unset date
                    ' leaves its slot empty.
                    sDateFrom = CType(Me._dateFrom.Value, Date).ToString
                End If
                If Me._dateTo.HasValue And Me._dateTo.HasValue Then
                    sDateTo = CType(Me._dateTo.Value, Date).ToString
                End If
                sTmp = String.Format("QueueItem, Type {0}, DateFrom {1}, DateTo {2}", Me._type.ToString, sDateFrom, sDateTo)

            Case ITEM_TYPE.LOG_OFFLINE_READING

                ' Nullable ToString of a set value gives its number, so Index1 5 and Index2 9
                ' yield a line ending "Index1 5, Index 9".
                If Me._index1.HasValue AndAlso Me._index1.HasValue Then
                    sDateFrom = Me._index1.ToString
                End If
                If Me._index2.HasValue AndAlso Me._index2.HasValue Then
                    sDateTo = Me._index2.ToString
                End If
                sTmp = String.Format("QueueItem, Type {0}, Index1 {1}, Index {2}", Me._type.ToString, sDateFrom, sDateTo)

            Case ITEM_TYPE.PAGE_LOAD_MENU
                sTmp = String.Format("QueueItem, Type {0}, IdMenuMeasure {1}, IdPageIndicators {2}", Me._type.ToString, Me._idMenuMeasure.ToString, Me._idPageIndicators.ToString)

            Case ITEM_TYPE.COMMAND
                If Me._command IsNot Nothing Then
                    sDateFrom = Me._command.Descrizione
                End If
                sTmp = String.Format("QueueItem, Type {0}, Command {1}", Me._type.ToString, sDateFrom)

            Case ITEM_TYPE.SET_CLOCK_DEVICE
                If Me._measure IsNot Nothing Then
                    ' Shows the measure as IdMisura and Descrizione joined by a dash, for example
                    ' "4 - Voltage"; the field is blank when Measure is Nothing.
                    sDateFrom = String.Format("{0} - {1}", _measure.IdMisura, _measure.Descrizione)
                End If
                sTmp = String.Format("QueueItem, Type {0}, Set Clock starting from measure {1}", Me._type.ToString, sDateFrom)

            ' Every type without its own case, such as EVENT_READ, prints just its name.
            Case Else
                sTmp = String.Format("QueueItem, Type {0}", Me._type.ToString)

        End Select

        Return sTmp

    End Function

End Class
