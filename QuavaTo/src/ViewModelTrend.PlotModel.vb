' Builds and feeds an OxyPlot trend chart for the measures picked in eight numbered selector
' slots, and restores those slots from the device's saved trend settings. SetUpPlotModel creates
' the time axis and the main Y axis. LoadPlotModelData then runs its build step only while the
' chart has no series: it groups user-scaled measures by unit and range into extra Y axes and adds
' one line series per shown measure, tagged with the measure id. UpdatePlotModelData appends
' timestamped points to those series by id. SetAllAxesVisibility and StopPlottingData act on the
' axes created here, and every method logs and swallows its own exceptions.
Imports System.Collections.ObjectModel
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Media
Imports Common
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Annotations
Imports OxyPlot.Series
Imports System.Windows.Input
Imports System.Windows
Imports System.Windows.Controls
Imports Xceed.Wpf.Toolkit
Imports log4net

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

#Region "Private methods"
    ''' <summary>
    ''' Slot n takes palette entry n-1. If _colorItems holds fewer than eight entries, the index
    ''' error is logged and the pickers after the last existing entry keep their previous colors.
    ''' </summary>
    Private Sub LoadDefaultColorForPickers()
        Try
            SelectedColor1 = _colorItems(0).Color.Value
            SelectedColor2 = _colorItems(1).Color.Value
            SelectedColor3 = _colorItems(2).Color.Value
            SelectedColor4 = _colorItems(3).Color.Value
            SelectedColor5 = _colorItems(4).Color.Value
            SelectedColor6 = _colorItems(5).Color.Value
            SelectedColor7 = _colorItems(6).Color.Value
            SelectedColor8 = _colorItems(7).Color.Value
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub LoadComboBoxSelectedValues()
        Try
            _idCurrentDeviceConnected = _device.IdDispositivo

            ' Every slot first gets the first item of its list, or Nothing if the list is empty.
            ' Slots that have a saved setting are overwritten by the loop below.
            Um1Selected = (From x In UmToShow).FirstOrDefault
            Um2Selected = (From x In UmToShow).FirstOrDefault
            Um3Selected = (From x In UmToShow).FirstOrDefault
            Um4Selected = (From x In UmToShow).FirstOrDefault
            Um5Selected = (From x In UmToShow).FirstOrDefault
            Um6Selected = (From x In UmToShow).FirstOrDefault
            Um7Selected = (From x In UmToShow).FirstOrDefault
            Um8Selected = (From x In UmToShow).FirstOrDefault

            TrendingMeasure1Selected = (From x In TrendingMeasures1ToShow).FirstOrDefault
            TrendingMeasure2Selected = (From x In TrendingMeasures2ToShow).FirstOrDefault
            TrendingMeasure3Selected = (From x In TrendingMeasures3ToShow).FirstOrDefault
            TrendingMeasure4Selected = (From x In TrendingMeasures4ToShow).FirstOrDefault
            TrendingMeasure5Selected = (From x In TrendingMeasures5ToShow).FirstOrDefault
            TrendingMeasure6Selected = (From x In TrendingMeasures6ToShow).FirstOrDefault
            TrendingMeasure7Selected = (From x In TrendingMeasures7ToShow).FirstOrDefault
            TrendingMeasure8Selected = (From x In TrendingMeasures8ToShow).FirstOrDefault

            ' Each saved setting addresses its slot only through Index, which is turned into
            ' property names such as Um3Selected. An Index with no matching numbered property
            ' makes GetProperty return Nothing. The GetValue call then throws, and the settings
            ' after it are not applied. When two settings share an Index, every lookup below takes
            ' the first of them.
            If (Device.TrendMeasureSettingsList IsNot Nothing) Then

                For Each trendMeasureSetting In Device.TrendMeasureSettingsList
                    Dim ms As Measure = Nothing
                    SetObjectProperty($"Um{trendMeasureSetting.Index}Selected", (From x In Device.TrendMeasureSettingsList Where x.Index = trendMeasureSetting.Index).FirstOrDefault().UnitOfMeasure, ms)

                    ' The measure is found by IdMeasure in the full list, not in the slot's own
                    ' list. If no measure carries that id, Nothing is passed.
                    SetObjectProperty($"TrendingMeasure{trendMeasureSetting.Index}Selected", (From x In _trendingMeasuresFullToShow Where x.IdMisura = trendMeasureSetting.IdMeasure).FirstOrDefault(), ms)

                    ' ms is read back through reflection so it holds the measure just selected for
                    ' this slot, and that measure is what the Tag call below receives. The two
                    ' calls above still pass ms as Nothing.
                    ms = Me.GetType().GetProperty($"TrendingMeasure{trendMeasureSetting.Index}Selected").GetValue(Me, Nothing)

                    ' The TrendGraphSettings attached here as Tag is what LoadPlotModelData later
                    ' reads for scale range, line color and visibility.
                    SetObjectProperty("Tag", (From x In Device.TrendMeasureSettingsList Where x.Index = trendMeasureSetting.Index).FirstOrDefault().MeasureSettings, ms)
                    SetObjectProperty($"SelectedColor{trendMeasureSetting.Index}", HexColorToMediaColor((From x In Device.TrendMeasureSettingsList Where x.Index = trendMeasureSetting.Index).FirstOrDefault().MeasureSettings.LineSerieColor), Nothing)
                    SetObjectProperty($"LineSerieVisibility{trendMeasureSetting.Index}", (From x In Device.TrendMeasureSettingsList Where x.Index = trendMeasureSetting.Index).FirstOrDefault().MeasureSettings.IsLineVisible, Nothing)
                Next
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the measures of sourceList whose UM equals um. A placeholder Measure with id -1 and
    ''' a localized label is put at position 0, so the bound list always starts with that entry. If
    ''' an error occurs, an empty collection without the placeholder is returned. sourceList is only
    ''' read here.
    ''' </summary>
    Private Function GetMeasureListByUm(um As String, ByRef sourceList As ObservableCollection(Of Measure)) As Object
        Try
            Dim measureListByUm = New ObservableCollection(Of Measure)((From x In sourceList Where x.UM = um))
            measureListByUm.Insert(0, New Measure(_device.IdDispositivo, -1, Application.InteractionLayer.getResource("743")))
            Return measureListByUm
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
            Return New ObservableCollection(Of Measure)
        End Try
    End Function
