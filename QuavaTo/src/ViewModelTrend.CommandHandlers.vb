' Command handlers for the trend view. One handler refreshes eight text readouts and the plot when
' new measures arrive, and enables Start after a successful device read. Other handlers connect to
' or disconnect from the device, start and stop plotting, and export the chart as PNG, Excel or a
' zip file. The handlers share _device, PlotModel, _requestQueue, _timer and
' UserDefaultSaveFolder. Work reaches the device only by enqueuing QueueItem requests. Every
' Execute handler shown, except the one-line StopPlot_Execute, catches and logs its own
' exceptions, so the UI thread never sees them.
#Region " Imports "
Imports System.ComponentModel
Imports System.Web.Script.Serialization
Imports OxyPlot
Imports OxyPlot.Series
Imports OxyPlot.Axes
Imports System.IO
Imports System.Threading
Imports OxyPlot.Annotations
Imports OxyPlot.Wpf
Imports System.Collections.ObjectModel
Imports System.Windows
Imports Microsoft.Win32
Imports Common

#End Region ' Imports

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

#Region " Fields "
#End Region ' Fields

#Region " Methods "

    ''' <summary>
    ''' handles the property change notifications raised by this object
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Public Sub GetNotifyEventFromBaseClass(sender As Object, e As PropertyChangedEventArgs) Handles Me.PropertyChanged
        Try
            ' Runs for every PropertyChanged raised by this object, but only "TrendingMeasures"
            ' and "Device" are acted on; any other property name falls through without effect.
            If e.PropertyName = "TrendingMeasures" Then
                'aggiorna la dashboards misure on monitor
                'monitor incoming data
                If Not TrendingMeasures Is Nothing AndAlso TrendingMeasures.Count > 0 Then
                    ' When TrendingMeasures is Nothing or empty, nothing here runs, so the
                    ' readouts keep their previous text and the plot is not refreshed. Each slot
                    ' looks up its selected measure by IdMisura, and any comma in the value
                    ' becomes a point before the unit is appended, e.g. "12,5" with UM "bar" shows
                    ' as "12.5 bar".
                    If TrendingMeasures.ContainsKey(TrendingMeasure1Selected.IdMisura) Then
                        TrendingMeasure1Value = TrendingMeasures(TrendingMeasure1Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure1Selected.IdMisura).UM
                    Else
                        ' Clears the readout when the selected measure is absent from the latest
                        ' set, so a stale value is not left on screen.
                        TrendingMeasure1Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure2Selected.IdMisura) Then
                        TrendingMeasure2Value = TrendingMeasures(TrendingMeasure2Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure2Selected.IdMisura).UM
                    Else
                        TrendingMeasure2Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure3Selected.IdMisura) Then
                        TrendingMeasure3Value = TrendingMeasures(TrendingMeasure3Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure3Selected.IdMisura).UM
                    Else
                        TrendingMeasure3Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure4Selected.IdMisura) Then
                        TrendingMeasure4Value = TrendingMeasures(TrendingMeasure4Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure4Selected.IdMisura).UM
                    Else
                        TrendingMeasure4Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure5Selected.IdMisura) Then
                        TrendingMeasure5Value = TrendingMeasures(TrendingMeasure5Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure5Selected.IdMisura).UM
                    Else
                        TrendingMeasure5Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure6Selected.IdMisura) Then
                        TrendingMeasure6Value = TrendingMeasures(TrendingMeasure6Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure6Selected.IdMisura).UM
                    Else
                        TrendingMeasure6Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure7Selected.IdMisura) Then
                        TrendingMeasure7Value = TrendingMeasures(TrendingMeasure7Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure7Selected.IdMisura).UM
                    Else
                        TrendingMeasure7Value = String.Empty
                    End If
                    If TrendingMeasures.ContainsKey(TrendingMeasure8Selected.IdMisura) Then
                        TrendingMeasure8Value = TrendingMeasures(TrendingMeasure8Selected.IdMisura).Value.ToString().Replace(",", ".") & " " & TrendingMeasures(TrendingMeasure8Selected.IdMisura).UM
                    Else
                        TrendingMeasure8Value = String.Empty
                    End If

                    'trend monitor
                    LoadPlotModelData()
                    ' The plot is reloaded and then updated only after all eight readouts are set;
                    ' an exception in any slot above skips the remaining slots and both plot
                    ' calls.
                    UpdatePlotModelData()
                End If
            ElseIf e.PropertyName = "Device" Then
                ' Only a positive last-read result is acted on; any other result leaves the combo
                ' selections and IsStartEnabled unchanged.
                If Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ESITO_POSITIVO Then
                    '--> Inizializzazione misure da plottare con quelle di default 
                    ' Quando c'è un cambio dispositivo
                    If _idCurrentDeviceConnected <> _device.IdDispositivo Then
                        'ho cambiato dispositivo
                        LoadComboBoxSelectedValues()
                    End If
                    ' Start is enabled after every successful read, whether or not the device
                    ' changed; combo selections are reloaded only when IdDispositivo differs from
                    ' _idCurrentDeviceConnected.
                    IsStartEnabled = True
                End If
            End If
        Catch ex As Exception
            ' Logs the calling method name, the message, a line break and the stack trace; the
            ' exception is then swallowed.
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                      ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' DeviceSelect_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function DeviceSelect_CanExecute() As Boolean
        ' Always enabled; the real checks happen inside DeviceSelect_Execute.
        Return True
    End Function
    ''' <summary>
    ''' DeviceSelect_Execute
    ''' </summary>
    Public Sub DeviceSelect_Execute()
        Try
            ' Without a device the command does nothing.
            If _device Is Nothing Then Return
            ' Works as a toggle. If the last read has any result, positive or negative, the device
            ' is treated as connected, so plotting stops and the device disconnects. Any other
            ' status takes the connect path below.
            If Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ESITO_NEGATIVO Or Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ESITO_POSITIVO Then
                ' The running flag is cleared before the plotting stop and the disconnect, in that
                ' order.
                IsGraphRunning = False
                StopPlottingData(True)
                disconnect(False)
            Else
                'se la lista è vuota oppure
                'se la lista contiene misure di un altro dispositivo
                If (_trendingMeasuresFullToShow Is Nothing OrElse
                    _trendingMeasuresFullToShow.Count = 0 OrElse
                    (_trendingMeasuresFullToShow.Count > 0 AndAlso _trendingMeasuresFullToShow.FirstOrDefault.IdDispositivo <> _device.IdDispositivo)) Then

                    'ricostruisce le misure di un device appena connesso
                    GetExetendedObservableMeasures()
                End If

                ' On the connect path the extended measure list is rebuilt first, but only when it
                ' is empty or its first entry belongs to a different device. Only the first
                ' entry's IdDispositivo is checked.
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                ' The keep-alive request is queued only on the connect path, after connect
                ' returns.
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                _requestQueue.enqueue(item)

            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' StartPlot_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function StartPlot_CanExecute() As Boolean
        ' Always enabled; preconditions are checked inside StartPlot_Execute.
        Return True
    End Function

    ''' <summary>
    ''' START LOAD MEASURES
    ''' </summary>
    Public Sub StartPlot_Execute()
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            ' All four conditions must hold, checked in order with short-circuit evaluation: a
            ' device, an open channel, at least one shown measure and measures ready to plot.
            If _device IsNot Nothing AndAlso
               _device.IsChannelOpen AndAlso
               TrendingMeasuresShown.Count > 0 AndAlso
               IsMeasuresReadyToPlot() Then

                For Each measureItem In TrendingMeasuresShown
                    ' Saves the settings of each shown measure before plotting starts; an empty
                    ' unit is stored as NO_UM. Each Tag must be a TrendGraphSettings, otherwise
                    ' CType throws and the plot never starts.
                    UpdateSaveMeasureSettings(CType(measureItem.Tag, TrendGraphSettings).IdComboSelector, If(measureItem.UM = "", NO_UM, measureItem.UM), measureItem, CType(measureItem.Tag, TrendGraphSettings))
                Next

                ' The running state disables both Save and Start until the plot is stopped.
                Me.IsGraphRunning = True
                Me.IsGraphSaveEnabled = False
                Me.IsStartEnabled = False
                ' The model is emptied in order (annotations, series, axis reset, axis removal) so
                ' SetUpPlotModel rebuilds axes and series from nothing.
                If Not PlotModel.Annotations Is Nothing Then PlotModel.Annotations.Clear()
                PlotModel.Series.Clear()
                PlotModel.ResetAllAxes()
                PlotModel.Axes.Clear()
                SetUpPlotModel()
                ' Panning on the time axis is disabled while data streams in. SetUpPlotModel must
                ' create an axis keyed "xAxis", otherwise FirstOrDefault returns Nothing and this
                ' line throws.
                PlotModel.Axes.FirstOrDefault(Function(ax) ax.Key = "xAxis").IsPanEnabled = False


                'inizializza lista delle misure
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.TREND_LOAD_MEASURES)
                ' The request carries the TrendingMeasuresShown collection that the load request
                ' works from.
                item.TrendingMeasures = TrendingMeasuresShown

                '--> Inizio caricamento misure
                If _timeDurationInSec > 0 Then
                    ' The second counter and timer run only when a positive duration is set; a
                    ' zero duration means no timer.
                    _timerSecondCounter = 0
                    ' The timer is created and its Tick handler attached only once, so restarting
                    ' the plot reuses it without a second subscription.
                    If _timer Is Nothing Then
                        _timer = New System.Windows.Threading.DispatcherTimer()
                        AddHandler _timer.Tick, AddressOf Timer_Tick
                    End If
                    ' Ticks once per second, so Timer_Tick runs about once per elapsed second.
                    _timer.Interval = TimeSpan.FromSeconds(1)
                    _timer.Start()
                End If

                ' The load request is enqueued last, after the plot model and the timer are ready.
                _requestQueue.enqueue(item)
            ElseIf Not IsMeasuresReadyToPlot() Then
                ' Only the not-ready case shows an error. A missing device, a closed channel or an
                ' empty measure list fail silently.
                MessageBox.Show(Application.InteractionLayer.getResource("20041"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' StopPlot_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function StopPlot_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' STOP LOAD
    ''' </summary>
    Public Sub StopPlot_Execute()
        ' Delegates to StopPlotAutoCommand, which also handles any exceptions.
        StopPlotAutoCommand()
    End Sub

    ''' <summary>
    ''' SaveGraph_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function SaveGraph_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' SaveGraph_Execute
    ''' </summary>
    Public Sub SaveGraph_Execute()
        Try
            ' Logs how many series are being exported.
            _log.Info(Me.PlotModel.Series.Count)
            Dim dialog As FileDialog = New SaveFileDialog()

            dialog.InitialDirectory = UserDefaultSaveFolder
            ' The default name has the form yyyyMMddHHmmss_<CodiceModello>_TrendGraph.png.
            dialog.FileName = $"{DateTime.Now:yyyyMMddHHmmss}_{_device.CodiceModello}_TrendGraph.png"
            dialog.DefaultExt = ".png"
            dialog.Filter = "PNG images (*.png)|*.png"
            ' ShowDialog returns a nullable Boolean; only an explicit confirmation equals True, so
            ' cancelling exports nothing and keeps the stored folder.
            If dialog.ShowDialog() = True Then
                ' Remembers the chosen folder as the starting directory for later save dialogs.
                UserDefaultSaveFolder = Path.GetDirectoryName(dialog.FileName)
                ' Renders the current model to a 1920x1080 PNG with a white background at 96 dpi.
                PngExporter.Export(Me.PlotModel, dialog.FileName, 1920, 1080, OxyColors.White, 96)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                      ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' ResetYAxe_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function ResetYAxe_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' ResetYAxe_Execute
    ''' </summary>
    Public Sub ResetYAxe_Execute()
        Try
            'reset YAxis
            For Each ax In PlotModel.Axes
                ' Every axis whose key contains "yAxis" is reset, so this covers several y axes at
                ' once.
                If ax.Key.Contains("yAxis") Then
                    ax.Reset()
                End If
            Next

            'reset xAxis solo quando il grafico è stoppato   quando xio faccio un click su stop
            ' se premo start il grafico parte a fare il disegno fino a che non rimuovo un forzo stop 
            ' disegna dal mio punto precedente in poi 
            If IsStartEnabled OrElse (Not IsStartEnabled And Not IsStopEnabled) Then

                ' The time axes are reset only when Start is enabled, or when Start and Stop are
                ' both disabled. Keys containing "xAxis" also match "xAxisSec".
                For Each ax In PlotModel.Axes
                    If ax.Key.Contains("xAxis") Then
                        ax.Reset()
                    End If
                Next
            End If
            If Not _isGraphRunning Then
                ' The plot is redrawn here only when the graph is not running.
                PlotModel.InvalidatePlot(True)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    '''ExportGraphDataToXls_CanExecute 
    ''' </summary>
    ''' <returns></returns>
    Public Function ExportGraphDataToXls_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    '''ExportGraphDataToXls_Execute 
    ''' </summary>
    Public Sub ExportGraphDataToXls_Execute()
        Try
            Dim dialog As FileDialog = New SaveFileDialog()
            dialog.InitialDirectory = UserDefaultSaveFolder
            ' The default name has the form yyyyMMddHHmmss_<CodiceModello>_TrendData.xlsx.
            dialog.FileName = $"{DateTime.Now:yyyyMMddHHmmss}_{_device.CodiceModello}_TrendData.xlsx"

            dialog.DefaultExt = ".xlsx"
            dialog.Filter = "Excel files (*.xlsx)|*.xlsx"
            If dialog.ShowDialog() = True Then
                UserDefaultSaveFolder = Path.GetDirectoryName(dialog.FileName)

                ' When a secondary time axis is present a warning is shown, but the export still
                ' goes ahead.
                If PlotModel.Axes.FirstOrDefault(Function(x) x.Key.Contains("xAxisSec")) IsNot Nothing Then
                    MessageBox.Show(Application.InteractionLayer.getResource("20067"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                End If

                ' The Excel writer reports failure through its Boolean result, which triggers the
                ' error message.
                If Not Downloader.downloadTrendSeriesXls(Me.PlotModel.Series, Me.Device.CodiceModello, Me.Device.IdModello, dialog.FileName) Then
                    MessageBox.Show(Application.InteractionLayer.getResource("20066"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try

    End Sub
    ''' <summary>
    ''' SaveChartsData_CanExecute
    ''' </summary>
    ''' <returns></returns>
    Public Function SaveChartsData_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' SaveChartsData_Execute
    ''' </summary>
    Public Sub SaveChartsData_Execute()
        ' Declared outside the Try block, so both keep their initial values if construction or
        ' serialization throws.
        Dim trendSettingsContainer As TrendSettingContainer = Nothing
        Dim finalSerializedTrendXml As String = String.Empty
        Try
            ' Built from the device's trend measure settings list and serialized to XML before the
            ' dialog opens, so this work runs even if the user cancels.
            trendSettingsContainer = New TrendSettingContainer(Me.Device.TrendMeasureSettingsList)

            finalSerializedTrendXml = SerializeTrendSettings(trendSettingsContainer)
            ' Writes the full generated XML to the info log.
            _log.Info($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)} XML settings generato {finalSerializedTrendXml}")

            Dim dialog As FileDialog = New SaveFileDialog()
            dialog.InitialDirectory = UserDefaultSaveFolder
            ' The default name has the form yyyyMMddHHmmss_<CodiceModello>_TrendData.zip.
            dialog.FileName = $"{DateTime.Now:yyyyMMddHHmmss}_{_device.CodiceModello}_TrendData.zip"
            dialog.DefaultExt = ".zip"
            dialog.Filter = "Zip files (*.zip)|*.zip"
            If dialog.ShowDialog() = True Then
                UserDefaultSaveFolder = Path.GetDirectoryName(dialog.FileName)
                ' Passes the plot series together with the serialized settings XML; the result of
                ' the call is not checked.
                Downloader.downloadTrendSeriesCsv(Me.PlotModel.Series, finalSerializedTrendXml, Me.Device.CodiceModello, Me.Device.IdModello, dialog.FileName)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}",
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod),
                                     ex.Message,
                                     vbCrLf,
                                     ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Always enabled.
    ''' </summary>
    Public Function LoadChartsData_CanExecute() As Boolean
        Return True
    End Function

#End Region ' Methods end

End Class
