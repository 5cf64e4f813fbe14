' Loads a saved trend recording into the chart held by ViewModelTrend, and keeps the vertical axis
' scaled while the chart is viewed. The load routine accepts a plain .dat file or a .zip archive.
' It extracts the archive into a temporary folder, applies an optional settings XML to the
' device's measure list, checks the data file's header, and then reads it line by line. Each '@'
' line starts a new LineSeries with its own y axis, placed alternately left and right, and the
' other lines add timestamped points. SetAxisMargins pads each finished series' axis, and
' CheckEventType attaches or detaches AdjustYExtent so autoscale refits the y axis to the visible
' time range. Shared state includes PlotModel, _yAxis, _dateAxis, the _colorItems palette and the
' _autoZoom flag.
Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows
Imports System.Windows.Media
Imports Common
Imports Ionic.Zip
Imports Microsoft.Win32
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports LineSeries = OxyPlot.Series.LineSeries
Imports ColorItem = Xceed.Wpf.Toolkit.ColorItem


Partial Public Class ViewModelTrend
    Inherits BaseViewModel

#Region "Load/Save Trend Graph Data"

    ''' <summary>
    ''' Load .dat trend file to view 
    ''' </summary>
    Public Sub LoadChartsData_Execute()

        ' These paths stay empty unless found. An empty settings path skips the settings step, and
        ' an empty data path makes File.Exists false, so nothing is plotted.
        Dim savedFileName As String = String.Empty
        Dim savedTrendDataFile As String = String.Empty
        Dim savedTrendSettingsFile As String = String.Empty

        ' Stays Nothing when no settings file was loaded; later steps then fall back to
        ' _colorItems for colours and to the "LoadedSerie" tag.
        Dim savedTrendSettingContainer As TrendSettingContainer = Nothing

        ' Only when this is True does the Finally block delete extractFolder.
        Dim dataFromZip As Boolean = False
        Dim extractFolder As String = String.Empty

        ' Declared outside the Try so the Finally block can dispose it after an early Return or an
        ' exception.
        Dim inputTrendDataStream As StreamReader = Nothing
        Dim line As String = String.Empty

        'serie index
        Dim serieIndex As Integer = 0

        ' Palette index used only when no saved settings exist. Before each added axis it is set
        ' to the current series count, so the nth series gets the nth palette colour.
        Dim colorItemIndex As Integer = 0

        ' Appended to axis keys as HHmmss, so the same label loaded in a different second gets a
        ' distinct key.
        Dim serieTimeStamp = String.Empty

        ' Holds the last y axis this method created, so its margins can be set when the next
        ' header arrives and after the loop. It stays Nothing while only the first series exists,
        ' because that series uses _yAxis.
        Dim yAxis As Axis = Nothing
        Dim xAxis As Axis = Nothing
        ' Number of non-bottom (vertical) axes, used to choose the side for the next y axis.
        Dim axesNr As Integer = 0
        ' X axis key assigned to every new series; it switches to "xAxisSec" once a secondary time
        ' axis is added.
        Dim axisName As String = "xAxis"
        Dim axisLabel As String = String.Empty

        ' True until a header is handled. If the plot already holds series when the first header
        ' is read, one extra bottom time axis is created for this file's series.
        Dim flgFirstYAxis As Boolean = True

        Dim positionYAxis As AxisPosition = AxisPosition.Left

        ' Each counter grows by 40 per extra axis on its side, so stacked axes do not overlap.
        Dim yLeftAxisOffset = 0
        Dim yRightAxisOffset = 0

        ' The series currently receiving data points; it is replaced at every '@' header.
        Dim seriesLoaded As LineSeries = Nothing

        Try
            Dim openFile = New OpenFileDialog()
            openFile.InitialDirectory = UserDefaultSaveFolder
            openFile.DefaultExt = ".zip"
            openFile.Filter = "Trend data files (*.zip,*.dat)|*.zip;*.dat"
            ' A dialog closed without a result counts as cancel.
            If openFile.ShowDialog().GetValueOrDefault() Then
                ' Remembered so the next open or save dialog starts in the same folder.
                UserDefaultSaveFolder = Path.GetDirectoryName(openFile.FileName)
                savedFileName = openFile.FileName

                ' The extension comparison is case-insensitive, so ".ZIP" also takes the archive
                ' path.
                If Path.GetExtension(savedFileName).ToLower.Equals(".zip") Then
                    dataFromZip = True
                    Try
                        Using zip As ZipFile = New ZipFile(savedFileName)
                            ' A new random folder name for each load, so extractions from
                            ' different loads never mix.
                            extractFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
                            Dim entry As ZipEntry
                            For Each entry In zip.Entries
                                ' Entries whose resolved path would land outside the extraction folder
                                ' are skipped, so they are neither matched nor extracted.
                                If Not IsPathInsideFolder(extractFolder, entry.FileName) Then
                                    Continue For
                                End If
                                ' Entries are matched by name suffix, ignoring case. If several
                                ' entries match, the last one in archive order wins.
                                If entry.FileName.ToLower.EndsWith("TrendData.dat".ToLower) Then
                                    savedTrendDataFile = System.IO.Path.Combine(extractFolder, entry.FileName)
                                ElseIf entry.FileName.ToLower.EndsWith("TrendSettings.xml".ToLower) Then
                                    savedTrendSettingsFile = System.IO.Path.Combine(extractFolder, entry.FileName)
                                End If
                                ' Every entry that passed the folder check is extracted, not only
                                ' the two trend files. They go to a new temporary folder, so no
                                ' file in the user's folder is touched.
                                entry.Extract(extractFolder, ExtractExistingFileAction.OverwriteSilently)
                            Next

                            zip.Dispose()
                        End Using
                    Catch ex As Exception
                        ' Any archive or extraction error is logged and shown to the user, and
                        ' loading stops; the Finally block still removes the partial folder.
                        _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
                        MessageBox.Show(Application.InteractionLayer.getResource("20115"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                        Return
                    End Try
                Else
                    ' A bare .dat file has no settings file beside it, so only the data is loaded
                    ' and the colours come from the palette.
                    savedTrendDataFile = savedFileName
                End If

                'If the settings file exists, try to deserialize it
                If Not String.IsNullOrEmpty(savedTrendSettingsFile) AndAlso File.Exists(savedTrendSettingsFile) Then
                    'Check file size, if size = 0, the file is corrupted
                    If New FileInfo(savedTrendSettingsFile).Length = 0 Then
                        ' An empty settings file is rejected before deserialization is attempted.
                        MessageBox.Show(Application.InteractionLayer.getResource("20060"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                        Return
                    End If

                    savedTrendSettingContainer = DeSerializeTrendSettings(savedTrendSettingsFile)
                    ' The measure list is refreshed when it is empty or when its first item
                    ' belongs to a device other than _device.
                    If _trendingMeasuresFullToShow Is Nothing OrElse _trendingMeasuresFullToShow.Count = 0 OrElse (_trendingMeasuresFullToShow.Count > 0 AndAlso _trendingMeasuresFullToShow.FirstOrDefault.IdDispositivo <> _device.IdDispositivo) Then
                        'When settings file is found, refresh the trendingmeasures list
                        Call GetExetendedObservableMeasures()
                    End If

                    'Update Measure settings list with the saved ones
                    Me.Device.TrendMeasureSettingsList = savedTrendSettingContainer.SettingList

                    ' Update also the ColorPicker and ComboBox selected values 
                    LoadComboBoxSelectedValues()

                End If

                'if the data file exists correctly, try to display the info
                If File.Exists(savedTrendDataFile) Then
                    ' Index into the saved SettingList for the colour of each new y axis, advanced
                    ' once per axis. If the file holds more series than the list has entries, the
                    ' lookup throws and the outer handler only logs it.
                    Dim colorArrayPosition As Integer = 0
                    inputTrendDataStream = New StreamReader(savedTrendDataFile)
                    ' The first line is read before the size check. An empty file returns at the
                    ' check, and the Finally block disposes the reader.
                    line = inputTrendDataStream.ReadLine()
                    'Check file size, if size = 0, the file is corrupted
                    If New FileInfo(savedTrendDataFile).Length = 0 Then
                        MessageBox.Show(Application.InteractionLayer.getResource("20060"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                        Return
                    End If

                    ' Reading stops at the end of the file or at the first empty line. Lines after
                    ' a blank line are ignored.
                    While line IsNot Nothing AndAlso line <> String.Empty
                        ' The header is checked only once, on the first line. After this block
                        ' that line falls through to the data branch, where its '#' prefix makes
                        ' it skipped.
                        If serieIndex = 0 Then
                            'Check the file header
                            If Not line.StartsWith("#") OrElse line.Split(";"c).Count <> 2 OrElse Not line.Split(";"c)(1).Contains("SN ") Then
                                MessageBox.Show(Application.InteractionLayer.getResource("20061"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                                Return
                            End If

                            'Check the device name
                            Dim regexSerialNumber = Regex.Match(line, "\<(.*?)\>")
                            If Not regexSerialNumber.Success Then
                                MessageBox.Show(Application.InteractionLayer.getResource("20062"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                                Return
                            End If

                            If (Not regexSerialNumber.Value.Contains(Device.CodiceModello)) Then
                                MessageBox.Show(Application.InteractionLayer.getResource("20063"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Hand)
                                Return
                            End If

                            ' When the plot already has series, the user chooses. Yes clears
                            ' annotations, series and axes and rebuilds the plot through
                            ' SetUpPlotModel. No keeps them, and the file's series are appended.
                            If PlotModel.Series IsNot Nothing AndAlso PlotModel.Series.Count > 0 AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20064"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                                If PlotModel.Annotations IsNot Nothing Then
                                    PlotModel.Annotations.Clear()
                                End If
                                PlotModel.Series.Clear()
                                PlotModel.ResetAllAxes()
                                PlotModel.Axes.Clear()
                                SetUpPlotModel()
                            End If

                            'Check if graph already contains number of available points
                            If PlotModel.Series.Count + Integer.Parse(line.Split(";"c)(1).Substring(3)) > 8 Then
                                If MessageBox.Show(String.Format(Application.InteractionLayer.getResource("20065"), Integer.Parse(line.Split(";"c)(1).Substring(3))), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.No Then
                                    Return
                                Else
                                    If PlotModel.Annotations IsNot Nothing Then
                                        PlotModel.Annotations.Clear()
                                    End If
                                    PlotModel.Series.Clear()
                                    PlotModel.ResetAllAxes()
                                    PlotModel.Axes.Clear()
                                    SetUpPlotModel()
                                End If
                            End If
                            serieIndex += 1

                        End If
                        'Read series header
                        If line.StartsWith("@") Then
                            ' Second-resolution timestamp shared by the axis key and the series
                            ' YAxisKey built from this header.
                            serieTimeStamp = DateTime.Now.ToString("HHmmss")
                            ' The label is the first field with every '@' removed, so "@Temp;x"
                            ' gives "Temp". It becomes the axis title, the series title and part
                            ' of the keys.
                            axisLabel = line.Split(";"c)(0).Replace("@", "")
                            _dateAxis.IsPanEnabled = True
                            ' On an empty plot the first series reuses the existing _yAxis instead
                            ' of creating an axis. Its key is rewritten so the series' YAxisKey
                            ' below matches it.
                            If PlotModel.Series.Count = 0 Then
                                flgFirstYAxis = False
                                'create y Axis
                                colorItemIndex = 0
                                _yAxis.AxisTitleDistance = 5
                                _yAxis.Title = axisLabel
                                _yAxis.Key = "yAxis_" & axisLabel & "_" & serieTimeStamp
                                ' The colour comes from the saved settings entry at
                                ' colorArrayPosition when settings exist, and otherwise from
                                ' palette entry 0.
                                If savedTrendSettingContainer IsNot Nothing AndAlso savedTrendSettingContainer.SettingList.Count > 0 Then
                                    Dim currMediaColor As Color = GetColorByIndex(savedTrendSettingContainer.SettingList(colorArrayPosition).Index, savedTrendSettingContainer.SettingList)
                                    _yAxis.AxislineColor = OxyColor.FromRgb(currMediaColor.R, currMediaColor.G, currMediaColor.B)
                                Else
                                    _yAxis.AxislineColor = OxyColor.FromRgb(_colorItems(colorItemIndex).Color.Value.R, _colorItems(colorItemIndex).Color.Value.G, _colorItems(colorItemIndex).Color.Value.B)
                                End If

                                _yAxis.IsAxisVisible = True
                                colorArrayPosition += 1
                            Else
                                'create xAxis
                                If flgFirstYAxis Then
                                    ' Added only when appending to a plot that already has data.
                                    ' The file's series are drawn against this second time axis,
                                    ' 40 units below the first, so their timestamps do not reuse
                                    ' the existing time scale.
                                    Dim dateAxisSecond = New DateTimeAxis()
                                    dateAxisSecond.Key = "xAxisSec"
                                    dateAxisSecond.Position = AxisPosition.Bottom
                                    dateAxisSecond.AxisDistance = 40
                                    dateAxisSecond.AxislineColor = OxyColors.Red
                                    dateAxisSecond.StringFormat = "HH:mm:ss"
                                    dateAxisSecond.MajorGridlineStyle = LineStyle.Solid
                                    dateAxisSecond.MinorGridlineStyle = LineStyle.Dot
                                    dateAxisSecond.AxislineThickness = 2
                                    dateAxisSecond.AxislineStyle = LineStyle.Solid
                                    dateAxisSecond.IntervalType = DateTimeIntervalType.Milliseconds
                                    dateAxisSecond.IsPanEnabled = True
                                    xAxis = dateAxisSecond
                                    PlotModel.Axes.Add(xAxis)
                                    PlotModel.Axes(0).Title = String.Empty
                                    axisName = xAxis.Key
                                    flgFirstYAxis = False


                                End If

                                ' Counts every vertical axis already present, including _yAxis,
                                ' and takes the side of the last one.
                                axesNr = PlotModel.Axes.Where(Function(a) a.Position <> AxisPosition.Bottom).Count

                                If axesNr > 0 Then
                                    positionYAxis = PlotModel.Axes.Where(Function(a) a.Position <> AxisPosition.Bottom)(axesNr - 1).Position
                                End If

                                ' With 2 series already plotted, the new axis and series use
                                ' _colorItems(2). The 8-series cap keeps this index inside the
                                ' 20-entry palette.
                                colorItemIndex = PlotModel.Series.Count

                                ' Alternates sides: an axis following a right-hand axis goes left,
                                ' and otherwise it goes right.
                                positionYAxis = If(positionYAxis = AxisPosition.Right, AxisPosition.Left, AxisPosition.Right)

                                'calculate common offset for all axes 
                                If positionYAxis = AxisPosition.Left Then
                                    yLeftAxisOffset += 40
                                ElseIf axesNr > 2 Then
                                    yRightAxisOffset += 40
                                End If

                                ' Finishes the previous series by zooming its axis before yAxis is
                                ' replaced. For the second header yAxis is still Nothing, so the
                                ' first series' axis is left as is.
                                SetAxisMargins(yAxis, seriesLoaded)

                                yAxis = New LinearAxis()
                                yAxis.Key = "yAxis_" & axisLabel & "_" & serieTimeStamp
                                yAxis.Position = positionYAxis
                                yAxis.AxisDistance = If(positionYAxis = AxisPosition.Left, yLeftAxisOffset, yRightAxisOffset)
                                yAxis.StartPosition = 0
                                yAxis.AxislineStyle = LineStyle.Solid
                                yAxis.AxislineThickness = 2

                                yAxis.IsAxisVisible = True

                                yAxis.MajorGridlineStyle = LineStyle.None
                                yAxis.MinorGridlineStyle = LineStyle.None

                                yAxis.Title = axisLabel
                                ' The title moves outward 5 units per axis already coloured. For
                                ' example, colorArrayPosition 2 gives a distance of 15.
                                yAxis.AxisTitleDistance = 5 + (colorArrayPosition * 5)
                                If savedTrendSettingContainer IsNot Nothing AndAlso savedTrendSettingContainer.SettingList.Count > 0 Then
                                    Dim currMediaColor As Color = GetColorByIndex(savedTrendSettingContainer.SettingList(colorArrayPosition).Index, savedTrendSettingContainer.SettingList)
                                    yAxis.AxislineColor = OxyColor.FromRgb(currMediaColor.R, currMediaColor.G, currMediaColor.B)
                                Else
                                    yAxis.AxislineColor = OxyColor.FromRgb(_colorItems(colorItemIndex).Color.Value.R, _colorItems(colorItemIndex).Color.Value.G, _colorItems(colorItemIndex).Color.Value.B)
                                End If

                                PlotModel.Axes.Add(yAxis)
                                colorArrayPosition += 1
                            End If

                            seriesLoaded = New LineSeries()
                            ' Must equal the key built for the axis above, or the series will not
                            ' bind to its axis.
                            seriesLoaded.YAxisKey = "yAxis_" & axisLabel & "_" & serieTimeStamp
                            seriesLoaded.XAxisKey = axisName
                            seriesLoaded.StrokeThickness = 3
                            seriesLoaded.MarkerSize = 3
                            seriesLoaded.MinimumSegmentLength = 2
                            seriesLoaded.MarkerStroke = OxyColor.FromAColor(0, OxyColors.Black)
                            ' The series takes the colour of the last axis in the collection,
                            ' which for appended series is the axis just added.
                            seriesLoaded.Color = PlotModel.Axes(PlotModel.Axes.Count - 1).AxislineColor
                            seriesLoaded.MarkerType = MarkerType.None
                            seriesLoaded.CanTrackerInterpolatePoints = False
                            seriesLoaded.Title = axisLabel
                            ' No interpolation, so points are joined by straight segments.
                            seriesLoaded.InterpolationAlgorithm = Nothing
                            seriesLoaded.IsVisible = True
                            If savedTrendSettingContainer IsNot Nothing AndAlso savedTrendSettingContainer.SettingList.Count > 0 Then
                                ' serieIndex is 1 after the header, so the first series takes
                                ' entry 0 and the second takes entry 1. The tag carries the saved
                                ' IdMeasure.
                                seriesLoaded.Tag = savedTrendSettingContainer.SettingList(serieIndex - 1).IdMeasure
                            Else
                                seriesLoaded.Tag = "LoadedSerie"
                            End If

                            PlotModel.Series.Add(seriesLoaded)

                            'Increment Serie index 
                            serieIndex += 1

                            'Read next line
                            line = inputTrendDataStream.ReadLine()
                        Else
                            'usual data from probe
                            Dim lineArray = line.Split(";"c)
                            ' Only lines with exactly two fields become points; anything else is
                            ' skipped without notice. A data line before any '@' header, a
                            ' timestamp not in the form yyyy/MM/dd HH:mm:ss.fff, or an unparsable
                            ' value throws and ends the load.
                            If Not line.StartsWith("#") AndAlso Not line.StartsWith("@") AndAlso lineArray.Length = 2 Then
                                ' Converts the timestamp to the numeric value OxyPlot's
                                ' DateTimeAxis uses for X.
                                Dim x As Double = OxyPlot.Axes.DateTimeAxis.ToDouble(DateTime.ParseExact(lineArray(0), "yyyy/MM/dd HH:mm:ss.fff", System.Globalization.CultureInfo.InvariantCulture))
                                ' CDbl parses the value using the current culture, unlike the
                                ' timestamp, which uses the invariant culture.
                                seriesLoaded.Points.Add(New DataPoint(x, CDbl(lineArray(1))))
                            End If

                            'Read next line
                            line = inputTrendDataStream.ReadLine()
                        End If
                    End While

                    ' The loop only finishes the earlier series, so the last series' axis margins
                    ' are set here.
                    Call SetAxisMargins(yAxis, seriesLoaded)

                    ' Passing True makes OxyPlot refresh its data before redrawing.
                    PlotModel.InvalidatePlot(True)

                    If inputTrendDataStream IsNot Nothing Then
                        inputTrendDataStream.Close()
                        inputTrendDataStream.Dispose()
                    End If

                End If

            End If
        Catch ex As Exception
            ' Other failures are only logged, and no message reaches the user. Series added before
            ' the failure stay in the plot.
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If inputTrendDataStream IsNot Nothing Then
                inputTrendDataStream.Dispose()
            End If
            ' The temporary folder and every entry extracted into it are removed on every path,
            ' including the early returns.
            If dataFromZip AndAlso Directory.Exists(extractFolder) Then
                Try
                    ' Deletes recursively, which also removes every extracted entry. A failure,
                    ' for example from a file still held open, is logged and not rethrown.
                    Directory.Delete(extractFolder, True)
                Catch ex As Exception
                    _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} File still in use by a process {ex.Message}")
                End Try
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Zooms the axis to the series' Y range, padded by 25% of the span on each side. For data from
    ''' 10 to 30 the span is 20, the pad is 5, and the zoom is 5 to 35. Flat data at 50 gets a pad
    ''' of 10 (20% of the value) and shows 40 to 60. All-zero data shows -20 to 20.
    ''' </summary>
    Private Sub SetAxisMargins(yAxis As LinearAxis, seriesLoaded As LineSeries)

        Dim yMin = Double.MaxValue
        Dim yMax = Double.MinValue

        Dim sortedData As List(Of DataPoint) = Nothing
        Dim extFactor As Double

        Try
            ' Does nothing when there is no axis or the series has no points.
            If yAxis IsNot Nothing AndAlso seriesLoaded.Points IsNot Nothing AndAlso seriesLoaded.Points.Count > 0 Then

                ' Sorting by Y ascending puts the minimum first and the maximum last.
                sortedData = seriesLoaded.Points.OrderBy(Function(o) o.Y).ToList()
                'Get data for mix and max Y axis values
                If sortedData.First.Y < yMin Then
                    yMin = sortedData.First.Y
                End If

                If sortedData.Last.Y > yMax Then
                    yMax = sortedData.Last.Y
                End If

                extFactor = (yMax - yMin)

                extFactor = If(extFactor = 0.0, If(yMax <> 0.0, yMax * 0.2, 20),
                    extFactor * 0.25)

                yAxis.Zoom(yMin - extFactor, yMax + extFactor)

            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

    End Sub

    ''' <summary>
    ''' Resolves the entry name against the folder and accepts it only if the result stays under
    ''' that folder. The trailing separator stops a sibling such as "tmpX" from matching "tmp". A
    ''' rooted entry name makes Path.Combine return that name alone, so it fails the prefix test.
    ''' The comparison ignores case, and an empty folder name means the current directory.
    ''' </summary>
    Private Shared Function IsPathInsideFolder(baseFolder As String, entryName As String) As Boolean
        Dim baseFull As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
        If Not baseFull.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            baseFull &= Path.DirectorySeparatorChar
        End If
        Dim targetFull As String = Path.GetFullPath(Path.Combine(baseFull, entryName))
        Return targetFull.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Sub StopPlotAutoCommand()
        IsGraphRunning = False
        ' Saving is enabled only when at least one series exists.
        IsGraphSaveEnabled = PlotModel IsNot Nothing AndAlso PlotModel.Series IsNot Nothing AndAlso PlotModel.Series.Count > 0

        StopPlottingData(False)
    End Sub

