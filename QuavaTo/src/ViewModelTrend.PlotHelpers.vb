' Helpers for the trend chart's view model. They decide whether an axis is visible from the
' measures listed in its descriptor, add min/max point annotations to line series, and remove
' those annotations again by measure id. They also keep per-index measure settings on the device
' and build the device's measure and unit lists for selection. Each annotation carries the same
' Tag as its series, which is how ClearAnnotationByIdMeasure finds what
' SetMinMaxAnnotationsOnSeries added. Most helpers log and swallow their exceptions and return a
' fallback value, such as visible, black or Nothing.
Imports System.Collections.ObjectModel
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports OxyPlot.Annotations
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Windows.Media
Imports System.Xml.Serialization
Imports System.IO
Imports EpPlusExcel = OfficeOpenXml
Imports System.Windows.Threading
Imports Common

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

    ''' <summary>
    ''' Returns a boxed Boolean. The axis stays visible if any measure listed for it has a visible
    ''' line or is not among TrendingMeasuresShown. It is hidden only when every listed measure is
    ''' found and hidden. For example, "a;b;c;5@7" with measure 5 hidden and 7 visible gives True.
    ''' </summary>
    Private Function GetAxeVisibilityFromMeasure(ByVal axesList As List(Of String), j As Integer) As Object
        Dim visible As Boolean = False
        Try
            ' Field 3 of the ';'-separated descriptor holds the '@'-separated measure ids. A
            ' descriptor with fewer than four fields throws, and the Catch then reports the axis
            ' as visible.
            Dim measuresSplitted = axesList.Item(j).Split(";"c)(3).Split("@"c)
            For Each trendMeasure In measuresSplitted.ToList
                Dim measure = TrendingMeasuresShown.FirstOrDefault(Function(tm) tm.IdMisura = trendMeasure)
                If (measure IsNot Nothing) Then
                    If (DirectCast(measure.Tag, TrendGraphSettings)).IsLineVisible Then
                        visible = True
                    End If
                Else
                    visible = True
                End If

            Next
        Catch ex As Exception
            visible = True
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

        Return visible
    End Function

    ''' <summary>
    ''' Same rule as GetAxeVisibilityFromMeasure, but it reads the live LineSeries in PlotModel,
    ''' matched by Tag, instead of the saved graph settings. A missing series counts as visible.
    ''' </summary>
    Private Function GetAxeVisibilityFromPlotSeries(ByVal axesList As List(Of String), j As Integer) As Object
        Dim visible As Boolean = False
        Try
            Dim measuresSplitted = axesList.Item(j).Split(";"c)(3).Split("@"c)
            For Each trendMeasure In measuresSplitted.ToList
                Dim lineSeries = DirectCast(PlotModel.Series.FirstOrDefault(Function(ls) ls.Tag = trendMeasure), LineSeries)
                If lineSeries IsNot Nothing Then
                    If lineSeries.IsVisible Then
                        visible = True
                    End If
                Else
                    visible = True
                End If

            Next
        Catch ex As Exception
            visible = True
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

        Return visible
    End Function

    ''' <summary>
    ''' With no tag, every visible series whose Tag parses as a Long is annotated and the plot is
    ''' redrawn. With a tag, only the series whose Tag equals it is annotated and no redraw happens,
    ''' so the caller must call InvalidatePlot. Annotations are added without clearing old ones, so
    ''' call ClearAnnotationByIdMeasure first to avoid duplicates.
    ''' </summary>
    Private Sub SetMinMaxAnnotationsOnSeries(Optional tag As Long? = Nothing)

        Try
            If PlotModel.Series IsNot Nothing AndAlso PlotModel.Series.Count > 0 Then
                For Each _series As LineSeries In PlotModel.Series
                    Dim tagCondition As Boolean?
                    If (tag.HasValue) Then
                        Dim ltag As Long? = _series.Tag
                        ' A series with no Tag value yields False and is skipped.
                        tagCondition = ltag.HasValue And tag.HasValue AndAlso ltag.Value = tag.Value
                    Else
                        tagCondition = True
                    End If

                    If Not tagCondition.HasValue OrElse tagCondition.Value Then
                        If _series.IsVisible AndAlso tagCondition.HasValue Then


                            If tag Is Nothing Then
                                Dim ltag As Long
                                If Not Long.TryParse(_series.Tag, ltag) Then
                                    Continue For
                                End If
                            End If

                            ' The seeds are the extreme Double values, so the first point always
                            ' replaces both. The strict comparisons keep the first occurrence of a
                            ' tie. For Y values 3, 9, 1, 9, the max is the first 9 and the min is
                            ' 1.
                            Dim _dpMin As New DataPoint(Double.MaxValue, Double.MaxValue)
                            Dim _dpMax As New DataPoint(Double.MinValue, Double.MinValue)

                            If _series.Points IsNot Nothing AndAlso _series.Points.Count > 0 Then
                                For Each dp As DataPoint In _series.Points
                                    If dp.Y > _dpMax.Y Then
                                        _dpMax = New DataPoint(dp.X, dp.Y)
                                    End If
                                    If dp.Y < _dpMin.Y Then
                                        _dpMin = New DataPoint(dp.X, dp.Y)
                                    End If
                                Next

                                Dim _pointAnnotation As New PointAnnotation()
                                ' The annotation Tag is copied from the series so that
                                ' ClearAnnotationByIdMeasure can remove it by measure id later.
                                _pointAnnotation.Tag = _series.Tag
                                _pointAnnotation.FontSize = 16
                                _pointAnnotation.Size = 8
                                _pointAnnotation.Fill = OxyColor.FromAColor(&HFA, OxyColors.LimeGreen)
                                _pointAnnotation.X = _dpMax.X
                                _pointAnnotation.Y = _dpMax.Y
                                _pointAnnotation.YAxisKey = _series.YAxisKey
                                _pointAnnotation.TextColor = _series.Color
                                ' When all points share one Y value, min and max fall on the same
                                ' point, so a single combined label is shown instead of two
                                ' overlapping ones.
                                If _dpMin.Y <> _dpMax.Y Then

                                    _pointAnnotation.Text = $"{_series.Title} MAX {_dpMax.Y}"
                                    _pointAnnotation.TextMargin = -40
                                    PlotModel.Annotations.Add(_pointAnnotation)

                                    _pointAnnotation = New PointAnnotation()
                                    _pointAnnotation.Tag = _series.Tag
                                    _pointAnnotation.FontSize = 16
                                    _pointAnnotation.Size = 8
                                    _pointAnnotation.Fill = OxyColor.FromAColor(&HFA, OxyColors.Blue)
                                    _pointAnnotation.X = _dpMin.X
                                    _pointAnnotation.Y = _dpMin.Y
                                    _pointAnnotation.YAxisKey = _series.YAxisKey
                                    _pointAnnotation.Text = $"{_series.Title} MIN {_dpMin.Y}"
                                    _pointAnnotation.TextColor = _series.Color

                                    PlotModel.Annotations.Add(_pointAnnotation)
                                Else
                                    _pointAnnotation.Text = $"{_series.Title} MIN & MAX {_dpMax.Y}"

                                    PlotModel.Annotations.Add(_pointAnnotation)
                                End If
                            End If
                        End If
                    End If
                Next
                If tag Is Nothing Then
                    PlotModel.InvalidatePlot(True)
                End If

            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")

        End Try


    End Sub

    Private Sub ClearAnnotationByIdMeasure(idMeasure As Long?)

        Try
            Dim measuresAnnot As New List(Of Annotations.Annotation)
            ' The matches are copied to a list before removal, because removing items while
            ' enumerating PlotModel.Annotations would fail. Equals compares boxed values by type
            ' and value, so the Tag must be stored as a Long to match. Passing Nothing removes the
            ' annotations that have no Tag.
            measuresAnnot = PlotModel.Annotations.Where(Function(pm) Equals(pm.Tag, idMeasure)).ToList()
            For Each _series As Annotations.Annotation In measuresAnnot
                PlotModel.Annotations.Remove(_series)
            Next
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps Device.TrendMeasureSettingsList keyed by display index, so one index maps to one
    ''' measure's unit, id and graph settings.
    ''' </summary>
    Private Sub UpdateSaveMeasureSettings(index As Integer, uM As String, measure As Measure, graphSetting As TrendGraphSettings)
        Try
            If Device.TrendMeasureSettingsList Is Nothing Then Device.TrendMeasureSettingsList = New List(Of TrendMeasureSettings)
            ' There is at most one settings entry per Index. An existing entry is updated in
            ' place, and it takes its settings from measure.Tag rather than from graphSetting.
            If Device.TrendMeasureSettingsList.Any(Function(tmsl) tmsl.Index = index) Then
                Device.TrendMeasureSettingsList.First(Function(tmsl) tmsl.Index = index).UnitOfMeasure = uM
                Device.TrendMeasureSettingsList.First(Function(tmsl) tmsl.Index = index).IdMeasure = measure.IdMisura
                Device.TrendMeasureSettingsList.First(Function(tmsl) tmsl.Index = index).MeasureSettings = measure.Tag
            Else
                ' A new entry is built from graphSetting, whereas an existing entry takes its
                ' settings from measure.Tag.
                Device.TrendMeasureSettingsList.Add(New TrendMeasureSettings(index, uM, measure.IdMisura, graphSetting))
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Private Function IsMeasuresReadyToPlot() As Boolean
        Try
            ' With autoscale on, plotting is always allowed. Otherwise every shown measure needs
            ' valid settings with a user scale applied, and an empty list passes. A Tag that is
            ' not a TrendGraphSettings throws, which makes the result False.
            Return If(Not UseAutoScale, TrendingMeasuresShown.FirstOrDefault(Function(m) Not CType(m.Tag, TrendGraphSettings).IsValid Or Not CType(m.Tag, TrendGraphSettings).IsMeasureWithUserScaleApplied()) Is Nothing, True)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try
    End Function

    Private Function HexColorToMediaColor(hexColor As String) As Color
        Try
            ' Accepts any string that WPF's ColorConverter understands, such as "#FF0000" or a
            ' named colour. An unparsable string falls back to black.
            Return ColorConverter.ConvertFromString(hexColor)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return Colors.Black
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the measure list and unit-of-measure list only when _device differs from the
    ''' connected device id. The units come out as SELECT_UM first, then the sorted units, then
    ''' NO_UM last if any measure had no unit. For example, units V, none and A give SELECT_UM, A,
    ''' V, NO_UM.
    ''' </summary>
    Private Sub GetExetendedObservableMeasures()

        Try

            If _idCurrentDeviceConnected <> _device.IdDispositivo Then
                Dim trendingMeasureTemp = Model.selectMisuraAll(_device.IdDispositivo, User.Culture)
                Dim existUM As String = ""
                Dim umList As List(Of String) = trendingMeasureTemp.Select(Function(m) m.UM).Distinct().ToList()
                Try
                    ' FindIndex returns -1 when no measure lacks a unit. The resulting exception
                    ' is caught and logged here, and the list is left as it is.
                    umList(umList.FindIndex(Function(u) u Is Nothing OrElse u.Length = 0)) = NO_UM
                Catch ex As Exception
                    _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} Error during retrieving UM {ex.Message}{vbCrLf}{ex.StackTrace}")
                End Try

                ' NO_UM is taken out before sorting and appended afterwards, so it always ends up
                ' last.
                existUM = umList.FirstOrDefault(Function(um) um = NO_UM)

                If Not String.IsNullOrEmpty(existUM) Then
                    umList.Remove(NO_UM)
                End If

                umList.Sort()
                If Not String.IsNullOrEmpty(existUM) Then
                    umList.Add(NO_UM)
                End If
                umList.Insert(0, SELECT_UM)

                For Each _measure As Measure In trendingMeasureTemp
                    ' Appends the unit to both descriptions in place, so the names shown in
                    ' selectors read like "Voltage (V)".
                    existUM = If(_measure.UM Is Nothing OrElse _measure.UM.Length = 0, "", " (" & _measure.UM & ")")
                    _measure.Descrizione += existUM
                    _measure.DescrizioneBreve += existUM
                Next
                ' A placeholder entry built with -1 heads the list, and isValidMeasureSelected
                ' rejects the id -1.
                trendingMeasureTemp.Insert(0, New Measure(_device.IdDispositivo, -1, Application.InteractionLayer.getResource("743")))
                _trendingMeasuresFullToShow = trendingMeasureTemp
                trendingMeasureTemp = Nothing

                UmToShow = umList
                umList = Nothing
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Private Function isValidMeasureSelected(trendMeasure As Measure) As Boolean
        Try
            ' A selection counts as a real measure only if it is not Nothing and its id is neither
            ' -99 nor -1.
            Return trendMeasure IsNot Nothing AndAlso trendMeasure.IdMisura <> -99 AndAlso trendMeasure.IdMisura <> -1
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sets a public property by name, on this view model by default. An unknown name is silently
    ''' ignored. A value of the wrong type throws from SetValue, and nothing here catches it.
    ''' </summary>
    Private Sub SetObjectProperty(propertyName As String, value As Object, Optional obj As Object = Nothing)
        If obj Is Nothing Then
            obj = Me
        End If
        Dim prop As PropertyInfo = obj.[GetType]().GetProperty(propertyName)
        If prop IsNot Nothing Then
            prop.SetValue(obj, value, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Produces the XML text of the settings container. A failure returns String.Empty instead of
    ''' throwing.
    ''' </summary>
    Private Function SerializeTrendSettings(chartSettings As TrendSettingContainer) As String
        Try
            Dim serializer As New XmlSerializer(GetType(TrendSettingContainer))
            Using writer As New StringWriter
                serializer.Serialize(writer, chartSettings)
                Return writer.ToString
            End Using
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return String.Empty
        End Try
    End Function

    Private Function DeSerializeTrendSettings(xmlSettings As String) As TrendSettingContainer
        Try

            Dim serializer As New XmlSerializer(GetType(TrendSettingContainer))

            ' The StreamReader(String) constructor treats its argument as a file path, so
            ' xmlSettings must name a file holding the XML. Any failure returns Nothing.
            Using reader As New StreamReader(xmlSettings)
                Return serializer.Deserialize(reader)
            End Using
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return Nothing
        End Try
    End Function

    Private Function GetColorByIndex(index As Integer, settList As List(Of TrendMeasureSettings)) As Color
        Try
            ' Looks up the first settings entry with the given index. A missing entry or a missing
            ' MeasureSettings throws and falls back to black, and so does an unparsable colour
            ' string.
            Return HexColorToMediaColor(settList.FirstOrDefault(Function(tmsl) tmsl.Index = index).MeasureSettings.LineSerieColor)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return Colors.Black
        End Try
    End Function

    ''' <summary>
    ''' Each tick advances the counter. Once it reaches _timeDurationInSec, the timer stops and the
    ''' automatic plotting is ended. The counter is not reset here, so it must be zeroed before the
    ''' timer restarts, or the next tick stops it again at once.
    ''' </summary>
    Private Sub Timer_Tick(sender As Object, e As EventArgs)
        _timerSecondCounter += 1
        If _timerSecondCounter >= _timeDurationInSec Then
            _timer.Stop()
            StopPlotAutoCommand()
        End If
    End Sub

End Class
