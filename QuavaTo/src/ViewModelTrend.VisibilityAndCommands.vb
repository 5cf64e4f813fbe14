' Backs the trend chart screen: seven Boolean properties tie a per-slot "show line" switch (slots
' 2 to 8) to the matching OxyPlot line series and its settings, and eight read-only command
' properties expose the chart actions. Each visibility setter stores the flag in the selected
' measure's TrendGraphSettings tag, finds the series whose Tag parses to that measure's id, and
' toggles it. When acquisition is stopped, the setter also recomputes axis visibility, adds or
' removes the min/max annotations, and redraws. The constructor builds the measure collections,
' time base, colour pickers, plot model and button states. It reconnects and reloads measures when
' a transport or connection request already exists, and creates the commands last.
Imports HidLibrary
Imports OxyPlot
Imports OxyPlot.Annotations
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Windows
Imports System.Windows.Controls
Imports QuavaTo.ChannelClass
Imports QuavaTo.Constants
Imports Common
Imports Common.Utility
Imports System.Collections.ObjectModel
Imports OxyPlot.Legends
Imports Microsoft.Win32

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

#Region "Variables"

    ' Should correspond to the position of the device being connected
    Dim _idCurrentDeviceConnected As Long = -1
    ''' <summary>
    ''' Sentinel start values: the minimum begins at the largest double and the maximum at the most
    ''' negative finite double, so any real sample compared against them is lower than the first and
    ''' higher than the second.
    ''' </summary>
    Dim _currentYDataMin As Double = Double.MaxValue
    Dim _currentYDataMax As Double = Double.MinValue

    Dim _autoZoom As Boolean = False

    Dim _secTimeBaseActual As Integer = 0
    ''' <summary>
    ''' Default of 10 matches the value the constructor assigns again through SecTimeBase, so the
    ''' field and the property start in agreement.
    ''' </summary>
    Dim _secTimeBase As Integer = 10
    Dim _timeAcquisitionMin As Integer = 0
    Dim _timeAcquisitionSec As Integer = 0
    Dim _useAutoScale As Boolean = True

    Dim _timerSecondCounter As Integer = 0
    Dim _timeDurationInSec As Integer = 0

    ''' <summary>
    ''' Resolved once per instance from resource key "20048" through the interaction layer when
    ''' field initialisers run, which is before the constructor body.
    ''' </summary>
    Dim SELECT_UM As String = Application.InteractionLayer.getResource("20048")

#End Region

#Region " Properties - GET / SET "

    ''' <summary>
    ''' Getter returns False when no valid measure is selected in slot 2. Otherwise it reads
    ''' IsLineVisible from the TrendGraphSettings stored in the Tag of the shown measure with the
    ''' same id. That measure is expected to be in TrendingMeasuresShown with such a Tag.
    ''' </summary>
    Public Property LineSerieVisibility2 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure2Selected) Then
                Return False
            Else
                ' Shown measures carry a nullable IdMisura, hence .Value, compared with the id of
                ' the slot's selected measure.
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure2Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            ' The flag is written to the measure settings before the series lookup, so the getter
            ' reflects the choice even when no series for this measure has been plotted yet.
            If isValidMeasureSelected(TrendingMeasure2Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure2Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Series are matched by parsing their Tag as a Long; non-numeric tags make
                ' TryParse fail and are skipped. For example, a Tag of "12" matches measure 12,
                ' while a text label never matches. The discarded 0 argument only receives the
                ' parse result.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure2Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                ' No matching series means the measure is not on the chart yet, so only the stored
                ' flag changes.
                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value
                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        ' The axis and annotation work runs only while the graph is stopped and
                        ' the series has a point list. During acquisition, only IsVisible is
                        ' switched here.
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            ' InvalidatePlot(True) makes OxyPlot refresh series data and redraw,
                            ' so the changed axes and annotations become visible.
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If
            ' Notification is raised even when the slot has no valid measure. The binding then
            ' re-reads the getter, which returns False. For example, ticking the box with slot 2
            ' empty changes nothing and the box springs back unticked.
            RaisePropertyChanged("LineSerieVisibility2")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 3 selection.
    ''' </summary>
    Public Property LineSerieVisibility3 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure3Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure3Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure3Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure3Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Same numeric Tag matching as for slot 2, against the slot 3 measure id.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure3Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value
                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If
            ' Raised unconditionally so an invalid slot 3 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility3")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 4 selection.
    ''' </summary>
    Public Property LineSerieVisibility4 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure4Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure4Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure4Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure4Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Finds the slot 4 series by parsing each series Tag as a Long.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure4Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value

                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If
            ' Raised unconditionally so an invalid slot 4 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility4")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 5 selection.
    ''' </summary>
    Public Property LineSerieVisibility5 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure5Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure5Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure5Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure5Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Finds the slot 5 series by parsing each series Tag as a Long.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure5Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value

                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If


            ' Raised unconditionally so an invalid slot 5 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility5")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 6 selection.
    ''' </summary>
    Public Property LineSerieVisibility6 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure6Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure6Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure6Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure6Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Finds the slot 6 series by parsing each series Tag as a Long.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure6Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value

                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If
            ' Raised unconditionally so an invalid slot 6 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility6")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 7 selection.
    ''' </summary>
    Public Property LineSerieVisibility7 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure7Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure7Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If

        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure7Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure7Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Finds the slot 7 series by parsing each series Tag as a Long.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure7Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value

                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If


            End If
            ' Raised unconditionally so an invalid slot 7 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility7")
        End Set
    End Property

    ''' <summary>
    ''' Same behaviour as LineSerieVisibility2, driven by the slot 8 selection.
    ''' </summary>
    Public Property LineSerieVisibility8 As Boolean
        Get
            If Not isValidMeasureSelected(TrendingMeasure8Selected) Then
                Return False
            Else
                Return CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure8Selected.IdMisura).FirstOrDefault().Tag, TrendGraphSettings).IsLineVisible
            End If
        End Get
        Set(value As Boolean)
            If isValidMeasureSelected(TrendingMeasure8Selected) Then
                CType(Me.TrendingMeasuresShown.Where(Function(m) m.IdMisura.Value = TrendingMeasure8Selected.IdMisura).FirstOrDefault.Tag, TrendGraphSettings).IsLineVisible = value

                ' Finds the slot 8 series by parsing each series Tag as a Long.
                Dim serieToToggle = DirectCast((From s In PlotModel.Series Where If(Long.TryParse(s.Tag, 0), CLng(s.Tag) = TrendingMeasure8Selected.IdMisura, False)).FirstOrDefault, LineSeries)

                If serieToToggle IsNot Nothing Then
                    ' set visibility of the series
                    serieToToggle.IsVisible = value

                    ' set visibility of the linked annotations
                    If Not _isGraphRunning Then
                        If serieToToggle.Points IsNot Nothing Then
                            ' X-Axis
                            SetAllAxesVisibility(ViewModelTrend.ExecuteOperationFor.Series)

                            ' Y-Axis
                            If value Then
                                ' set the mnimum and maximum of the series data
                                SetMinMaxAnnotationsOnSeries(DirectCast(serieToToggle.Tag, Long?))
                            Else
                                ' clear annotation
                                ClearAnnotationByIdMeasure(DirectCast(serieToToggle.Tag, Long?))
                            End If
                            PlotModel.InvalidatePlot(True)
                        End If
                    End If
                End If

            End If
            ' Raised unconditionally so an invalid slot 8 selection resets the bound control to
            ' False.
            RaisePropertyChanged("LineSerieVisibility8")
        End Set
    End Property

