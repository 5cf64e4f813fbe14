' Runs the data-logger screen. It connects to and disconnects from the selected device, reads and
' writes the logger configuration, and downloads logged data from either the expansion memory or
' the built-in memory. It also imports and exports logs as spreadsheets or text, and opens the
' chart, waveform and configuration windows. Most device operations are not done here: they are
' packed into a QueueItem and put on the shared request queue, usually after checking that the
' last communication result was OK. _lastMemoryReadingType records which memory was last read or
' imported, and it decides whether measure lists are reloaded. Published to
' Application.InteractionLayer together with DateFrom and DateTo, it also picks the export format
' used later.
Imports Common
Imports System.Collections.ObjectModel
Imports OxyPlot
Imports OxyPlot.Series
Imports OxyPlot.Axes
Imports System.Windows
Imports System.Windows.Media
Imports System.IO
Imports Microsoft.Win32
Imports System.Reflection

Public Class ViewModelLog
    Inherits BaseViewModel

    ''' <summary>
    ''' Records which memory the current data and measure list came from. GetDataFromMemory compares
    ''' it to decide whether to reload measures or refuse a read. DownloadXls_Execute uses the
    ''' published copy of it to choose between the built-in and the expansion-memory spreadsheet
    ''' layouts.
    ''' </summary>
    Public Enum LAST_READING_TYPE As Byte
        READ_NOTHING = 0
        READ_EXP_MEM = 1
        READ_BUILTIN_MEM = 2
    End Enum
    ' variabili  informazioni strumento 
    Private _dateFrom As Nullable(Of Date)
    Private _dateTo As Nullable(Of Date)
    ''' <summary>
    ''' Stays False unless the user answers No in SetDaylightSavingTime_Execute or
    ''' SetSyncWithClock_Execute, which set the matching flag below to True. Each of those commands
    ''' resets its flag to False when it starts.
    ''' </summary>
    Private _sendClockSettingWithConfig As Boolean = False
    Private _sendDSTWithConfig As Boolean = False
    Private _sendSWCWithConfig As Boolean = False
    ''' <summary>
    ''' Starts as READ_NOTHING. While it keeps that value, the "No" path of the combined-memory read
    ''' in GetDataFromMemory refuses to read, and DownloadXls_Execute writes no spreadsheet.
    ''' </summary>
    Private _lastMemoryReadingType As LAST_READING_TYPE = LAST_READING_TYPE.READ_NOTHING
    ''' <summary>
    ''' Reset to 0 before each new data load, both when a spreadsheet is imported and when a memory
    ''' read starts.
    ''' </summary>
    Friend Property ColumnIndex As Integer = 0

    Public Property DateFrom As Nullable(Of Date)
        Get
            Return _dateFrom
        End Get
        Set(value As Nullable(Of Date))
            _dateFrom = value
            RaisePropertyChanged("DateFrom")
        End Set
    End Property

    Public Property DateTo As Nullable(Of Date)
        Get
            Return _dateTo
        End Get
        Set(value As Nullable(Of Date))
            _dateTo = value
            RaisePropertyChanged("DateTo")
        End Set
    End Property

    ' constructor
    Public Sub New()
        ' The whole setup runs inside one Try. If an exception is thrown partway through, it is
        ' only logged, and any command created after that point stays Nothing.
        MyBase.New("ViewModelLog", Application.InteractionLayer.getResource("1070"))

        Try
            ' Picks the device list from the current device's two flags: expansion log only,
            ' built-in memory only, or both. When neither flag is 1, no branch matches and
            ' _devices keeps whatever value it already had.
            If _device.Log = 1 And _device.DatalogIntegrato = 0 Then
                _devices = Model.selectAllDispositivoWith(Model.DEVICE_TYPE_READ.WITH_LOG)
            ElseIf _device.Log = 0 And _device.DatalogIntegrato = 1 Then
                _devices = Model.selectAllDispositivoWith(Model.DEVICE_TYPE_READ.WITH_BUILTIN_MEM)
            ElseIf _device.Log = 1 And _device.DatalogIntegrato = 1 Then
                _devices = Model.selectAllDispositivoWith(Model.DEVICE_TYPE_READ.WITH_LOG_AND_BUILTIN_MEM)
            End If

            Dim currentTime As DateTime = DateTime.Now
            ' The default range ends at the current minute with the seconds dropped and starts
            ' exactly one day earlier. For example, 14:37:52 gives DateTo 14:37:00 and DateFrom
            ' 14:37:00 on the previous day. The backing fields are set directly, so no
            ' PropertyChanged is raised during construction.
            _dateTo = New DateTime(currentTime.Year, currentTime.Month, currentTime.Day, currentTime.Hour, currentTime.Minute, 0)
            _dateFrom = _dateTo.Value.AddDays(-1)

            ' ==== BEGIN COMMANDS ====
            ' create the DelegateCommand to invoke when the Connect button is clicked
            _deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute,
                                               AddressOf DeviceSelect_CanExecute)
            _readConfiguration = New DelegateCommand(AddressOf ReadConfiguration_Execute,
                                               AddressOf ReadConfiguration_CanExecute)
            _writeConfiguration = New DelegateCommand(AddressOf WriteConfiguration_Execute,
                                                AddressOf WriteConfiguration_CanExecute)
            _editConfiguration = New DelegateCommand(AddressOf EditConfiguration_Execute,
                                                AddressOf EditConfiguration_CanExecute)
            _readData = New DelegateCommand(AddressOf ReadData_Execute,
                                              AddressOf ReadData_CanExecute)
            _importXls = New DelegateCommand(AddressOf ImportXls_Execute,
                                              AddressOf ImportXls_CanExecute)
            _downloadXls = New DelegateCommand(AddressOf DownloadXls_Execute,
                                               AddressOf DownloadXls_CanExecute)
            _downloadTxt = New DelegateCommand(AddressOf DownloadTxt_Execute,
                                               AddressOf DownloadTxt_CanExecute)
            _showChart = New DelegateCommand(AddressOf ShowChart_Execute,
                                                 AddressOf ShowChart_CanExecute)
            _setClock = New DelegateCommand(AddressOf SetClock_Execute,
                                                 AddressOf SetClock_CanExecute)
            _setLoopStop = New DelegateCommand(AddressOf SetLoopStop_Execute,
                                                 AddressOf SetLoopStop_CanExecute)
            _setStart = New DelegateCommand(AddressOf SetStart_Execute,
                                                 AddressOf SetStart_CanExecute)
            _loadWaveform = New DelegateCommand(AddressOf LoadWaveform_Execute,
                                                 AddressOf LoadWaveform_CanExecute)
            _setDaylightSavingTime = New DelegateCommand(AddressOf SetDaylightSavingTime_Execute,
                                                 AddressOf SetDaylightSavingTime_CanExecute)
            _setSyncWithClock = New DelegateCommand(AddressOf SetSyncWithClock_Execute,
                                                 AddressOf SetSyncWithClock_CanExecute)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#Region "DelegateCommand"

    ''' <summary>
    ''' DeviceSelect command - Main button connect click event
    ''' </summary>
    Private _deviceSelect As DelegateCommand
    Public ReadOnly Property DeviceSelect As DelegateCommand
        Get
            Return _deviceSelect
        End Get
    End Property

    Public Function DeviceSelect_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Acts as a connect/disconnect toggle based on the last communication result. Does nothing
    ''' when no device is selected.
    ''' </summary>
    Public Sub DeviceSelect_Execute()
        Try
            Message = Nothing
            If _device IsNot Nothing Then
                'if it is connected, try to disconnect
                If (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.OUT_OF_MEASUREMENT_RANGE Or
                Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK) Then
                    disconnect(False)
                Else
                    'connect to device
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

                    'add CHECK KEEP ALIVE item to the queue
                    Dim qItem = New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                    ' The keep-alive item is queued right after connect, so the queue starts
                    ' checking the link without waiting for another command.
                    _requestQueue.enqueue(qItem)

                    ' Built-in-only devices get their measure list (type 5) loaded at connect
                    ' time, so the read, clock and start commands have measures available without
                    ' a configuration read.
                    If _device.DatalogIntegrato = 1 AndAlso _device.Log = 0 Then
                        MeasuresOffline = Model.selectMisureOfflineByTipo(_device.IdDispositivo,
                                                                          5,
                                                                          _user.Culture)
                    End If
                End If
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _readConfiguration As DelegateCommand
    Public ReadOnly Property ReadConfiguration As DelegateCommand
        Get
            Return _readConfiguration
        End Get
    End Property
    Public Function ReadConfiguration_CanExecute() As Boolean
        Return True
    End Function
    Public Sub ReadConfiguration_Execute()
        Try
            Message = Nothing
            ' A read is only queued while a device and a channel exist and the last communication
            ' was OK. Otherwise the user gets a warning and nothing is queued.
            If _device Is Nothing Or
               _channelClass Is Nothing OrElse
               _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then

                MessageBox.Show(Application.InteractionLayer.getResource("998"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If
            ' IsBusy is raised here and is not cleared in this method.
            _avoidLogExecuteCommand = True
            IsBusy = True

            ' Reading the configuration marks the expansion memory as the current source. This is
            ' the state GetDataFromMemory requires before it will read expansion memory on a
            ' device that also has built-in memory.
            _lastMemoryReadingType = LAST_READING_TYPE.READ_EXP_MEM

            Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_CONFIGURATION)

            _requestQueue.enqueue(qItem)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _writeConfiguration As DelegateCommand
    Public ReadOnly Property WriteConfiguration As DelegateCommand
        Get
            Return _writeConfiguration
        End Get
    End Property
    Public Function WriteConfiguration_CanExecute() As Boolean
        Return True
    End Function
    Public Sub WriteConfiguration_Execute()
        Try
            Message = Nothing
            If _device Is Nothing OrElse
               _channelClass Is Nothing OrElse
               _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then

                MessageBox.Show(Application.InteractionLayer.getResource("998"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If
            IsBusy = True

            ' The write item carries the sampling interval parts, the measure list and the
            ' daylight-saving and clock-sync flags as they stand when the command runs. Anything
            ' changed afterwards is not included in this request.
            Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_WRITE_CONFIGURATION)
            qItem.SamplingIntervalHour = SamplingIntervalHour
            qItem.SamplingIntervalMinute = SamplingIntervalMinute
            qItem.SamplingIntervalSecond = SamplingIntervalSecond
            qItem.MeasuresOffline = MeasuresOffline
            qItem.DayLightSavingTime = LogDaylightSavingTimeEnabled
            qItem.SyncWithClock = LogSyncWithClockEnabled

            _requestQueue.enqueue(qItem)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _editConfiguration As DelegateCommand
    Public ReadOnly Property EditConfiguration As DelegateCommand
        Get
            Return _editConfiguration
        End Get
    End Property
    Public Function EditConfiguration_CanExecute() As Boolean
        Return True
    End Function
    Public Sub EditConfiguration_Execute()
        Try
            Message = Nothing
            ' When the check passes, the current settings are copied into
            ' Application.InteractionLayer, the configuration window is opened, and the
            ' descriptions are then rebuilt from the values the window left there.
            If _device IsNot Nothing AndAlso _device.IdDispositivo > 0 OrElse
               (_device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK) Then

                If MeasuresOffline Is Nothing Then MeasuresOffline = New ObservableCollection(Of MeasureOffline)
                Application.InteractionLayer.MeasuresOffline = MeasuresOffline
                ' A missing seconds interval defaults to 60 before it is handed to the
                ' configuration window. The window therefore always receives a seconds value. The
                ' hour and minute parts are passed as they are.
                If SamplingIntervalSecond Is Nothing Then
                    SamplingIntervalSecond = 60
                End If
                Application.InteractionLayer.SamplingIntervalHour = SamplingIntervalHour
                Application.InteractionLayer.SamplingIntervalMinute = SamplingIntervalMinute
                Application.InteractionLayer.SamplingIntervalSecond = SamplingIntervalSecond
                Application.InteractionLayer.LogDaylightSavingTimeEnabled = LogDaylightSavingTimeEnabled
                Application.InteractionLayer.LogSyncWithClockEnabled = LogSyncWithClockEnabled

                Application.InteractionLayer.openWindow(GetType(ViewLogConfiguration))

                ' Both descriptions are read from InteractionLayer, not from this view model. That
                ' way they reflect flag values changed in the configuration window after
                ' openWindow returns.
                LogDaylightSavingTimeDesc = Model.selectElencoDescrizione(_user.Culture, "Stato", Application.InteractionLayer.LogDaylightSavingTimeEnabled)
                LogSyncWithClockDesc = Model.selectElencoDescrizione(_user.Culture, "Stato", Application.InteractionLayer.LogSyncWithClockEnabled)
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' ReadData command
    ''' </summary>
    Private _readData As DelegateCommand
    Public ReadOnly Property ReadData As DelegateCommand
        Get
            Return _readData
        End Get
    End Property

    Public Function ReadData_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ReadData_Execute()
        ' Reading data and preparing a download share the same path, GetDataFromMemory. Only the
        ' action type stored on the queued item differs.
        GetDataFromMemory(QueueItem.ACTION_TYPE.DOWNLOAD_DATA)
    End Sub

    ''' <summary>
    ''' ImportXls command
    ''' </summary>
    Dim _importXls As DelegateCommand
    Public ReadOnly Property ImportXls As DelegateCommand
        Get
            Return _importXls
        End Get
    End Property
    Public Function ImportXls_CanExecute() As Boolean
        Return True
    End Function
    Public Sub ImportXls_Execute()
        Try
            ' A measure list must already be loaded before importing, because the uploader maps
            ' the spreadsheet onto MeasuresOffline. With no measures, the user is warned and no
            ' file dialog is shown.
            If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("999"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If
            Message = Nothing
            If _device Is Nothing Then Return

            Dim openFileDlg = New OpenFileDialog With {
                    .InitialDirectory = UserDefaultSaveFolder,
                    .Filter = "Excel files (.xlsx)|*.xlsx"
                    }
            If openFileDlg.ShowDialog Then
                ' The previous log and the column index are cleared before uploading. If the
                ' upload fails, the view is left empty rather than showing stale data.
                DataLog = Nothing
                ColumnIndex = 0
                UserDefaultSaveFolder = Path.GetDirectoryName(openFileDlg.FileName)
                IsBusy = True

                Dim DataLogOffline As DataSet = Nothing
                ' The uploader receives DateFrom and DateTo by reference together with the
                ' measures. It fills DataLogOffline, whose DataLogTable becomes the displayed log.
                Uploader.uploadLogOfflineXls(openFileDlg.FileName,
                                    _user.Culture,
                                    Device,
                                    DateFrom,
                                    DateTo,
                                    MeasuresOffline,
                                    DataLogOffline)

                DataLog = DataLogOffline.Tables("DataLogTable").DefaultView
                ' The imported log is exported again as it was written: a built-in log's measures
                ' are of the built-in Tipo, and a range log's dates are now DateFrom and DateTo.
                _lastMemoryReadingType = If(MeasuresOffline.Any(Function(m) m IsNot Nothing AndAlso m.Tipo.GetValueOrDefault() = MeasureOffline.MEASUREOFFLINE_SPECIAL_TYPES.BUILTIN_DATALOG_MEASURES),
                                            LAST_READING_TYPE.READ_BUILTIN_MEM, LAST_READING_TYPE.READ_EXP_MEM)
                ' Publishes the range and reading type used by DownloadXls_Execute and the chart
                ' window. An imported file can then be exported or charted just like a memory
                ' read.
                Application.InteractionLayer.DateFrom = DateFrom
                Application.InteractionLayer.DateTo = DateTo
                Application.InteractionLayer.MeasureOfflineLastReadingType = _lastMemoryReadingType
                ' Switches the view to the second tab, where the imported log is displayed.
                DataLogSelectedTabIndex = 1
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' IsBusy is cleared in every case, including a cancelled dialog and a failed import.
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' DownloadXls command
    ''' </summary>
    Private _downloadXls As DelegateCommand
    Public ReadOnly Property DownloadXls As DelegateCommand
        Get
            Return _downloadXls
        End Get
    End Property

    Public Function DownloadXls_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DownloadXls_Execute()
        Try
            ' Without loaded data, the command starts a memory read tagged DOWNLOAD_TXT_XLS and
            ' returns at once. No save dialog is shown on this call.
            If DataLog Is Nothing Then
                'leggi i dati dalla memoria e poi scaricali
                GetDataFromMemory(QueueItem.ACTION_TYPE.DOWNLOAD_TXT_XLS)
                Return
            End If

            Dim saveFileDlg = New SaveFileDialog()
            saveFileDlg.InitialDirectory = UserDefaultSaveFolder
            ' The suggested name is the device description, an underscore and the current time as
            ' fourteen digits (yyyyMMddHHmmss).
            saveFileDlg.FileName = String.Format("{0}_{1}", Device.Descrizione,
                                                 String.Format("{0:yyyyMMddHHmmss}", DateTime.Now))
            saveFileDlg.DefaultExt = ".xlsx"
            saveFileDlg.Filter = "Excel files (*.xlsx,*.xls)|*.xlsx;*.xls|Text files (*.txt)|*.txt"
            If saveFileDlg.ShowDialog Then
                UserDefaultSaveFolder = Path.GetDirectoryName(saveFileDlg.FileName)
                ' A text file is written whenever the chosen extension contains "txt". Any other
                ' extension goes through the spreadsheet branches.
                If (Path.GetExtension(saveFileDlg.FileName).Contains("txt")) Then
                    Downloader.downloadLogOfflineTxt(_measuresOffline, DataLog.ToTable, saveFileDlg.FileName)
                Else
                    ' The export format follows the reading type stored in InteractionLayer, not the
                    ' local field. GetDataFromMemory, ImportXls_Execute and ShowChart_Execute copy it
                    ' there.
                    If (Application.InteractionLayer.MeasureOfflineLastReadingType = LAST_READING_TYPE.READ_BUILTIN_MEM) Then
                        Downloader.downloadLogOfflineBuiltInMemXls(_device.IdDispositivo, _measuresOffline, DataLog.ToTable, saveFileDlg.FileName)
                    ElseIf (Application.InteractionLayer.MeasureOfflineLastReadingType = LAST_READING_TYPE.READ_EXP_MEM) Then
                        ' The expansion-memory export reads DateFrom and DateTo from InteractionLayer with
                        ' .Value, so both must have been published by an earlier read, import or chart.
                        Downloader.downloadLogOfflineXls(_device.IdDispositivo, _measuresOffline, DataLog.ToTable, saveFileDlg.FileName, Application.InteractionLayer.DateFrom.Value, Application.InteractionLayer.DateTo.Value)

                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' DownloadTxt command
    ''' </summary>
    Private _downloadTxt As DelegateCommand
    Public ReadOnly Property DownloadTxt As DelegateCommand
        Get
            Return _downloadTxt
        End Get
    End Property

    Public Function DownloadTxt_CanExecute() As Boolean
        Return True
    End Function

    Public Sub DownloadTxt_Execute()

    End Sub

    ''' <summary>
    ''' ShowChart command
    ''' </summary>
    Private _showChart As DelegateCommand
    Public ReadOnly Property ShowChart As DelegateCommand
        Get
            Return _showChart
        End Get
    End Property

    Public Function ShowChart_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' ShowChart_Execute
    ''' </summary>
    Public Sub ShowChart_Execute()
        ' chartIdSaved still holds the Long default of 0 when it is passed to the new Chart. It
        ' only receives the stored chart's id from saveGrafico afterwards.
        Dim chartLog As Chart, chartIdSaved As Long
        Dim chartMisure As ObservableCollection(Of ChartMeasure) = Nothing, color As String = Nothing, bAddMeasure As Boolean = False
        Try
            Message = Nothing
            ' The chart opens only while the device is connected with an OK result and some log
            ' data is loaded. A disconnected device returns silently, while missing data shows a
            ' warning.
            If _device Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            If _dataLog Is Nothing Then
                MessageBox.Show(Application.InteractionLayer.getResource("990"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If

            chartLog = Model.selectGraficoByIdDispositivo(_device.IdDispositivo)
            ' When no chart is stored for this device, one is created, saved, and given one series
            ' per measure that has no Mask. Each series takes its colour from
            ' InteractionLayer.Colors at the measure's IndiceMisura.
            If chartLog Is Nothing Then
                'rileva le misure  
                chartLog = New Chart(chartIdSaved, _device.IdDispositivo, $"{Application.InteractionLayer.getResource("991")} {_device.Descrizione}", _device.Descrizione)
                chartIdSaved = Model.saveGrafico(chartLog)
                chartMisure = New ObservableCollection(Of ChartMeasure)
                For Each misura As MeasureOffline In _measuresOffline
                    If String.IsNullOrEmpty(misura.Mask) Then

                        color = Application.InteractionLayer.Colors(misura.IndiceMisura)
                        ' Each series starts at 0 and ends at the device's maximum for the
                        ' measure's unit, as returned by getMaxValue.
                        chartMisure.Add(New ChartMeasure(chartIdSaved, _device.IdDispositivo, misura.IdMisura, 0, _device.getMaxValue(misura.UM), misura.IndiceMisura, color, misura.Descrizione, misura.UM))
                    End If
                Next
                ' The series are inserted only if at least one unmasked measure exists. Otherwise
                ' the chart is saved with no series.
                If chartMisure IsNot Nothing AndAlso chartMisure.Count > 0 Then
                    Model.insertGraficoMisura(chartIdSaved, chartMisure)
                End If
            Else
                ' With an existing chart, the stored series are brought in line with the current
                ' unmasked measures. Series whose IdMisura is gone are deleted first, then missing
                ' measures are inserted. For example, stored {1,2} with current {2,3} deletes 1
                ' and inserts 3.
                chartMisure = Model.selectGraficoMisuraByIdGrafico(chartLog.IdGrafico, _device.IdDispositivo, _user.Culture)
                'rimuove le misure assenti 
                For Each misuraChart In chartMisure
                    bAddMeasure = False
                    For Each misura As MeasureOffline In _measuresOffline
                        If String.IsNullOrEmpty(misura.Mask) Then

                            If misura.IdMisura = misuraChart.IdMisura Then
                                bAddMeasure = True
                                Exit For
                            End If
                        End If
                    Next
                    If Not bAddMeasure Then
                        ' The deletion only touches the database. chartMisure still lists the
                        ' deleted series, which is harmless because the insert loop below only
                        ' looks up ids that are still present among the current measures.
                        Model.deleteGraficoMisura(chartLog.IdGrafico, misuraChart.IdMisura)
                    End If
                Next
                'aggiunge le misure presenti 
                For Each misura As MeasureOffline In _measuresOffline
                    If String.IsNullOrEmpty(misura.Mask) Then

                        ' Here the colour comes from Model.getColor instead of a direct Colors
                        ' lookup, unlike the new-chart path above.
                        color = Model.getColor(Application.InteractionLayer.Colors, misura.IndiceMisura)
                        bAddMeasure = False
                        For Each misuraChart In chartMisure
                            If misuraChart.IdMisura = misura.IdMisura Then
                                bAddMeasure = True
                                Exit For
                            End If
                        Next
                        If Not bAddMeasure Then
                            Model.insertGraficoMisura(chartLog.IdGrafico, New ChartMeasure(chartLog.IdGrafico, _device.IdDispositivo, misura.IdMisura, 0, _device.getMaxValue(misura.UM), misura.IndiceMisura, color, misura.Descrizione, misura.UM))
                        End If
                    End If
                Next
            End If

            ' The chart window reads the range, the measures and the reading type from
            ' InteractionLayer, so they are published immediately before it opens.
            Application.InteractionLayer.DateFrom = DateFrom
            Application.InteractionLayer.DateTo = DateTo
            Application.InteractionLayer.MeasuresOffline = MeasuresOffline
            Application.InteractionLayer.MeasureOfflineLastReadingType = _lastMemoryReadingType
            Application.InteractionLayer.openWindow(GetType(ViewChartBoard))

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _setClock As DelegateCommand
    Public ReadOnly Property SetClock As DelegateCommand
        Get
            Return _setClock
        End Get
    End Property
    Public Function SetClock_CanExecute() As Boolean
        Return True
    End Function
    Public Sub SetClock_Execute()
        Try
            Message = Nothing
            If _device Is Nothing OrElse
               _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            ' Setting the clock requires a loaded measure list. Without one, the user is warned
            ' and nothing is queued.
            If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("970"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If
            Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_CLOCK)

            _requestQueue.enqueue(qItem)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _setLoopStop As DelegateCommand
    Public ReadOnly Property SetLoopStop As DelegateCommand
        Get
            Return _setLoopStop
        End Get
    End Property
    Public Function SetLoopStop_CanExecute() As Boolean
        Return True
    End Function
    Public Sub SetLoopStop_Execute()
        Dim setValue As Nullable(Of Integer)
        Try
            Message = Nothing
            If _device Is Nothing OrElse
               _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("970"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If

            ' The dialog offers the data-log type choices. Its Value is read after ShowDialog
            ' returns and before the dialog is closed.
            Dim dlgMessage As New ViewMessageBox With {.ListType = ViewModelMessageBox.LIST_TYPE.DATA_LOG_TYPE, .Question = Application.InteractionLayer.getResource("967")}
            dlgMessage.ShowDialog()
            setValue = dlgMessage.Value
            dlgMessage.Close()

            ' Take action.
            If setValue Is Nothing Then Return

            Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_TYPE)
            qItem.ValueInteger = setValue
            ' The selected choice travels to the queue as ValueInteger on a LOG_OFFLINE_SET_TYPE
            ' item.
            _requestQueue.enqueue(qItem)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Dim _setStart As DelegateCommand
    Public ReadOnly Property SetStart As DelegateCommand
        Get
            Return _setStart
        End Get
    End Property
    Public Function SetStart_CanExecute() As Boolean
        Return True
    End Function
    Public Sub SetStart_Execute()
        Dim setValue As Nullable(Of Integer), setValue2 As Nullable(Of Integer)
        Try
            Message = Nothing
            If _device Is Nothing OrElse
               _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("970"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Return
            End If

            Dim dlgMessage As New ViewMessageBox With {.ListType = ViewModelMessageBox.LIST_TYPE.DATA_LOG_START, .Question = Application.InteractionLayer.getResource("971")}
            ' Besides the start choice, the dialog also asks for an integer. Only the choice is
            ' required: the integer may still be Nothing and is queued as it is.
            dlgMessage.QuestionInteger = Application.InteractionLayer.getResource("1034")
            dlgMessage.ShowDialog()
            setValue = dlgMessage.Value
            setValue2 = dlgMessage.IntegerValue
            dlgMessage.Close()

            ' Take action.
            If setValue Is Nothing Then Return

            Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_START_TYPE)
            qItem.ValueInteger = setValue
            qItem.ValueInteger2 = setValue2
            _requestQueue.enqueue(qItem)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' LoadWaveform command
    ''' </summary>
    Private _loadWaveform As DelegateCommand
    Public ReadOnly Property LoadWaveform As DelegateCommand
        Get
            Return _loadWaveform
        End Get
    End Property

    Public Function LoadWaveform_CanExecute() As Boolean
        Return True
    End Function

    Public Sub LoadWaveform_Execute()
        Try
            Message = Nothing

            ' Unlike the other commands, this one also requires an open channel. Any failed
            ' condition shows the same warning.
            If _device Is Nothing OrElse Not _device.IsChannelOpen OrElse _channelClass Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                MessageBox.Show(Application.InteractionLayer.getResource("20077"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                Return
            End If

            Application.InteractionLayer.openWindow(GetType(ViewWaveform))

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#Region "DateTime command"
    ''' <summary>
    ''' SetDaylightSavingTime command
    ''' </summary>
    Private _setDaylightSavingTime As DelegateCommand
    Public ReadOnly Property SetDaylightSavingTime As DelegateCommand
        Get
            Return _setDaylightSavingTime
        End Get
    End Property

    Public Function SetDaylightSavingTime_CanExecute() As Boolean
        Return True
    End Function

    Public Sub SetDaylightSavingTime_Execute()
        Try
            ' Reset at the start. An early return when disconnected therefore leaves the flag
            ' False.
            _sendDSTWithConfig = False
            Message = Nothing
            If _device Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            If MessageBox.Show(Application.InteractionLayer.getResource("20082"),
                Application.InteractionLayer.ApplicationTitle,
                        MessageBoxButton.YesNo,
                        MessageBoxImage.Question) = MessageBoxResult.Yes Then

                Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME)
                ' The item carries the current LogDaylightSavingTimeEnabled value as it stands
                ' when the user answers Yes.
                qItem.DayLightSavingTime = LogDaylightSavingTimeEnabled

                _requestQueue.enqueue(qItem)

            Else
                'non aggiornare
                _sendDSTWithConfig = True
            End If


        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub


    ''' <summary>
    ''' SetSyncWithClock command
    ''' </summary>
    Private _setSyncWithClock As DelegateCommand
    Public ReadOnly Property SetSyncWithClock As DelegateCommand
        Get
            Return _setSyncWithClock
        End Get
    End Property

    Public Function SetSyncWithClock_CanExecute() As Boolean
        Return True
    End Function

    Public Sub SetSyncWithClock_Execute()
        Try
            ' Reset at the start, so an early return when disconnected leaves the flag False.
            _sendSWCWithConfig = False
            Message = Nothing
            If _device Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                Return
            End If

            If MessageBox.Show(Application.InteractionLayer.getResource("20082"),
                Application.InteractionLayer.ApplicationTitle,
                        MessageBoxButton.YesNo,
                        MessageBoxImage.Question) = MessageBoxResult.Yes Then

                Dim qItem As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_SYNC_WITH_CLOCK)
                qItem.SyncWithClock = LogSyncWithClockEnabled

                _requestQueue.enqueue(qItem)

            Else
                'non aggiornare
                _sendSWCWithConfig = True
            End If


        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#End Region '"DateTime command"

#End Region '"DelegateCommand"

#Region "====HELPER METHOD"

    ''' <summary>
    ''' Queues an expansion-memory read for the range DateFrom to DateTo. The action type tells the
    ''' queue whether this is a plain data read or a read that precedes a download.
    ''' </summary>
    Private Sub SendRequestToReadEXPMemory(readingType As QueueItem.ACTION_TYPE)
        Dim qItem As QueueItem = Nothing

        ' An end date is required, otherwise the user is warned and nothing is queued. DateFrom
        ' has no such check and is passed on even when empty.
        If Not DateTo.HasValue Then
            MessageBox.Show(Application.InteractionLayer.getResource("965"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
            Return
        End If

        IsBusy = True

        qItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SETTING_READING)
        qItem.DateFrom = DateFrom
        qItem.DateTo = IIf(Not DateTo.HasValue, DateTime.Now, DateTo)
        qItem.ActionType = readingType
        ' The number of measures to read is taken from the current measure list, so that list must
        ' already be loaded when this is called.
        qItem.NumMeasures = _measuresOffline.Count

        _requestQueue.enqueue(qItem)
    End Sub

    ''' <summary>
    ''' Chooses which memory to read from the device's two flags and queues the matching request. On
    ''' the paths that reach the end, it publishes the range and the reading type to
    ''' InteractionLayer for export and charting. Every early Return skips that publishing step.
    ''' </summary>
    Private Sub GetDataFromMemory(Optional readingType As QueueItem.ACTION_TYPE =
                                      QueueItem.ACTION_TYPE.DOWNLOAD_DATA)
        Dim qItem As QueueItem = Nothing
        Try
            ColumnIndex = 0
            Message = Nothing
            ' The device, the channel and an OK communication result are all required before any
            ' read. Otherwise the user gets a warning and nothing is queued.
            If _device Is Nothing Or
               _channelClass Is Nothing OrElse
                _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
                MessageBox.Show(Application.InteractionLayer.getResource("20094"),
                                        Application.InteractionLayer.ApplicationTitle,
                                        MessageBoxButton.OK,
                                        MessageBoxImage.Warning)

                Return
            End If

            If _device.DatalogIntegrato = 1 AndAlso _device.Log = 0 Then
                'solo datalog MT33 integrato 
                If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                    MeasuresOffline = Model.selectMisureOfflineByTipo(_device.IdDispositivo,
                                                                      5,
                                                                      _user.Culture)
                End If
                ' CheckMeasuresConfig returns False silently when disconnected and with a warning
                ' when there are no measures. In both cases no reading type is recorded and
                ' nothing is queued.
                If Not CheckMeasuresConfig() Then Return

                _lastMemoryReadingType = LAST_READING_TYPE.READ_BUILTIN_MEM
                IsBusy = True

                qItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING)
                qItem.ActionType = readingType
                qItem.MeasuresOffline = _measuresOffline
                _requestQueue.enqueue(qItem)
            ElseIf _device.DatalogIntegrato = 1 AndAlso _device.Log = 1 Then
                'datalog MT33 integrato e dispositivo con datalog
                If MessageBox.Show(Application.InteractionLayer.getResource("20086"),
                                   Application.InteractionLayer.ApplicationTitle,
                                   MessageBoxButton.YesNo,
                                   MessageBoxImage.Question) = MessageBoxResult.Yes Then
                    ' read built-in memory 
                    If _lastMemoryReadingType <> LAST_READING_TYPE.READ_BUILTIN_MEM Then
                        MeasuresOffline = Model.selectMisureOfflineByTipo(_device.IdDispositivo,
                                                                          5,
                                                                          _user.Culture)
                    End If
                    ' The list can still be empty after the reload. In that case the user is
                    ' warned and no read is queued.
                    If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                        MessageBox.Show(Application.InteractionLayer.getResource("999"),
                                        Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                        Return
                    End If

                    _lastMemoryReadingType = LAST_READING_TYPE.READ_BUILTIN_MEM
                    IsBusy = True

                    qItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_BUILTIN_MEM_READING)
                    qItem.ActionType = readingType
                    qItem.MeasuresOffline = _measuresOffline
                    _requestQueue.enqueue(qItem)
                Else
                    ' read explorable memory remote 
                    If _lastMemoryReadingType <> LAST_READING_TYPE.READ_EXP_MEM Then
                        _measuresOffline = Nothing
                        MessageBox.Show(Application.InteractionLayer.getResource("999"),
                                        Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                        Return
                    End If
                    ' send request to read explorable memory
                    _lastMemoryReadingType = LAST_READING_TYPE.READ_EXP_MEM
                    ' SendRequestToReadEXPMemory can return without queuing when DateTo is empty.
                    ' Control still returns here normally, so the range and the reading type are
                    ' published below anyway.
                    SendRequestToReadEXPMemory(readingType)
                End If
            Else
                ' Every device without built-in memory takes this path, whatever its Log flag, and
                ' is read from the expansion memory once measures exist.
                If Not CheckMeasuresConfig() Then Return

                _lastMemoryReadingType = LAST_READING_TYPE.READ_EXP_MEM
                ' send request to read explorable memory
                SendRequestToReadEXPMemory(readingType)

            End If

            Application.InteractionLayer.DateFrom = DateFrom
            Application.InteractionLayer.DateTo = DateTo
            Application.InteractionLayer.MeasureOfflineLastReadingType = _lastMemoryReadingType

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
    ''' <summary>
    ''' Shared guard for reads. It is silent when disconnected and warns only about a missing
    ''' measure list.
    ''' </summary>
    Private Function CheckMeasuresConfig() As Boolean
        Message = Nothing

        If _device Is Nothing OrElse
           _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_OK Then
            Return False
        End If
        If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
            MessageBox.Show(Application.InteractionLayer.getResource("999"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
            Return False
        End If

        Return True
    End Function

    Public Sub ApplyConversionToDatalog(misura As MeasureOffline)
        Try
            For Each col As DataColumn In DataLog.ToTable.Columns
                If misura.Descrizione = col.ColumnName Then
                    For Each row As DataRow In DataLog.ToTable.Rows
                    Next
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Converts a value according to the unit name, compared without regard to case after ToUpper.
    ''' For example, 10 with "psi" gives 145.038, and 100 with "BAR" gives about 6.8947. Any other
    ''' unit returns 0 rather than the input value. A Nothing unit throws inside the Try, so the
    ''' error is logged and 0 is returned.
    ''' </summary>
    Public Function ApplyConversion(value As Double, unit As String) As Double
        Dim result As Double = 0
        Try
            Select Case unit.ToUpper
                Case "PSI"
                    result = value * 14.5038
                Case "BAR"
                    result = value * 0.06894744825494009
                Case Else
                    'resta 0
            End Select

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
        Return result
    End Function

#End Region

End Class
