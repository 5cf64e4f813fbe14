' Turns a device's logged readings into an HTML chart page. The constructor runs buildChart once,
' with IsBusy set to True during the build. buildChart pairs each unmasked, non-time offline
' measure with its saved chart settings and turns every DataLog row into [milliseconds since 1970,
' value] points. It groups the measures into distinct y-axis scales and fills the placeholders of
' js\chart.html, writing the page to js\chart01.html. The helpers look up settings, scales, colors
' and column indexes, and GetJson serializes the masked and time columns. ChartEdit reloads the
' device's chart settings and opens the chart editor.
Imports log4net
Imports System.Collections.ObjectModel
Imports System.Web.Script.Serialization
Imports Common
Imports ModbusProtocol
Imports System.Reflection

Public Class ViewModelChartBoard
    Inherits BaseViewModel

#Region "Properties"
    Private Const SERIE_LABEL As String = "{position: 'left'," & vbTab & "tickFormatter: function(val, axis) { return val < axis.max ? Math.round(val*100)/100 : '{@@SERIE@@}';}}"

    ''' <summary>
    ''' Placeholder tags expected in chart.html; buildChart replaces each one with generated text.
    ''' </summary>
    Private DATASETS_TAG As String = "{@@DATASETS@@}"
    Private YAXES_TAG As String = "{@@YAXES@@}"
    Private SERIES_NAME_TAG As String = "{@@SERIE@@}"
    Private MEASURES_ARRAY As String = "{@@MEASURESARRAY@@}"
    ''' <summary>
    ''' Unit text, compared in lower case, that marks a time-reference measure: such a measure is
    ''' left out of the plotted series and feeds the JSON array instead.
    ''' </summary>
    Private TIME_KEYWORD As String = "time"

#Region "Property Event Command"

    Private _chartEdit As DelegateCommand
    Public ReadOnly Property ChartEdit As DelegateCommand
        Get
            Return _chartEdit
        End Get
    End Property

#End Region

#End Region
#Region "Constructor"
    Public Sub New()

        MyBase.New("ViewModelChartBoard", Application.InteractionLayer.getResource("1062"))

        Try
            HtmlString = String.Empty

            IsBusy = True

            buildChart()
            ' buildChart catches its own exceptions, so this command is created even when the
            ' chart build fails.
            _chartEdit = New DelegateCommand(Sub() ChartEdit_Execute(), Function() ChartEdit_CanExecute())
        Catch ex As Exception
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        Finally
            IsBusy = False
        End Try

    End Sub

#End Region
    ''' <summary>
    ''' Uses _device, _user, _dataLog and MeasuresOffline, so these must be set before construction;
    ''' column 0 of each DataLog row is read as the timestamp.
    ''' </summary>
    Private Sub buildChart()
        Dim chartYAxes As String = String.Empty
        Dim chartDatasets As String = String.Empty
        Dim measuresJsonArray As String = String.Empty
        Dim measureValuesArray(), uniqueSerieName, result As String
        Dim chartMeasures As ObservableCollection(Of ChartMeasure)
        Dim chartMeasure As ChartMeasure
        Dim chartMeasuresArray As ChartMeasure()
        Dim chartScales As List(Of ChartScale)
        Dim measureOffline As List(Of MeasureOffline) = Nothing
        Dim containTimeRif As Boolean = False
        Dim oldDateRead As Date = Date.MinValue
        Try

            'REM ottiene la collection delle misure
            chartMeasures = Model.selectGraficoMisuraByIdDispositivo(_device.IdDispositivo, _user.Culture)

            'REM ottiene la lista delle misure associate al grafico
            'REM e con esclusione dell'orologio
            'REM orologio ancora non implementabile
            measureOffline = MeasuresOffline.Where(Function(m) String.IsNullOrEmpty(m.Mask) And m.UM.ToLower <> TIME_KEYWORD).ToList

            ' Without a time measure the template gets the placeholder "[{}]" as measure array;
            ' with one it gets the GetJson rows.
            containTimeRif = MeasuresOffline.Any(Function(m) m.UM.ToLower = TIME_KEYWORD)
            measuresJsonArray = "[{}]"
            If containTimeRif Then
                measuresJsonArray = GetJson(_dataLog.Table)

            End If

            'REM inizializza l'array delle serie da disegnare
            ReDim measureValuesArray(measureOffline.Count - 1)
            'REM inizializza l'array delle misure da disegnare
            ReDim chartMeasuresArray(measureOffline.Count - 1)

            'REM ciclo for riga per riga dei valori szlvati
            For Each row As DataRow In _dataLog.Table.Rows
                'REM cilco for sulle serie da disegnare
                For i As Integer = 0 To measureOffline.Count - 1
                    'REM ottiene la la misura da disegnare rischiesta in lettura da seriale
                    chartMeasure = getChartMeasure(chartMeasures, measureOffline(i).IdMisura)

                    'REM verifica se è la misura selezionata in drawing list su chart.xaml
                    If chartMeasure IsNot Nothing Then

                        'REM memorizza la misura trovata nell'array
                        chartMeasuresArray(i) = chartMeasure
                        ' With a time reference, a gap of more than 15 minutes from the previous
                        ' row puts a "null" before the point, which splits the plotted line.
                        ' DateDiff counts from the current row to oldDateRead, so it is positive
                        ' when the previous row is later: previous 10:30, current 10:10 gives 20,
                        ' and a null is added.
                        If containTimeRif Then
                            'REM Se presente time rif: apre datasets
                            If oldDateRead <> Date.MinValue AndAlso DateDiff(DateInterval.Minute, CDate(row(0)), oldDateRead) > 15 Then
                                'REM formatta la stringa di un elemento datasets 
                                'REM PER IL GRAFICO MULTSERIE
                                measureValuesArray(i) += IIf(measureValuesArray(i) <> String.Empty, ",", "") + "null"
                                ' Decimal commas become dots so the values stay valid JavaScript
                                ' numbers, e.g. "12,5" gives "[t,12.5]"; the column is found by
                                ' the measure's description.
                                measureValuesArray(i) += IIf(measureValuesArray(i) <> String.Empty, ",", "") + String.Format("[{0},{1}]", Common.Utility.getMsFrom1970(CDate(row(0))).ToString, row(getColIndexItemFromDataLog(measureOffline(i).Descrizione)).ToString.Replace(",", "."))
                            Else

                                'REM PER IL GRAFICO MULTSERIE
                                measureValuesArray(i) += IIf(measureValuesArray(i) <> String.Empty, ",", "") + String.Format("[{0},{1}]", Common.Utility.getMsFrom1970(CDate(row(0))).ToString, row(getColIndexItemFromDataLog(measureOffline(i).Descrizione)).ToString.Replace(",", "."))

                            End If
                            ' The previous time is updated only after the last series of the row,
                            ' so every series in a row compares against the same earlier
                            ' timestamp. This happens only when that last measure has chart
                            ' settings.
                            If i = measureOffline.Count - 1 Then
                                oldDateRead = CDate(row(0))
                            End If
                        Else

                            'REM PER IL GRAFICO MULTSERIE
                            measureValuesArray(i) += IIf(measureValuesArray(i) <> String.Empty, ",", "") + String.Format("[{0},{1}]", Common.Utility.getMsFrom1970(CDate(row(0))).ToString, row(getColIndexItemFromDataLog(measureOffline(i).Descrizione)).ToString.Replace(",", "."))

                        End If
                    End If
                Next
            Next

            ' chartMeasuresArray holds Nothing for measures without settings; getChartScales skips
            ' those entries.
            chartScales = getChartScales(chartMeasuresArray)

            For Each chartScale As ChartScale In chartScales
                'REM formatta l'elemnto yaxis
                chartYAxes += IIf(chartYAxes.Length > 0, ",", "") + SERIE_LABEL.Replace(SERIES_NAME_TAG, String.Format("[{0},{1}] {2}", chartScale.Min.ToString, chartScale.Max.ToString, chartScale.UM))
            Next

            'REM compone il dataset dei grafici in rapporto al resulati delle misure acquisite
            'REM se ciascuna misura ha trovato valore diverso da NullString crea il data set
            For r As Integer = 0 To measureValuesArray.Count - 1
                ' A slot stays Nothing when its measure had no chart settings or the log had no
                ' rows, so no dataset is written for it. This also keeps chartMeasuresArray(r)
                ' non-null below.
                If measureValuesArray(r) IsNot Nothing Then

                    'REM formatta la stringba di uno strumento DATASETS MTSERIE
                    uniqueSerieName = String.Format("{0} [{1},{2}] {3}", measureOffline(r).Descrizione, chartMeasuresArray(r).Min.ToString, chartMeasuresArray(r).Max.ToString, If(measureOffline(r).UM.Split(",").Count > 1, measureOffline(r).UM.Split(",")(measureOffline(r).CurrentUMApplied), measureOffline(r).UM)) 'IOP-1181

                    ' The dataset is keyed and labelled by the unique series name. yaxis is the
                    ' 1-based position of its scale, matching the order in which chartYAxes was
                    ' built.
                    chartDatasets += IIf(chartDatasets <> String.Empty, ",", "") + "'" + uniqueSerieName + "': { 'data': [" + measureValuesArray(r) + "], 'label': '" + uniqueSerieName + "', 'xaxis': 1, 'yaxis': " + getChartScaleIndex(chartScales, chartMeasuresArray(r)).ToString + ", 'color': '" + getColor(chartMeasuresArray(r).Colore) + "'}"

                End If
            Next
            ' Wraps the comma-joined entries into one object literal; with no datasets this gives
            ' "{  }".
            chartDatasets = "{ " + chartDatasets + " }"

            'REM sostituisce i caratteri con apici singoli con abici doppi
            chartYAxes = chartYAxes.Replace("'", """")
            ' Runs after the quote swap, so a caret in the axis text, such as one inside a unit,
            ' ends up as a single quote instead of being converted too.
            chartYAxes = chartYAxes.Replace("^", "'")
            ' Any apostrophe inside a description or unit is also turned into a double quote here.
            chartDatasets = chartDatasets.Replace("'", """")

            ' The template and the output both live in the js folder under the application base
            ' directory; each build overwrites chart01.html.
            Dim chartJs As String = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chart.html")
            Dim chartNewJs As String = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chart01.html")
            result = Common.Utility.readTxtFile(chartJs)
            result = result.Replace(DATASETS_TAG, chartDatasets)
            result = result.Replace(YAXES_TAG, chartYAxes)
            result = result.Replace(MEASURES_ARRAY, measuresJsonArray)

            Common.Utility.saveTxtFile(chartNewJs, result)

            ' Set only when the whole build succeeds; otherwise HtmlString keeps the empty string
            ' from the constructor.
            HtmlString = "chart01.html"
        Catch ex As Exception
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub
#Region "Methods"
    ''' <summary>
    ''' Linear search returning the first setting whose IdMisura matches, or Nothing when there is
    ''' none.
    ''' </summary>
    Private Function getChartMeasure(chartMeasures As ObservableCollection(Of ChartMeasure), idMeasure As Long) As ChartMeasure
        Dim cm As ChartMeasure = Nothing
        Try

            For Each chartMeasure As ChartMeasure In chartMeasures
                If chartMeasure.IdMisura = idMeasure Then
                    cm = chartMeasure
                    Exit For
                End If
            Next
        Catch ex As Exception
            cm = Nothing
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return cm
    End Function

    ''' <summary>
    ''' Maps a value to a percentage of [min,max]: value 15, min 10, max 20 gives (15-10)*100/10 =
    ''' 50. Parsing uses the current culture; a parse failure logs and returns an empty string.
    ''' </summary>
    Private Function getNormalizedValue(value As String, min As Long, max As Long) As String
        Dim normValue As String
        normValue = String.Empty
        Try
            Dim result As Double
            result = Double.Parse(value)
            result = (result - min) * 100 / (max - min)
            normValue = result.ToString.Replace(",", ".")
        Catch ex As Exception
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return normValue
    End Function

    ''' <summary>
    ''' Accepts "#RRGGBB" or an 8-digit "#AARRGGBB" whose alpha is dropped: "#FF112233" becomes
    ''' "#112233" and then "rgb(17,34,51)". Malformed input logs and returns black.
    ''' </summary>
    Private Function getColor(color As String) As String
        Dim c As String = "rgb(0, 0, 0)"
        Try

            If color.Length > 7 Then
                color = String.Format("#{0}", color.Substring(3, 6))
            End If
            c = String.Format("rgb({0},{1},{2})", Convert.ToInt32(color.Substring(1, 2), 16).ToString, Convert.ToInt32(color.Substring(3, 2), 16).ToString, Convert.ToInt32(color.Substring(5, 2), 16).ToString)
        Catch ex As Exception
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return c
    End Function
    ''' <summary>
    ''' Builds the distinct (Min, Max, UM) scales in first-seen order; measures with identical
    ''' ranges and units share one axis. Returns Nothing on error, which then fails inside
    ''' buildChart's own handler.
    ''' </summary>
    Private Function getChartScales(chartMeasures As ChartMeasure()) As List(Of ChartScale)
        Dim chartScales As List(Of ChartScale)
        Dim scaleListed As Boolean
        chartScales = Nothing
        Try
            chartScales = New List(Of ChartScale)
            For Each chartMeasure As ChartMeasure In chartMeasures
                If chartMeasure Is Nothing Then Continue For
                scaleListed = False
                'REM verifica se la scala è stata già inserita
                For Each item In chartScales
                    If item.Min = chartMeasure.Min And item.Max = chartMeasure.Max And item.UM = chartMeasure.UM Then
                        scaleListed = True
                        Exit For
                    End If
                Next

                'REM se la scala misura è nuova 
                If scaleListed = False Then
                    'REM inserisce la scala nella lista delle scale
                    chartScales.Add(New ChartScale(chartMeasure.Min, chartMeasure.Max, chartMeasure.UM))
                End If

            Next
        Catch ex As Exception
            chartScales = Nothing
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return chartScales
    End Function

    ''' <summary>
    ''' Returns the 1-based position of the scale equal to the measure's Min, Max and UM: with
    ''' scales A and B, a measure matching B gives 2. When nothing matches it falls back to axis 1.
    ''' </summary>
    Private Function getChartScaleIndex(chartScales As List(Of ChartScale), chartMeasure As ChartMeasure) As Integer
        Dim i As Integer = 1
        Try
            For index = 0 To chartScales.Count - 1
                'REM verifica se la scala è stata già inserita
                If chartScales(index).Min = chartMeasure.Min And chartScales(index).Max = chartMeasure.Max And chartScales(index).UM = chartMeasure.UM Then
                    i = index + 1
                    Exit For
                End If
            Next
        Catch ex As Exception
            i = 1
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return i
    End Function

    ''' <summary>
    ''' Exact column-name match; an unknown name falls back to index 1, the first column after the
    ''' timestamp in column 0.
    ''' </summary>
    Private Function getColIndexItemFromDataLog(colName As String) As Integer
        Dim i As Integer = 1
        Try
            For index = 0 To DataLog.Table.Columns.Count - 1
                If DataLog.Table.Columns(index).ColumnName = colName Then
                    i = index
                    Exit For
                End If
            Next
        Catch ex As Exception
            _log.Error(Common.Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return i
    End Function

#End Region

#Region "Edit"
    Public Function ChartEdit_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' Reloads the device's chart record and hands it to InteractionLayer, so the editor opens on
    ''' it; nothing opens when no saved chart (IdGrafico &gt; 0) exists.
    ''' </summary>
    Public Sub ChartEdit_Execute()
        _chart = Model.selectGraficoByIdDispositivo(_device.IdDispositivo)
        If _chart IsNot Nothing AndAlso _chart.IdGrafico > 0 Then
            Application.InteractionLayer.Chart = _chart
            Application.InteractionLayer.openWindow(GetType(ViewChart))
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Produces one object per row, e.g. [{"time":"&lt;ms&gt;","Level":3}], holding only the
    ''' columns named after masked or time measures. Two columns mapping to the same key make
    ''' Dictionary.Add throw.
    ''' </summary>
    Public Function GetJson(dt As Data.DataTable) As String
        Dim js As New JavaScriptSerializer()
        Dim arrayRows As New List(Of Dictionary(Of String, Object))
        Dim itemRow As Dictionary(Of String, Object) = Nothing
        Dim listMeasureOffline As List(Of MeasureOffline) = Nothing
        Dim measureOffline As MeasureOffline = Nothing

        ' The opposite of buildChart's series filter: masked measures and time measures go to
        ' JSON, the others are plotted.
        listMeasureOffline = MeasuresOffline.Where(Function(m) Not String.IsNullOrEmpty(m.Mask) Or m.UM.ToLower = TIME_KEYWORD).ToList

        For Each row As DataRow In dt.Rows
            itemRow = New Dictionary(Of String, Object)()
            For Each col As DataColumn In dt.Columns
                ' Matches the raw column name, while the stored key below is the trimmed name.
                measureOffline = listMeasureOffline.FirstOrDefault(Function(x) x.Descrizione = col.ColumnName)
                If measureOffline IsNot Nothing Then

                    If (measureOffline.UM.ToLower.Equals(TIME_KEYWORD)) Then
                        itemRow.Add(TIME_KEYWORD, Common.Utility.getMsFrom1970(CDate(row(col))).ToString)
                    Else
                        itemRow.Add(col.ColumnName.Trim, row(col))

                    End If

                End If

            Next
            arrayRows.Add(itemRow)
        Next
        Return js.Serialize(arrayRows)
    End Function
End Class
