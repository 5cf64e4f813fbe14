Imports System.Collections.ObjectModel
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Ionic.Zip
Imports OxyPlot
Imports OxyPlot.Axes
Imports OxyPlot.Series
Imports Xunit

''' <summary>
''' The exports of Downloader that load under Mono, on the inputs their callers build: events
''' to txt, the data log to txt, the trend series saved as a zip. The xls exports, the
''' parameter exports, Uploader.uploadLogOfflineXls and the trend load wait for WPF
''' (QuavaTo.Application, Parameter, Device, ViewModelTrend) and are followed through the code.
''' </summary>
Public Class DownloaderTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "QuavaToDown" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' Runs under a culture whose date separator is "." and decimal separator ",", as on a German
    ''' machine, so the text that values become is known.
    ''' </summary>
    Private Shared Sub InGermanCulture(action As Action)
        Dim culture As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo("de-DE")
        Try
            action()
        Finally
            Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub EventsAreExportedToTextOneLineEachOverAnOlderFile()
        ' manageEventRead builds each event from the device's texts, extended parts first.
        Dim withDetail As New EventDevice()
        withDetail.ExtendedEvent = "T=95C"
        withDetail.AddMainElement(12, "01/02/2024;10:11:12;E05,Over   temperature")
        Dim plain As New EventDevice()
        plain.AddMainElement(11, "31/01/2024;08:00:00;E01,Power on")
        Dim fileName As String = Path.Combine(_folder, "Events.txt")
        File.WriteAllText(fileName, "an older export, longer than the new one")

        Downloader.downloadEventsTxt(New ObservableCollection(Of EventDevice) From {withDetail, plain}, fileName)

        Assert.Equal({"12;E05;01/02/2024 10:11:12;Over temperature;T=95C", "11;E01;31/01/2024 08:00:00;Power on"},
                     File.ReadAllLines(fileName))
    End Sub

    <Fact>
    Public Sub LogIsExportedToTextWithoutTheHiddenMeasures()
        ' manageLogOfflineReading's table: a date column, then one text column per measure.
        Dim measures As New ObservableCollection(Of MeasureOffline) From {
            New MeasureOffline(1, 7, "V L1", 1, 1), New MeasureOffline(1, 9, "I L1", 2, 1), New MeasureOffline(1, 11, "P", 3, 1)}
        measures(1).Visibile = False
        Dim fileName As String = Path.Combine(_folder, "Log.txt")
        InGermanCulture(
            Sub()
                Dim table As New DataTable("DataLogTable")
                table.Columns.Add("Datum") : table.Columns.Add("V L1") : table.Columns.Add("I L1") : table.Columns.Add("P")
                table.Rows.Add(New Date(2024, 2, 1, 10, 0, 0), 230.5, 5.25, 1150)
                table.Rows.Add(New Date(2024, 2, 1, 10, 0, 1), 231, 5, 1155)
                Downloader.downloadLogOfflineTxt(measures, table, fileName)
            End Sub)

        Assert.Equal({"Datum;V L1;P", "01.02.2024 10:00:00;230,5;1150", "01.02.2024 10:00:01;231;1155"}, File.ReadAllLines(fileName))
    End Sub

    <Fact>
    Public Sub TrendIsSavedAsAZipOfTheSeriesAndTheSettingsInTheFormTheLoadReads()
        ' SaveChartsData: ViewModelTrend's axes and series, bound to each other by the view's
        ' first render (Update).
        Dim plot As New PlotModel()
        plot.Axes.Add(New DateTimeAxis With {.Key = "xAxis", .Position = AxisPosition.Bottom})
        plot.Axes.Add(New LinearAxis With {.Key = "yAxis_7", .Position = AxisPosition.Left, .Title = "V"})
        plot.Axes.Add(New LinearAxis With {.Key = "yAxis_9", .Position = AxisPosition.Right, .Title = "A"})
        Dim start As New Date(2024, 2, 1, 10, 11, 12, 250)
        Dim volts As New LineSeries With {.Title = "V L1", .YAxisKey = "yAxis_7", .Tag = 7L}
        volts.Points.Add(New DataPoint(DateTimeAxis.ToDouble(start), 230))
        volts.Points.Add(New DataPoint(DateTimeAxis.ToDouble(start.AddSeconds(1)), 231))
        Dim amps As New LineSeries With {.Title = "I L1", .YAxisKey = "yAxis_9", .Tag = 9L}
        amps.Points.Add(New DataPoint(DateTimeAxis.ToDouble(start), 5))
        plot.Series.Add(volts)
        plot.Series.Add(amps)
        CType(plot, IPlotModel).Update(True)
        Dim fileName As String = Path.Combine(_folder, "Trend.zip")

        InGermanCulture(Sub() Downloader.downloadTrendSeriesCsv(plot.Series, "<TrendSettingContainer />", "A", 10, fileName))

        ' Only the zip stays; LoadChartsData finds its two entries by their name endings.
        Assert.Equal({"Trend.zip"}, Directory.GetFiles(_folder).Select(AddressOf Path.GetFileName).ToArray())
        Using zip As ZipFile = ZipFile.Read(fileName)
            Dim entries As Dictionary(Of String, String) = zip.Entries.ToDictionary(
                Function(e) e.FileName.Substring(e.FileName.IndexOf("_A_")),
                Function(e) New StreamReader(e.OpenReader()).ReadToEnd())
            Assert.Equal({"_A_TrendData.dat", "_A_TrendSettings.xml"}, entries.Keys.OrderBy(Function(k) k).ToArray())
            Assert.Equal("<TrendSettingContainer />", entries("_A_TrendSettings.xml"))
            Dim lines As String() = entries("_A_TrendData.dat").Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.StartsWith("#TREND GRAPH SERIES EXPORT (MODEL CODE <A>) (ID MODEL <10>) DATE/TIME ", lines(0))
            Assert.EndsWith(";SN 2", lines(0))
            ' The load parses the times with the invariant culture, whatever the machine's.
            Assert.Equal({"@V L1;V", "2024/02/01 10:11:12.250;230", "2024/02/01 10:11:13.250;231", "@I L1;A", "2024/02/01 10:11:12.250;5"},
                         lines.Skip(1).ToArray())
        End Using
    End Sub

End Class