#End Region

#Region "PRIVATE LOAD TREND PLOT METHOD"

    ''' <summary>
    ''' Must run before LoadPlotModelData, which rewrites _yAxis and relies on the date axis being
    ''' Axes(0) and _yAxis being Axes(1).
    ''' </summary>
    Private Sub SetUpPlotModel()
        Try
            PlotModel.PlotAreaBorderThickness = New OxyThickness(0, 0, 0, 0)
            PlotModel.DefaultFontSize = 14
            _log.Info($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}")

            PlotModel.Title = Application.InteractionLayer.getResource("20018")

            PlotModel.LegendTitle = Application.InteractionLayer.getResource("20019")
            PlotModel.LegendOrientation = LegendOrientation.Horizontal
            PlotModel.LegendPlacement = LegendPlacement.Outside
            PlotModel.LegendPosition = LegendPosition.TopLeft
            PlotModel.LegendBackground = OxyColor.FromAColor(200, OxyColors.White)
            PlotModel.LegendBorder = OxyColors.Black

            ' The 110 px side padding leaves room for the extra Y axes that LoadPlotModelData
            ' stacks 40 px apart on each side.
            PlotModel.Padding = New OxyThickness(110, 0, 110, 0)

            ' Create an axis for DateTime values
            _dateAxis = New DateTimeAxis() With {.Key = "xAxis", .Position = AxisPosition.Bottom, .Title = Application.InteractionLayer.getResource("20020"), _
                .StringFormat = "HH:mm:ss",
                .MajorGridlineStyle = LineStyle.Solid, .MinorGridlineStyle = LineStyle.Dot, .AxislineThickness = 2, .AxislineStyle = LineStyle.Solid, .IntervalType = DateTimeIntervalType.Milliseconds, .IsPanEnabled = False}
            ' Panning is off while plotting. StopPlottingData turns it back on by finding this
            ' axis through its "xAxis" key.
            PlotModel.Axes.Add(_dateAxis)

            ' Y AXIS DECLARATION
            _yAxis = New LinearAxis() With {.Key = "yAxis", .Position = OxyPlot.Axes.AxisPosition.Left, .StartPosition = 0, .MajorGridlineStyle = LineStyle.Solid, .MinorGridlineStyle = LineStyle.Dot, .AxislineStyle = LineStyle.Solid, .AxislineThickness = 2, .Title = Application.InteractionLayer.getResource("266"), .AxisTitleDistance = 5}
            ' _yAxis keeps the key "yAxis" only until LoadPlotModelData finds a user scale, which
            ' renames it to "yAxis_" followed by ids.
            PlotModel.Axes.Add(_yAxis)

            AddHandler _yAxis.AxisChanged, AddressOf CheckEventType
            AddHandler _yAxis.TransformChanged, AddressOf AdjustYExtent

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' The axis and series build step runs only on an empty chart. Once series exist, a call just
    ''' recomputes axis visibility from the measures' settings.
    ''' </summary>
    Private Sub LoadPlotModelData()

        Try
            If PlotModel.Series.Count = 0 Then
                _mDictScale = New Dictionary(Of String, List(Of String))
                PlotModel.InvalidatePlot(True)

                If TrendingMeasuresShown Is Nothing OrElse TrendingMeasuresShown.Count = 0 Then
                    Return
                End If

                Dim graphSettings As TrendGraphSettings = Nothing
                Dim extraAxis As LinearAxis = Nothing
                Dim keyAxis As String = "yAxis"
                Dim isVisible As Boolean = True
                Dim index As Integer = 0

                ' Each unit maps to entries of the form "min;max;color;ids". For example, A (id 5,
                ' bar, 0..10), B (id 7, bar, 0..10) and C (id 9, bar, 0..20) give bar ->
                ' {"0;10;colorA;5@7", "0;20;colorC;9"}.
                If Not _useAutoScale Then ' Dictionary for different Y Axis 
                    For Each m As Measure In TrendingMeasuresShown
                        graphSettings = m.Tag
                        ' Only measures with a user scale take part. The others fall through to
                        ' the main axis in the series loop.
                        If graphSettings.IsMeasureWithUserScaleApplied Then
                            If Not _mDictScale.ContainsKey(m.UM) Then
                                _mDictScale.Add(m.UM, New List(Of String)())
                                _mDictScale(m.UM).Add(graphSettings.ValueRangeMin & ";" & graphSettings.ValueRangeMax & ";" & graphSettings.LineSerieColor & ";" & m.IdMisura)
                            Else
                                Dim measureAlreadyInDict As Boolean = False
                                Dim idx As Integer = 0
                                For Each keyValue In _mDictScale(m.UM)
                                    ' Ranges are matched by comparing min and max as text, so two
                                    ' measures share an axis only when both limits print the same.
                                    If keyValue.Split(";")(0).Equals(graphSettings.ValueRangeMin.ToString()) AndAlso keyValue.Split(";")(1).Equals(graphSettings.ValueRangeMax.ToString()) Then
                                        ' The merged entry keeps the color of the first measure
                                        ' added with that range.
                                        keyValue += "@" & m.IdMisura
                                        _mDictScale(m.UM)(idx) = keyValue
                                        measureAlreadyInDict = True
                                        Exit For
                                    End If
                                    idx += 1
                                Next
                                If Not measureAlreadyInDict Then
                                    _mDictScale(m.UM).Add(graphSettings.ValueRangeMin & ";" & graphSettings.ValueRangeMax & ";" & graphSettings.LineSerieColor & ";" & m.IdMisura)
                                End If
                            End If
                        End If
                    Next

                    ' Starting at -1 makes the first range index 0, which reuses _yAxis instead of
                    ' adding an axis.
                    index = -1
                    isVisible = False

                    Dim currentAxisPosition As AxisPosition = AxisPosition.Left
                    Dim leftAxisOffset As Integer = 0, rightAxisOffset As Integer = 0, visibleAxisCount As Integer = 0
                    If _mDictScale.Count > 0 Then

                        For Each keyValues In _mDictScale
                            For i = 0 To keyValues.Value.Count - 1
                                isVisible = False
                                isVisible = GetAxeVisibilityFromMeasure(keyValues.Value, i)
                                index += 1
                                If index = 0 And i = 0 Then
                                    _yAxis.Title = keyValues.Key
                                    _yAxis.AxisTitleDistance = 5
                                    ' Field 3 carries every id sharing this range, so the axis key
                                    ' lists all of them and the series lookup below can find it by
                                    ' any of those ids.
                                    _yAxis.Key = "yAxis_" & keyValues.Value(i).Split(";")(3) ' Id measure to set the axis key dynamically
                                    _yAxis.Minimum = keyValues.Value(i).Split(";")(0)
                                    _yAxis.Maximum = keyValues.Value(i).Split(";")(1)
                                    ' Padding is a quarter of the span on each side. For 0..10
                                    ' that is 2.5, so the visible range runs from -2.5 to 12.5.
                                    _yAxis.MinimumPadding = (_yAxis.Maximum - _yAxis.Minimum) * 0.25
                                    _yAxis.MaximumPadding = _yAxis.MinimumPadding
                                    Dim mediaColor As Media.Color = HexColorToMediaColor(keyValues.Value(i).Split(";")(2))
                                    _yAxis.AxislineColor = OxyColor.FromRgb(mediaColor.R, mediaColor.G, mediaColor.B)
                                    ' The main axis is hidden if any shown measure with this unit,
                                    ' even one on another range, has its line hidden.
                                    For Each mes In TrendingMeasuresShown.Where(Function(x) x.UM = keyValues.Key)
                                        isVisible = isVisible And CType(mes.Tag, TrendGraphSettings).IsLineVisible
                                    Next
                                    _yAxis.IsAxisVisible = isVisible
                                Else
                                    ' Extra axes alternate sides starting on the right. Each
                                    ' further axis on one side moves 40 px outward. Index 1 goes
                                    ' right at 0, index 2 goes left at 40, index 3 goes right at
                                    ' 40, and index 4 goes left at 80.
                                    currentAxisPosition = If(currentAxisPosition = AxisPosition.Right, AxisPosition.Left, AxisPosition.Right)
                                    If currentAxisPosition = AxisPosition.Left Then
                                        leftAxisOffset += 40
                                    Else
                                        If index > 1 Then
                                            rightAxisOffset += 40
                                        End If
                                    End If
                                    Dim mColor As Media.Color = HexColorToMediaColor(keyValues.Value(i).Split(";")(2))
                                    ' This counts every extra axis, hidden ones included, and each
                                    ' one adds 5 px to its title distance.
                                    visibleAxisCount += 1
                                    Dim newAxis = New LinearAxis() With {.Key = "yAxis_" & keyValues.Value(i).Split(";")(3), ' Id measure to set the axis key dynamically
                                        .Position = currentAxisPosition, .StartPosition = 0, .AxisDistance = If(currentAxisPosition = AxisPosition.Left, leftAxisOffset, rightAxisOffset),
                                        .Minimum = keyValues.Value(i).Split(";")(0),
                                        .Maximum = keyValues.Value(i).Split(";")(1), .MinimumPadding = (.Maximum - .Minimum) * 0.25, .MaximumPadding = .MinimumPadding,
                                        .AxislineStyle = LineStyle.Solid, .AxislineThickness = 2.0,
                                        .AxislineColor = OxyColor.FromRgb(mColor.R, mColor.G, mColor.B), .IsAxisVisible = isVisible, .MajorGridlineColor = .AxislineColor, .MajorGridlineStyle = LineStyle.None, .MinorGridlineStyle = LineStyle.None, .Title = keyValues.Key, .AxisTitleDistance = 5 + visibleAxisCount * 5}
                                    extraAxis = newAxis
                                    ' Extra axes follow _yAxis in the same order in which
                                    ' _mDictScale is enumerated. SetAllAxesVisibility maps entries
                                    ' to Axes by position on that basis.
                                    PlotModel.Axes.Add(extraAxis)
                                End If
                            Next
                        Next
                    End If
                End If

                For Each shownMeasure In TrendingMeasuresShown

                    ' Series are matched by the id stored in Tag, so a measure already plotted, or
                    ' listed twice, gets only one series.
                    Dim idxLine = PlotModel.Series.ToList().FindIndex(Function(x) x.Tag = shownMeasure.IdMisura)

                    If idxLine < 0 Then
                        If _mDictScale.Count > 0 Then
                            ' This matches the series to the axis whose key lists this
                            ' measure's id, as set up in the loop above, else the main Y axis.
                            Dim matchedAxis = PlotModel.Axes.ToList().Where(Function(ax) ax.Key IsNot Nothing AndAlso ax.Key.StartsWith("yAxis_") AndAlso Array.IndexOf(ax.Key.Substring(6).Split("@"c), shownMeasure.IdMisura.ToString()) >= 0).FirstOrDefault()
                            ' A measure with no user scale goes on the main axis. At this point
                            ' the main axis key is that of the first range. When _mDictScale is
                            ' empty, keyAxis stays "yAxis".
                            keyAxis = If(matchedAxis IsNot Nothing, matchedAxis.Key, _yAxis.Key)
                        End If

                        ' Black is used unless the settings hold a color string at least six
                        ' characters long.
                        Dim mColor As New Media.Color With {.R = 0, .G = 0, .B = 0}

                        If Not String.IsNullOrEmpty(CType(shownMeasure.Tag, TrendGraphSettings).LineSerieColor) AndAlso CType(shownMeasure.Tag, TrendGraphSettings).LineSerieColor.Length >= 6 Then
                            mColor = HexColorToMediaColor(CType(shownMeasure.Tag, TrendGraphSettings).LineSerieColor)
                        End If

                        ' Tag holds the measure id, which UpdatePlotModelData uses to route new
                        ' values to this series.
                        Dim lineSerie = New LineSeries() With {.Tag = shownMeasure.IdMisura, .YAxisKey = keyAxis, .StrokeThickness = 3, .MarkerSize = 3, .MinimumSegmentLength = 2, .MarkerStroke = OxyPlot.OxyColor.FromAColor(0, OxyPlot.OxyColors.Black), .Color = OxyPlot.OxyColor.FromRgb(mColor.R, mColor.G, mColor.B), .MarkerType = OxyPlot.MarkerType.None, .CanTrackerInterpolatePoints = False, .Title = shownMeasure.DescrizioneBreve, .InterpolationAlgorithm = Nothing, .IsVisible = CType(shownMeasure.Tag, TrendGraphSettings).IsLineVisible}

                        PlotModel.Series.Add(lineSerie)
                    End If
                Next
            Else
                ' Series already exist, so no axes or series are rebuilt here. Only axis
                ' visibility is refreshed, from each measure's IsLineVisible.
                SetAllAxesVisibility(ExecuteOperationFor.Measures)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns early while the chart has no series, so values that arrive before LoadPlotModelData
    ''' has built the chart are not stored.
    ''' </summary>
    Public Sub UpdatePlotModelData()
        Try
            If PlotModel.Series Is Nothing OrElse PlotModel.Series.Count = 0 Then
                Return
            End If

            ' All points added in one call share this single timestamp. That keeps the series
            ' aligned on the time axis.
            Dim currentTime As Double = DateTimeAxis.ToDouble(DateTime.Now)

            For Each trendingMeasure In TrendingMeasures
                Dim idxLine = PlotModel.Series.ToList().FindIndex(Function(x) x.Tag = trendingMeasure.Key)
                If idxLine >= 0 Then
                    ' Values whose id has no series are ignored. Points are only appended here,
                    ' never removed.
                    CType(PlotModel.Series(idxLine), LineSeries).Points.Add(New DataPoint(currentTime, trendingMeasure.Value.Value.Value))
                End If
            Next
            PlotModel.InvalidatePlot(True)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Returns without any change when no device is set. A disconnection skips the CANCEL request
    ''' and leaves Start disabled.
    ''' </summary>
    Private Sub StopPlottingData(Optional isDisconnection As Boolean = False)
        Try
            _log.Info($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())}")
            If _device Is Nothing Then
                Return
            End If

            IsStartEnabled = True
            AnnotationsInChart = True

            ' The CANCEL item goes into the same queue as other device requests.
            If Not isDisconnection Then
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.CANCEL)
                _requestQueue.enqueue(item)
            End If

            ClearUIShownValues()

            ' This re-enables the panning that was disabled in SetUpPlotModel. If no axis has the
            ' "xAxis" key, the exception is logged and the annotation and Start updates below are
            ' skipped.
            PlotModel.Axes.FirstOrDefault(Function(ax) ax.Key = "xAxis").IsPanEnabled = True

            SetMinMaxAnnotationsOnSeries(Nothing)

            ' This overrides the IsStartEnabled = True set above, so a disconnected device cannot
            ' be restarted from here.
            If isDisconnection Then
                IsStartEnabled = False
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when auto scale is on or no user scales exist. In that case only the main axis
    ''' is present and its visibility is untouched.
    ''' </summary>
    Private Sub SetAllAxesVisibility(executeFor As ExecuteOperationFor)
        Dim isVisible As Boolean = False
        Try
            If Not _useAutoScale AndAlso _mDictScale IsNot Nothing AndAlso _mDictScale.Count > 0 Then
                ' Position 0 is the date axis. Range entries map in order to Axes(1), Axes(2) and
                ' so on, which is valid only if the axes are still the ones LoadPlotModelData
                ' added, in the same _mDictScale order.
                Dim index As Integer = 1
                For Each keyValues In _mDictScale
                    For i = 0 To keyValues.Value.Count - 1
                        isVisible = False
                        ' The visibility comes either from the measures' saved settings or from
                        ' the current state of the plot series, depending on executeFor.
                        If executeFor = ExecuteOperationFor.Measures Then
                            isVisible = GetAxeVisibilityFromMeasure(keyValues.Value, i)
                        Else
                            isVisible = GetAxeVisibilityFromPlotSeries(keyValues.Value, i)
                        End If

                        PlotModel.Axes(index).IsAxisVisible = isVisible
                        index += 1
                    Next
                Next
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}" & vbCrLf & ex.StackTrace)
        End Try
    End Sub

#End Region


End Class