#End Region

#Region "Plot Data Handlers"

    ''' <summary>
    ''' If AutoScale is enabled handle the event when scale changes are made 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CheckEventType(sender As Object, e As AxisChangedEventArgs)
        'If the user is changing the X Axis autoscale the Y Axis according to the X Axis shown results
        If _useAutoScale AndAlso e.ChangeType = AxisChangeTypes.Reset Then
            ' A reset clears the cached extents, so the next AdjustYExtent call passes its change
            ' check.
            _currentYDataMin = Double.MaxValue
            _currentYDataMax = Double.MinValue
            ' Removing before adding keeps at most one subscription, however many resets arrive.
            RemoveHandler _yAxis.TransformChanged, AddressOf AdjustYExtent
            AddHandler _yAxis.TransformChanged, New EventHandler(AddressOf AdjustYExtent)

        ElseIf _useAutoScale AndAlso (e.ChangeType = AxisChangeTypes.Zoom Or e.ChangeType = AxisChangeTypes.Pan) Then
            ' The zoom that AdjustYExtent issues sets _autoZoom. The first zoom or pan event seen
            ' with the flag set clears it and keeps the handler. Any other zoom or pan detaches
            ' automatic y scaling until the next reset.
            If _autoZoom Then
                _autoZoom = False
                Return
            End If
            RemoveHandler _yAxis.TransformChanged, AddressOf AdjustYExtent
        End If
    End Sub

    ''' <summary>
    ''' When auto scale is active the vertical axis is scaled at 20% of the max value
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub AdjustYExtent(sender As Object, e As EventArgs)
        ' Runs only while autoscale is on and both axes exist.
        If _useAutoScale AndAlso _dateAxis IsNot Nothing AndAlso _yAxis IsNot Nothing Then
            If PlotModel.Series.Count > 0 Then
                ' Recomputes only when the y axis data extents differ from those cached at the
                ' last auto zoom. This stops its own zoom from repeating the work while the data
                ' is unchanged.
                If (Not _yAxis.DataMinimum = _currentYDataMin Or Not _yAxis.DataMaximum = _currentYDataMax) Then
                    Dim xMin = _dateAxis.ActualMinimum
                    Dim xMax = _dateAxis.ActualMaximum
                    Dim yMin = Double.MaxValue
                    Dim yMax = Double.MinValue
                    Dim sortedData As List(Of DataPoint) = Nothing
                    Dim extFactor As Double

                    ' Only points inside the visible time window count, across every series, so
                    ' the y range follows what is on screen.
                    For Each Serie As LineSeries In PlotModel.Series


                        sortedData = (From o As DataPoint In Serie.Points.FindAll(Function(p)
                                                                                      Return p.X >= xMin AndAlso p.X <= xMax
                                                                                  End Function) Order By o.Y Ascending).ToList()

                        'Get data for mix and max Y axis values
                        If sortedData.Count > 0 Then
                            If sortedData.First.Y < yMin Then
                                yMin = sortedData.First.Y
                            End If
                        End If

                        If sortedData.Count > 0 Then
                            If sortedData.Last.Y > yMax Then
                                yMax = sortedData.Last.Y
                            End If
                        End If
                    Next

                    ' No visible points leaves yMin above yMax, and the axis is not touched.
                    If yMin > yMax Then
                        Return
                    End If

                    extFactor = (yMax - yMin)

                    ' Same padding rule as SetAxisMargins. For example, a visible range of 0 to
                    ' 100 becomes -25 to 125.
                    extFactor = If(extFactor = 0.0, If(yMax <> 0.0, yMax * 0.2, 20),
                        extFactor * 0.25)

                    ' The extents are cached and the flag is set before zooming, so the events
                    ' raised by the zoom are recognised.
                    _currentYDataMin = _yAxis.DataMinimum
                    _currentYDataMax = _yAxis.DataMaximum
                    _autoZoom = True
                    _yAxis.Zoom(yMin - extFactor, yMax + extFactor)
                End If
            End If
        End If
    End Sub

    Private Sub ClearUIShownValues()
        Try
            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            ' Empties the eight on-screen measure value texts.
            TrendingMeasure1Value = String.Empty
            TrendingMeasure2Value = String.Empty
            TrendingMeasure3Value = String.Empty
            TrendingMeasure4Value = String.Empty
            TrendingMeasure5Value = String.Empty
            TrendingMeasure6Value = String.Empty
            TrendingMeasure7Value = String.Empty
            TrendingMeasure8Value = String.Empty

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Fill the color picker items with predefined colors list
    ''' </summary>
    Private Sub LoadColorPickerColors()
        Try

            ' A new 20-colour collection replaces any previous one on each call. The order
            ' matters, because without saved settings series n takes entry n.
            _colorItems = New ObservableCollection(Of ColorItem)
            _colorItems.Add(New ColorItem(Colors.Black, "Black"))
            _colorItems.Add(New ColorItem(Colors.Blue, "Blue"))
            _colorItems.Add(New ColorItem(Colors.Chocolate, "Chocolate"))
            _colorItems.Add(New ColorItem(Colors.DarkRed, "DarkRed"))
            _colorItems.Add(New ColorItem(Colors.DeepPink, "DeepPink"))
            _colorItems.Add(New ColorItem(Colors.DeepSkyBlue, "DeepSkyBlue"))
            _colorItems.Add(New ColorItem(Colors.Orange, "Orange"))
            _colorItems.Add(New ColorItem(Colors.Green, "Green"))
            _colorItems.Add(New ColorItem(Colors.Gold, "Gold"))
            _colorItems.Add(New ColorItem(Colors.Fuchsia, "Fuchsia"))
            _colorItems.Add(New ColorItem(Colors.Gray, "Gray"))
            _colorItems.Add(New ColorItem(Colors.LightBlue, "LightBlue"))
            _colorItems.Add(New ColorItem(Colors.Lime, "Lime"))
            _colorItems.Add(New ColorItem(Colors.Olive, "Olive"))
            _colorItems.Add(New ColorItem(Colors.OrangeRed, "OrangeRed"))
            _colorItems.Add(New ColorItem(Colors.Pink, "Pink"))
            _colorItems.Add(New ColorItem(Colors.Purple, "Purple"))
            _colorItems.Add(New ColorItem(Colors.Red, "Red"))
            _colorItems.Add(New ColorItem(Colors.Salmon, "Salmon"))
            _colorItems.Add(New ColorItem(Colors.Yellow, "Yellow"))

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

    End Sub

#End Region

End Class