#End Region

#Region " Properties - DELEGATE COMMANDS "

    ''' <summary>
    ''' The backing fields of all eight command properties are assigned only at the end of the
    ''' constructor's Try block. If anything earlier throws, every command property returns Nothing.
    ''' </summary>
    ReadOnly Property DeviceSelect As DelegateCommand
        Get
            Return _deviceSelect
        End Get
    End Property

    ''' <summary>
    ''' Bound start action; its availability comes from StartPlot_CanExecute.
    ''' </summary>
    ReadOnly Property StartPlot As DelegateCommand
        Get
            Return _startPlot
        End Get
    End Property

    ''' <summary>
    ''' Bound stop action; its availability comes from StopPlot_CanExecute.
    ''' </summary>
    ReadOnly Property StopPlot As DelegateCommand
        Get
            Return _stopPlot
        End Get
    End Property

    ReadOnly Property SaveGraph As DelegateCommand
        Get
            Return _saveGraph
        End Get
    End Property

    ReadOnly Property ResetYAxe As DelegateCommand
        Get
            Return _resetYAxe
        End Get
    End Property

    ''' <summary>
    ''' Bound export action; its availability comes from ExportGraphDataToXls_CanExecute.
    ''' </summary>
    ReadOnly Property ExportGraphDataToXls As DelegateCommand
        Get
            Return _exportGraphDataToXls
        End Get
    End Property

    ReadOnly Property SaveChartsData As DelegateCommand
        Get
            Return _saveChartsData
        End Get
    End Property

    ReadOnly Property LoadChartsData As DelegateCommand
        Get
            Return _loadChartsData
        End Get
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Setup order matters: the collections and plot model exist before any reconnection loads
    ''' measures into them, and the commands are created last.
    ''' </summary>
    Sub New()
        ' The base view model receives its identifying name and a caption taken from resource key
        ' "20021".
        MyBase.New("ViewModelTrend", Application.InteractionLayer.getResource("20021"))

        ' Any exception below is logged and swallowed, so the instance can be left partly
        ' initialised rather than failing construction.
        Try
            ' Devices come from the shared interaction layer rather than being created here.
            _devices = Application.InteractionLayer.Devices

            ' One collection holds the measures currently shown; the eight below hold the
            ' candidate measures offered to each slot.
            _trendingMeasuresShown = New ObservableCollection(Of Measure)
            _trendingMeasures1ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures2ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures3ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures4ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures5ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures6ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures7ToShow = New ObservableCollection(Of Measure)
            _trendingMeasures8ToShow = New ObservableCollection(Of Measure)

            ' Assigned through the properties, not the fields, so their setters and change
            ' notifications run for the initial values.
            SecTimeBase = 10
            TimeAcquisitionMin = 0
            TimeAcquisitionSec = 0

            ' The colour list is loaded before each picker gets its default colour.
            LoadColorPickerColors()
            LoadDefaultColorForPickers()

            ' The plot model is created and configured before any reconnection can add data to it.
            PlotModel = New PlotModel()
            SetUpPlotModel()

            ' Initial button state: start is available, while stop and save are not until a graph
            ' has run.
            _isGraphRunning = False
            _isGraphSaveEnabled = False
            _isStartEnabled = True
            _isStopEnabled = False

            ' Reconnects when any serial, socket or HID transport object already exists, or when
            ' the channel object requests a connection. The first group uses non-short-circuit Or;
            ' AndAlso guards against a missing ChannelClass.
            If (_serialPort IsNot Nothing Or _socket IsNot Nothing Or _hidDevice IsNot Nothing) Or (Me.ChannelClass IsNot Nothing AndAlso Me.ChannelClass.IsConnectionRequested) Then
                ' Connects with the default connection setting and the second argument set to True
                ' before measures are read.
                connect(CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                ' Measures are fetched first so that the saved combo box selections restored next
                ' have lists to select from.
                GetExetendedObservableMeasures()
                LoadComboBoxSelectedValues()
            End If

            ' Each command pairs its Execute handler with a CanExecute predicate that the UI
            ' queries to enable or disable the control.
            _deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute, AddressOf DeviceSelect_CanExecute)
            _startPlot = New DelegateCommand(AddressOf StartPlot_Execute, AddressOf StartPlot_CanExecute)
            _stopPlot = New DelegateCommand(AddressOf StopPlot_Execute, AddressOf StopPlot_CanExecute)
            _saveGraph = New DelegateCommand(AddressOf SaveGraph_Execute, AddressOf SaveGraph_CanExecute)
            _resetYAxe = New DelegateCommand(AddressOf ResetYAxe_Execute, AddressOf ResetYAxe_CanExecute)
            _exportGraphDataToXls = New DelegateCommand(AddressOf ExportGraphDataToXls_Execute, AddressOf ExportGraphDataToXls_CanExecute)
            _saveChartsData = New DelegateCommand(AddressOf SaveChartsData_Execute, AddressOf SaveChartsData_CanExecute)
            _loadChartsData = New DelegateCommand(AddressOf LoadChartsData_Execute, AddressOf LoadChartsData_CanExecute)

        Catch ex1 As Exception
            ' The log entry holds the current method name from whoIAm, the exception message and
            ' the stack trace on a new line.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex1.Message}{vbCrLf}{ex1.StackTrace}")
        End Try
    End Sub

#End Region

End Class
