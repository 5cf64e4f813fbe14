' Drives the waveform screen with three OxyPlot models, PlotModelL1/L2/L3, each given fixed axes
' and filled with one line series from the selected WaveForm's OndaL1/L2/L3DataPoints. Device work
' goes through _requestQueue as QueueItems. Construction and ReadAllWaveforms enqueue a
' LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM request carrying the FORME_D_ONDA offline measures.
' Selecting or refreshing a waveform enqueues LOG_OFFLINE_READ_WAVEFORM for its index. A waveform
' that already holds data is plotted at once; otherwise the charts are drawn when it raises
' PropertyChanged for IsEmpty with IsEmpty now False.
Imports OxyPlot
Imports OxyPlot.Series
Imports OxyPlot.Axes
Imports System.Collections.ObjectModel
Imports System.Windows
Imports Common
Imports Common.Constants

Public Class ViewModelWaveform
    Inherits BaseViewModel

    Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    'ISTANZA SERIE GRAFICO
    Private _plotModelL1 As PlotModel
    Private _plotModelL2 As PlotModel
    Private _plotModelL3 As PlotModel

    ''' <summary>
    ''' Declared WithEvents so GetNotifyEventFromBaseClass follows whichever WaveForm is assigned,
    ''' detaching from the previous one on reassignment.
    ''' </summary>
    Private WithEvents _waveform As WaveForm

    ''' <summary>
    ''' Both commands always report CanExecute True, so their Execute methods do their own checks.
    ''' </summary>
    Private _updateRefreshWaveform As DelegateCommand
    Private _readAllWaveforms As DelegateCommand


    Public Sub New()
        MyBase.New(NameOf(ViewModelWaveform), Application.InteractionLayer.getResource("20076"))

        Try
            _updateRefreshWaveform = New DelegateCommand(AddressOf UpdateRefreshWaveform_Execute, AddressOf UpdateRefreshWaveform_CanExecute)
            _readAllWaveforms = New DelegateCommand(AddressOf ReadAllWaveforms_Execute, AddressOf ReadAllWaveforms_CanExecute)

            ' SetUpPlotModel is called only here, so each model gets its two axes exactly once;
            ' later code only swaps Series.
            PlotModelL1 = New PlotModel
            PlotModelL1.Title = Application.InteractionLayer.getResource("287")
            PlotModelL2 = New PlotModel
            PlotModelL2.Title = Application.InteractionLayer.getResource("288")
            PlotModelL3 = New PlotModel
            PlotModelL3.Title = Application.InteractionLayer.getResource("289")
            SetUpPlotModel(PlotModelL1)
            SetUpPlotModel(PlotModelL2)
            SetUpPlotModel(PlotModelL3)

            'INIT ONDE
            If _device IsNot Nothing Then
                ' IsBusy is set True here and nowhere in this class set back; unlike
                ' ReadAllWaveforms_Execute, this request carries no NumWaveFormToRead.
                Me.IsBusy = True
                Dim misureOffline As ObservableCollection(Of MeasureOffline) = Nothing
                Dim itemToInvoke As QueueItem
                ' The device's stored offline measures of the waveform type are fetched, passing
                ' the user's culture, and attached to the queued request.
                misureOffline = Model.selectMisureOfflineByTipo(_device.IdDispositivo, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA, _user.Culture)
                itemToInvoke = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM)
                itemToInvoke.MeasuresOffline = misureOffline
                If itemToInvoke IsNot Nothing Then
                    _requestQueue.enqueue(itemToInvoke)
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

    End Sub

    Public ReadOnly Property UpdateRefreshWaveform() As DelegateCommand
        Get
            Return _updateRefreshWaveform
        End Get
    End Property

    Public ReadOnly Property ReadAllWaveforms As DelegateCommand
        Get
            Return _readAllWaveforms
        End Get
    End Property

    Public Property PlotModelL1() As PlotModel
        Get
            Return _plotModelL1
        End Get
        Set(value As PlotModel)
            _plotModelL1 = value
            RaisePropertyChanged("PlotModelL1")
        End Set
    End Property

    Public Property PlotModelL2() As PlotModel
        Get
            Return _plotModelL2
        End Get
        Set(value As PlotModel)
            _plotModelL2 = value
            RaisePropertyChanged("PlotModelL2")
        End Set
    End Property

    Public Property PlotModelL3() As PlotModel
        Get
            Return _plotModelL3
        End Get
        Set(value As PlotModel)
            _plotModelL3 = value
            RaisePropertyChanged("PlotModelL3")
        End Set
    End Property


    Public Property Waveform As WaveForm
        Get
            Return _waveform
        End Get
        Set(value As WaveForm)
            ' The field is assigned first because LoadingSelectedWF reads _waveform, not its
            ' argument; assigning Nothing skips loading and leaves the charts unchanged, and the
            ' notification is raised only after loading has started.
            _waveform = value
            If _waveform IsNot Nothing Then
                LoadingSelectedWF()
            End If
            RaisePropertyChanged("Waveform")
        End Set
    End Property

    Public Function UpdateRefreshWaveform_CanExecute() As Boolean
        Return True
    End Function

    Public Sub UpdateRefreshWaveform_Execute()
        Try
            ' Proceeds only with a device whose channel is open, a channel class, and a successful
            ' last read; otherwise it warns and opens the log window.
            If _device Is Nothing OrElse
               _device.IsChannelOpen = False OrElse
               _channelClass Is Nothing OrElse
               _device.EsitoUltimaLettura <> COMMUNICATION_STATUS.COMMUNICATION_SUCCESS Then
                MessageBox.Show(Application.InteractionLayer.getResource("20077"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewLog))
            Else
                ' With nothing selected, the first list entry is picked through the Waveform
                ' property so its setter starts loading; with a selection, the waveform is re-read
                ' from the device even if it has data; no selection and an empty list does
                ' nothing.
                If _waveform Is Nothing AndAlso
                   _waveforms IsNot Nothing AndAlso
                   _waveforms.WaveFormList IsNot Nothing AndAlso
                   _waveforms.WaveFormList.Count > 0 Then
                    'selected the First
                    Waveform = _waveforms.WaveFormList.Item(0)

                ElseIf _waveform IsNot Nothing Then
                    LoadingSelectedWF(True)
                End If

            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Public Function ReadAllWaveforms_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ReadAllWaveforms_Execute()
        Try
            ' Without a device nothing happens; otherwise NumWaveFormToRead is set to 255, the
            ' request is queued and all three charts are emptied so the previous curves disappear.
            If _device IsNot Nothing Then
                Me.IsBusy = True
                Dim misureOffline As ObservableCollection(Of MeasureOffline) = Nothing
                Dim itemToInvoke As QueueItem
                misureOffline = Model.selectMisureOfflineByTipo(_device.IdDispositivo, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA, _user.Culture)
                itemToInvoke = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_BASE_ADDRESS_WAVEFORM)
                'number Ond
                itemToInvoke.NumWaveFormToRead = 255
                itemToInvoke.MeasuresOffline = misureOffline
                If itemToInvoke IsNot Nothing Then
                    _requestQueue.enqueue(itemToInvoke)
                End If

                'clear the list of onde
                PlotModelL1.Series.Clear()
                ' InvalidatePlot(True) makes OxyPlot re-read series data before redrawing, needed
                ' after Series changed.
                PlotModelL1.InvalidatePlot(True)
                PlotModelL2.Series.Clear()
                PlotModelL2.InvalidatePlot(True)
                PlotModelL3.Series.Clear()
                PlotModelL3.InvalidatePlot(True)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' An empty waveform or a forced refresh enqueues a read of that one waveform using the base
    ''' address and starting complex measure from _waveforms; otherwise the loaded points are
    ''' plotted directly.
    ''' </summary>
    Private Sub LoadingSelectedWF(Optional forceReadingFromDevice As Boolean = False)
        Dim itemToInvoke As QueueItem = Nothing
        Try
            If _waveform IsNot Nothing Then

                If _waveform.IsEmpty OrElse forceReadingFromDevice Then
                    itemToInvoke = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM)
                    ' CByte throws OverflowException for an index outside 0 to 255, as does a
                    ' Nothing _waveforms on the next lines; either is logged, nothing is queued
                    ' and IsBusy is left as it was.
                    itemToInvoke.NumWaveFormToRead = CByte(_waveform.IndexOnda)
                    itemToInvoke.BaseWaveFormAddress = _waveforms.BaseAddress
                    itemToInvoke.ComplexMeasure = _waveforms.StartComplexMeasure
                    Me.IsBusy = True
                    If itemToInvoke IsNot Nothing Then
                        _requestQueue.enqueue(itemToInvoke)
                    End If
                Else
                    LoadingSeries()
                End If
            Else
                MessageBox.Show(Application.InteractionLayer.getResource("20079"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                disconnect(False)
                Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewLog))
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Each chart is cleared before its series is added, so it holds at most one series. A Nothing
    ''' _waveform throws after only the first chart is cleared, leaving the other two with their
    ''' earlier curves.
    ''' </summary>
    Private Sub LoadingSeries()
        Try
            PlotModelL1.Series.Clear()
            LoadPlotModelData(PlotModelL1, _waveform.OndaL1DataPoints)
            PlotModelL1.InvalidatePlot(True)
            PlotModelL2.Series.Clear()
            LoadPlotModelData(PlotModelL2, _waveform.OndaL2DataPoints)
            PlotModelL2.InvalidatePlot(True)
            PlotModelL3.Series.Clear()
            LoadPlotModelData(PlotModelL3, _waveform.OndaL3DataPoints)
            PlotModelL3.InvalidatePlot(True)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Gives a chart a borderless plot area and two fixed, non-pannable, non-zoomable axes: time 0
    ''' to 630 along the bottom, values 0 to 256 on the left. Labels are white with alpha 0, so they
    ''' are invisible while gridlines still show; points beyond these ranges fall outside the view.
    ''' </summary>
    Private Sub SetUpPlotModel(ByRef plotModel As PlotModel)
        Dim timeAxis As LinearAxis = Nothing
        Dim valuesAxis As LinearAxis = Nothing
        Try
            _log.Info($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}")
            plotModel.PlotAreaBorderThickness = New OxyThickness(0, 0, 0, 0)
            plotModel.DefaultFontSize = 14
            plotModel.Padding = New OxyThickness(5, 10, 5, 10)
            timeAxis = New LinearAxis With {
                .Key = "xAxis",
                .Position = AxisPosition.Bottom,
                .MajorGridlineStyle = LineStyle.Solid,
                .MinorGridlineStyle = LineStyle.Dot,
                .AxislineThickness = 2,
                .AxislineStyle = LineStyle.Solid,
                .IsPanEnabled = False,
                .IsZoomEnabled = False,
                .TextColor = OxyColor.FromAColor(0, OxyColors.White),
                .Minimum = 0,
                .Maximum = 630
            }
            'add axis to plot
            plotModel.Axes.Add(timeAxis)

            valuesAxis = New LinearAxis With {
                .Key = "yAxis",
                .Position = AxisPosition.Left,
                .StartPosition = 0,
                .MajorGridlineStyle = LineStyle.Solid,
                .MinorGridlineStyle = LineStyle.Dot,
                .AxislineStyle = LineStyle.Solid,
                .AxislineThickness = 2,
                .AxisTitleDistance = 1,
                .IsPanEnabled = False,
                .IsZoomEnabled = False,
                .TextColor = OxyColor.FromAColor(0, OxyColors.White),
                .Minimum = 0,
                .Maximum = 256
            }
            plotModel.Axes.Add(valuesAxis)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Adds one semi-transparent blue LineSeries without markers; the tracker snaps to real points
    ''' and MinimumSegmentLength 2 lets OxyPlot skip very short segments. A Nothing list makes
    ''' AddRange throw before the series is added, so that chart stays empty.
    ''' </summary>
    Private Sub LoadPlotModelData(ByRef plotModel As PlotModel, points As List(Of DataPoint))
        Try
            'add series to plot
            Dim series As LineSeries = New LineSeries() With {
                .Color = OxyColor.FromAColor(200, OxyColors.Blue),
                .MarkerType = MarkerType.None,
                .CanTrackerInterpolatePoints = False,
                .StrokeThickness = 3,
                .MarkerSize = 3,
                .MinimumSegmentLength = 2,
                .MarkerStroke = OxyColor.FromAColor(0, OxyColors.Black),
                .InterpolationAlgorithm = Nothing
            }
            series.Points.AddRange(points)
            plotModel.Series.Add(series)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Only a change of IsEmpty to False redraws; a change back to True or of any other property
    ''' leaves the charts as they are.
    ''' </summary>
    Sub GetNotifyEventFromBaseClass(sender As Object, e As System.ComponentModel.PropertyChangedEventArgs) Handles _waveform.PropertyChanged
        Try
            'Notify All View Model from Base Class attach it
            If (e.PropertyName = "IsEmpty") Then
                If (_waveform IsNot Nothing AndAlso _waveform.IsEmpty = False) Then
                    LoadingSeries()
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
