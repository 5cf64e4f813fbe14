' Exports device data held by the application to files: event lists, offline measure logs,
' parameter sets, parameter comparisons, trend chart series and language tables. The output is
' semicolon-separated text, Excel workbooks built with EPPlus, or a zip built with DotNetZip. Each
' export takes an in-memory collection or DataTable plus a target path, usually deletes any file
' already at that path, and writes the new one in a single pass. Failures are caught inside each
' method and written to the shared log4net logger, so callers see no exception; only the trend
' workbook export reports success, as a Boolean. Numeric Excel cells get their display format from
' GetNumberFormat, and the two workbook log exports add a hidden sheet describing the device and
' its measures.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports log4net
Imports Common.Utility
Imports Ionic.Zip
Imports OfficeOpenXml
Imports OfficeOpenXml.Style
Imports OxyPlot
Imports OxyPlot.Series

''' <summary>
''' Holds only Shared members, and the logger below is its sole state, so every export can be called
''' without an instance.
''' </summary>
Public Class Downloader
    ''' <summary>
    ''' Logger named after this class. Every Catch in the file writes here the method name from
    ''' whoIAm, the message and the stack trace, then returns normally.
    ''' </summary>
    Private Shared _log As ILog = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Writes one line per event and uses EventDevice.ToString() as the whole line, so the text
    ''' layout is whatever that method produces. An empty collection still yields an empty file,
    ''' because the file is created before the loop.
    ''' </summary>
    Public Shared Sub downloadEventsTxt(ByVal events As ObservableCollection(Of EventDevice), ByVal fileName As String)
        Dim fileEvents As StreamWriter = Nothing
        Try
            ' Deleting first means that when creating the new file fails, no earlier export
            ' remains under the same name.
            If File.Exists(fileName) Then File.Delete(fileName)
            fileEvents = File.CreateText(fileName)
            For Each evento As EventDevice In events
                fileEvents.WriteLine(evento.ToString())
            Next
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' The writer is closed in Finally, so a failure partway through the loop still flushes
            ' what was written and releases the file handle.
            If Not fileEvents Is Nothing Then
                fileEvents.Close()
                fileEvents.Dispose()
            End If
            fileEvents = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Builds a four-column workbook of id, code, date and description. The header row is written
    ''' inside the loop, on the first event only. An empty collection therefore produces a saved
    ''' workbook with one empty sheet and no header.
    ''' </summary>
    Public Shared Sub downloadEventsXls(ByVal events As ObservableCollection(Of EventDevice), ByVal fileName As String)
        Try
            If File.Exists(fileName) Then File.Delete(fileName)

            Dim excelPackage As ExcelPackage = New ExcelPackage(New FileInfo(fileName))
            Dim excelWorksheet As ExcelWorksheet = excelPackage.Workbook.Worksheets.Add(Application.InteractionLayer.getResource("431"))

            Dim i = 1
            For Each evento As EventDevice In events
                ' i is 1 only before the first data row. Writing the header advances i to 2, so
                ' the first event lands on row 2.
                If i = 1 Then
                    excelWorksheet.Cells(i, 1).Value = Application.InteractionLayer.getResource("221")
                    excelWorksheet.Cells(i, 1).Style.Font.Name = "Tahoma"
                    excelWorksheet.Cells(i, 1).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(i, 1).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(i, 1).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(i, 1).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center

                    excelWorksheet.Cells(i, 2).Value = Application.InteractionLayer.getResource("982")
                    excelWorksheet.Cells(i, 2).Style.Font.Name = "Tahoma"
                    excelWorksheet.Cells(i, 2).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(i, 2).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(i, 2).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(i, 2).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center

                    excelWorksheet.Cells(i, 3).Value = Application.InteractionLayer.getResource("243")
                    excelWorksheet.Cells(i, 3).Style.Font.Name = "Tahoma"
                    excelWorksheet.Cells(i, 3).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(i, 3).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(i, 3).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(i, 3).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center

                    excelWorksheet.Cells(i, 4).Value = Application.InteractionLayer.getResource("186")
                    excelWorksheet.Cells(i, 4).Style.Font.Name = "Tahoma"
                    excelWorksheet.Cells(i, 4).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(i, 4).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(i, 4).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(i, 4).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center
                    i += 1
                End If

                ' Format "0" shows the id as an integer. The code and description cells get "@",
                ' so Excel treats them as text.
                excelWorksheet.Cells(i, 1).Value = evento.Id
                excelWorksheet.Cells(i, 1).Style.Numberformat.Format = "0"

                excelWorksheet.Cells(i, 2).Value = evento.Code
                excelWorksheet.Cells(i, 2).Style.Numberformat.Format = "@"

                excelWorksheet.Cells(i, 3).Value = evento.Date.ToString()
                excelWorksheet.Cells(i, 3).Style.Numberformat.Format = "yyyy/MM/dd HH:mm:ss"

                ' The two texts are joined only when ExtendedEvent is non-empty: Description
                ' "Alarm" with ExtendedEvent "Door open" gives "Alarm --- Door open", while an
                ' empty ExtendedEvent gives just "Alarm".
                excelWorksheet.Cells(i, 4).Value = $"{evento.Description}{If(String.IsNullOrEmpty(evento.ExtendedEvent), "", " --- " & evento.ExtendedEvent)}"
                excelWorksheet.Cells(i, 4).Style.Numberformat.Format = "@"

                i += 1
            Next

            ' AutoFit runs after all rows are filled, so each width accounts for the longest value
            ' and not only the header.
            excelWorksheet.Column(1).AutoFit()
            excelWorksheet.Column(2).AutoFit()
            excelWorksheet.Column(3).AutoFit()
            excelWorksheet.Column(4).AutoFit()

            ' Save writes to the FileInfo given to the ExcelPackage constructor; nothing reaches
            ' disk before this call.
            excelPackage.Save()
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the DataTable as semicolon-separated text: one header line of column names, then one
    ''' line per row. A column is dropped when its name matches a MeasureOffline.Descrizione whose
    ''' Visibile is false; a column with no matching measure is kept. A null or row-less table
    ''' writes nothing and leaves any existing file untouched.
    ''' </summary>
    Public Shared Sub downloadLogOfflineTxt(ByVal measuresOffline As ObservableCollection(Of MeasureOffline), ByVal dt As DataTable, ByVal fileName As String)
        Dim fileOfflineLog As StreamWriter = Nothing
        Dim line As String = String.Empty
        Dim measureOffline As MeasureOffline = Nothing
        Dim _dt As DataTable = Nothing
        Dim col As DataColumn

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' Columns are removed from a copy while the loop enumerates the original. Removing
                ' them from dt itself inside For Each over dt.Columns would change the collection
                ' being iterated and throw.
                _dt = dt.Copy()
                For Each column As DataColumn In dt.Columns
                    ' FirstOrDefault takes the first measure with that description, so when two
                    ' measures share a name, only the first one's Visibile counts.
                    measureOffline = measuresOffline.FirstOrDefault(Function(x) x.Descrizione = column.ColumnName)
                    If Not measureOffline Is Nothing AndAlso Not measureOffline.Visibile Then
                        _dt.Columns.Remove(column.ColumnName)
                    End If
                Next

                If File.Exists(fileName) Then File.Delete(fileName)
                fileOfflineLog = File.CreateText(fileName)

                ' The separator is added only once line already holds text. For example, columns
                ' Time, T1 and T2 with T2 hidden give the header line Time;T1.
                For Each col In _dt.Columns
                    line = $"{line}{If(line = String.Empty, "", ";")}{col.ColumnName}"
                Next
                fileOfflineLog.WriteLine(line)

                For Each row As DataRow In _dt.Rows
                    line = String.Empty
                    ' Walks the columns left in the trimmed copy in table order, which is the same
                    ' order as the header line.
                    For i = 0 To row.ItemArray.Count - 1
                        line = line + (IIf(line <> String.Empty, ";", String.Empty) + row(i).ToString())
                    Next
                    fileOfflineLog.WriteLine(line)
                Next
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not fileOfflineLog Is Nothing Then
                fileOfflineLog.Close()
                fileOfflineLog.Dispose()
            End If
            fileOfflineLog = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Exports the offline log as a workbook with two sheets. A visible data sheet has a styled
    ''' header row and one row per DataTable row. A hidden sheet named Definition records the device
    ''' id, the requested date range, and every measure's id, index and type. Nothing is written
    ''' when dt is null or has no rows.
    ''' </summary>
    Public Shared Sub downloadLogOfflineXls(ByVal idDevice As Long, ByVal measuresOffline As ObservableCollection(Of MeasureOffline), ByVal dt As DataTable, ByVal fileName As String, ByVal dateFrom As DateTime, ByVal dateTo As DateTime)
        Dim measureOffline As MeasureOffline = Nothing
        Dim _dt As DataTable = Nothing

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If File.Exists(fileName) Then File.Delete(fileName)
                Dim excelPackage = New ExcelPackage(New FileInfo(fileName))
                Dim excelWorksheet As ExcelWorksheet = excelPackage.Workbook.Worksheets.Add(Application.InteractionLayer.getResource("161"))

                Dim rowsDef = 1
                Dim colsDef = 1
                _dt = dt.Copy()
                For Each column As DataColumn In dt.Columns
                    measureOffline = measuresOffline.FirstOrDefault(Function(x) x.Descrizione = column.ColumnName)
                    ' colsDef stays 1 until some column has been kept, so the table's first column
                    ' is always kept whatever its measure says. After that, a column survives only
                    ' if a measure with that description exists and is Visibile. Unmatched columns
                    ' are dropped here, unlike in the text export.
                    If colsDef = 1 OrElse (Not measureOffline Is Nothing AndAlso measureOffline.Visibile) Then
                        excelWorksheet.Cells(rowsDef, colsDef).Value = column.ColumnName
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Font.Name = "Tahoma"
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                        excelWorksheet.Cells(rowsDef, colsDef).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                        excelWorksheet.Cells(rowsDef, colsDef).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center
                        colsDef += 1
                    Else
                        _dt.Columns.Remove(column.ColumnName)
                    End If
                Next

                rowsDef += 1
                ' Data starts on row 2. colsDef restarts at 1 for each row, so worksheet column j
                ' holds the j-th column of the trimmed copy and lines up with the headers written
                ' above.
                For Each row As DataRow In _dt.Rows
                    colsDef = 1
                    For i = 0 To row.ItemArray.Count - 1
                        Dim valD As Double = New Double()
                        ' Each value is classified by its text. Anything Double.TryParse accepts
                        ' becomes a number formatted by GetNumberFormat, e.g. 12.5 gets "0.0".
                        ' Text matching dd/MM/yyyy HH:mm:ss exactly gets that format. Everything
                        ' else is stored with "@". TryParse uses the current culture, so whether
                        ' "12,5" counts as a number depends on machine settings.
                        If Double.TryParse(row(i).ToString(), valD) Then
                            excelWorksheet.Cells(rowsDef, colsDef).Value = CDbl(row(i))
                            excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = GetNumberFormat(CDbl(row(i)))
                        Else
                            Dim valDate As DateTime = New DateTime()
                            If DateTime.TryParseExact(row(i).ToString(), "dd/MM/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, valDate) Then
                                excelWorksheet.Cells(rowsDef, colsDef).Value = row(i).ToString()
                                excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = "dd/MM/yyyy HH:mm:ss"
                            Else
                                excelWorksheet.Cells(rowsDef, colsDef).Value = row(i).ToString()
                                excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = "@"
                            End If
                        End If

                        colsDef += 1
                    Next
                    rowsDef += 1
                Next

                ' After the row loop, colsDef is one past the last written column, so this loop
                ' covers every data column.
                For i = 1 To colsDef
                    excelWorksheet.Column(i).AutoFit()
                Next

                ' Layout of the hidden sheet: A1 holds the device id, and A2 and A3 hold the range
                ' bounds as 14-digit yyyyMMddHHmmss strings. From row 4 there is one row per
                ' measure.
                excelWorksheet = excelPackage.Workbook.Worksheets.Add("Definition")
                excelWorksheet.Hidden = OfficeOpenXml.eWorkSheetHidden.Hidden
                excelWorksheet.Cells(1, 1).Value = idDevice
                excelWorksheet.Cells(2, 1).Value = $"{String.Format("{0:yyyyMMddHHmmss}", dateFrom)}"
                excelWorksheet.Cells(3, 1).Value = $"{String.Format("{0:yyyyMMddHHmmss}", dateTo)}"

                'inserisco le singole misure
                rowsDef = 4
                ' Every measure is listed in collection order, visible or not, so this list can be
                ' longer than the set of data columns.
                For Each m In measuresOffline
                    excelWorksheet.Cells(rowsDef, 1).Value = m.IdMisura
                    excelWorksheet.Cells(rowsDef, 2).Value = m.IndiceMisura
                    excelWorksheet.Cells(rowsDef, 3).Value = m.Tipo
                    rowsDef += 1
                Next

                excelPackage.Save()
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Produces the same workbook layout as downloadLogOfflineXls, with these differences. Measures
    ''' are sorted by IndiceMisura first. A data column is kept only when a visible measure matches
    ''' its name, and the first column gets no exception. The hidden Definition sheet holds the
    ''' literal BUILTINLOG where the date range would be and lists only visible measures.
    ''' </summary>
    Public Shared Sub downloadLogOfflineBuiltInMemXls(ByVal idDevice As Long, ByVal measuresOffline As ObservableCollection(Of MeasureOffline), ByVal dt As DataTable, ByVal fileName As String)
        Dim lstMeasures As List(Of MeasureOffline) = Nothing
        Dim measureOffline As MeasureOffline = Nothing
        Dim _dt As DataTable = Nothing

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' Sorting fixes the order of the Definition rows and makes FirstOrDefault pick the
                ' lowest-index measure when names repeat. Column order on the data sheet still
                ' follows dt.
                lstMeasures = measuresOffline.OrderBy(Function(k) k.IndiceMisura).ToList()

                If File.Exists(fileName) Then File.Delete(fileName)
                Dim excelPackage = New ExcelPackage(New FileInfo(fileName))
                Dim excelWorksheet As ExcelWorksheet = excelPackage.Workbook.Worksheets.Add(Application.InteractionLayer.getResource("161"))

                Dim rowsDef = 1
                Dim colsDef = 1
                _dt = dt.Copy()
                For Each column As DataColumn In dt.Columns
                    measureOffline = lstMeasures.FirstOrDefault(Function(x) x.Descrizione = column.ColumnName)
                    ' Without the first-column exception, the table's first column is dropped too
                    ' unless a visible measure carries its name.
                    If Not measureOffline Is Nothing AndAlso measureOffline.Visibile Then
                        excelWorksheet.Cells(rowsDef, colsDef).Value = column.ColumnName
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Font.Name = "Tahoma"
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                        excelWorksheet.Cells(rowsDef, colsDef).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                        excelWorksheet.Cells(rowsDef, colsDef).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center
                        colsDef += 1
                    Else
                        _dt.Columns.Remove(column.ColumnName)
                    End If
                Next

                rowsDef += 1
                For Each row As DataRow In _dt.Rows
                    colsDef = 1
                    For i = 0 To row.ItemArray.Count - 1
                        Dim valD As Double = New Double()
                        ' Values are classified the same way as in the date-range export: numbers
                        ' first, then exact dd/MM/yyyy HH:mm:ss text, then plain text.
                        If Double.TryParse(row(i).ToString(), valD) Then
                            excelWorksheet.Cells(rowsDef, colsDef).Value = CDbl(row(i))
                            excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = GetNumberFormat(CDbl(row(i)))
                        Else
                            Dim valDate As DateTime = New DateTime()
                            If DateTime.TryParseExact(row(i).ToString(), "dd/MM/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, valDate) Then
                                excelWorksheet.Cells(rowsDef, colsDef).Value = row(i).ToString()
                                excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = "dd/MM/yyyy HH:mm:ss"
                            Else
                                excelWorksheet.Cells(rowsDef, colsDef).Value = row(i).ToString()
                                excelWorksheet.Cells(rowsDef, colsDef).Style.Numberformat.Format = "@"
                            End If
                        End If

                        colsDef += 1
                    Next
                    rowsDef += 1
                Next

                For i = 1 To colsDef
                    excelWorksheet.Column(i).AutoFit()
                Next

                excelWorksheet = excelPackage.Workbook.Worksheets.Add("Definition")
                excelWorksheet.Hidden = OfficeOpenXml.eWorkSheetHidden.Hidden
                excelWorksheet.Cells(1, 1).Value = idDevice
                ' A2 holds the fixed marker BUILTINLOG and there is no A3, so the measure rows
                ' start one row earlier than in the date-range export, at row 3.
                excelWorksheet.Cells(2, 1).Value = "BUILTINLOG"

                'inserisco le singole misure
                rowsDef = 3
                For Each m In lstMeasures
                    ' Only visible measures are listed, so measures hidden from the data sheet
                    ' also leave no row here.
                    If m.Visibile Then
                        excelWorksheet.Cells(rowsDef, 1).Value = m.IdMisura
                        excelWorksheet.Cells(rowsDef, 2).Value = m.IndiceMisura
                        excelWorksheet.Cells(rowsDef, 3).Value = m.Tipo
                        rowsDef += 1
                    End If
                Next

                excelPackage.Save()
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Writes one semicolon-terminated line per parameter: model code, model id, parameter id,
    ''' parameter code, value and string value. The first line also carries the executing assembly's
    ''' major.minor version as "XP m.n", the fixed text "FS 1", and the ValoreString of setting 5
    ''' (empty when that setting is missing). A null or empty collection writes nothing and leaves
    ''' any existing file in place.
    ''' </summary>
    Public Shared Sub downloadParametersTxt(ByVal parameters As ObservableCollection(Of Parameter), ByVal codiceModello As String, ByVal idModello As Long, ByVal fileName As String)
        Dim fileParams As StreamWriter = Nothing
        Dim line As String = String.Empty

        Dim i = 1
        Try
            If Not parameters Is Nothing AndAlso parameters.Count > 0 Then
                If File.Exists(fileName) Then File.Delete(fileName)
                fileParams = File.CreateText(fileName)

                For Each parameter As Parameter In parameters
                    ' When Scala has a value, the exported number is Value times Scala, e.g. Value
                    ' 250 with Scala 0.1 gives 25. Without Scala, the raw Value is written.
                    line = $"{codiceModello};{idModello.ToString()};{parameter.IdParametro.ToString()};{parameter.CodiceParametro};{If(parameter.Scala.HasValue, parameter.Value * parameter.Scala, parameter.Value)};{parameter.ValueStr};"
                    ' i counts the lines written, so only the first parameter's line gets the
                    ' version and setting suffix.
                    If i = 1 Then
                        Dim setting = Application.InteractionLayer.getSetting(5)
                        line = $"{line}XP {Assembly.GetExecutingAssembly.GetName.Version.Major}.{Assembly.GetExecutingAssembly.GetName.Version.Minor};FS 1;{If(setting Is Nothing, String.Empty, setting.ValoreString)};"
                    End If
                    i = i + 1

                    fileParams.WriteLine(line)
                Next
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not fileParams Is Nothing Then
                fileParams.Close()
                fileParams.Dispose()
            End If
            fileParams = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Has the same body as the ObservableCollection overload but accepts a List. Any change to the
    ''' line layout has to be made in both overloads.
    ''' </summary>
    Public Shared Sub downloadParametersTxt(ByVal parameters As List(Of Parameter), ByVal codiceModello As String, ByVal idModello As Long, ByVal fileName As String)
        Dim fileParams As StreamWriter = Nothing
        Dim line As String = String.Empty

        Dim i = 1
        Try
            If Not parameters Is Nothing AndAlso parameters.Count > 0 Then
                If File.Exists(fileName) Then File.Delete(fileName)
                fileParams = File.CreateText(fileName)

                For Each parameter As Parameter In parameters
                    line = $"{codiceModello};{idModello.ToString()};{parameter.IdParametro.ToString()};{parameter.CodiceParametro};{If(parameter.Scala.HasValue, parameter.Value * parameter.Scala, parameter.Value)};{parameter.ValueStr};"
                    If i = 1 Then
                        Dim setting = Application.InteractionLayer.getSetting(5)
                        line = $"{line}XP {Assembly.GetExecutingAssembly.GetName.Version.Major}.{Assembly.GetExecutingAssembly.GetName.Version.Minor};FS 1;{If(setting Is Nothing, String.Empty, setting.ValoreString)};"
                    End If
                    i = i + 1

                    fileParams.WriteLine(line)
                Next
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not fileParams Is Nothing Then
                fileParams.Close()
                fileParams.Dispose()
            End If
            fileParams = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Produces a fixed-width, human-readable listing: a heading line with the current time, model
    ''' code and model id, then parameters grouped under menu banners. A parameter's menu id is the
    ''' text between the first character and the first dot of its code. The banner title comes from
    ''' the menu descriptions that Model.selectMenuParametro returns for the device and culture. A
    ''' new banner starts whenever the id differs from the previous parameter's, so unsorted input
    ''' repeats banners.
    ''' </summary>
    Public Shared Sub downloadParametersTxtPrintable(ByVal parameters As ObservableCollection(Of Parameter), ByVal codiceModello As String, ByVal idModello As Long, ByVal idDispositivo As Long, ByVal culture As String, ByVal fileName As String)
        Dim menuParams As ObservableCollection(Of MenuParameter)
        Dim idMenuParameter As String = String.Empty
        Dim fileParams As StreamWriter = Nothing

        Dim i = 1
        Try
            If Not parameters Is Nothing AndAlso parameters.Count > 0 Then
                menuParams = Model.selectMenuParametro(idDispositivo, culture)

                If File.Exists(fileName) Then File.Delete(fileName)
                fileParams = File.CreateText(fileName)

                For Each param As Parameter In parameters
                    If i = 1 Then
                        fileParams.WriteLine($"{DateTime.Now.ToString("dd/MM/yyyy HH:mm:ss")} :: Parameters' setting Print :: {Application.InteractionLayer.getResource("214")} {codiceModello} {Application.InteractionLayer.getResource("982")} {idModello.ToString()}")
                    End If

                    ' Example: code "P12.3" has its first dot at index 3, so Substring(1, 2)
                    ' yields "12". A code without a dot makes IndexOf return -1 and Substring
                    ' throw. The export then ends through the Catch, with the file written so far.
                    If idMenuParameter <> param.CodiceParametro.Substring(1, param.CodiceParametro.IndexOf(".") - 1) Then
                        ' The closing dash line is skipped while i is 1 or 2, so a group change at
                        ' the first or second parameter gets only the blank line and the opening
                        ' rule.
                        If i > 2 Then
                            fileParams.WriteLine(New String("-"c, 105))
                        End If

                        fileParams.WriteLine() ''a_capo
                        fileParams.WriteLine(New String("-"c, 105))
                        idMenuParameter = param.CodiceParametro.Substring(1, param.CodiceParametro.IndexOf(".") - 1)
                        ' The banner is "M" followed by the menu description. A menu id with no
                        ' entry in menuParams makes FirstOrDefault return Nothing, and reading
                        ' Description then throws into the Catch.
                        fileParams.WriteLine($"M{menuParams.FirstOrDefault(Function(m) m.IdMenuParameter = idMenuParameter).Description}")
                        fileParams.WriteLine(New String("-"c, 105))
                    End If

                    ' CKB parameters put their value on its own line under the code and
                    ' description; other types put all three on one line. The widths 15 + 70 + 20
                    ' add up to 105, the width of the dash rules. PadRight never truncates, so a
                    ' longer description pushes the value to the right.
                    If param.Tipo = "CKB" Then
                        fileParams.WriteLine($"{param.CodiceParametro.PadRight(15)}{param.Descrizione.PadRight(70)}")
                        fileParams.WriteLine($"{($"{param.ValueDescription}{If(String.IsNullOrEmpty(param.UM), "", " " & param.UM)}").PadRight(20)}")
                    Else
                        fileParams.WriteLine($"{param.CodiceParametro.PadRight(15)}{param.Descrizione.PadRight(70)}{($"{param.ValueDescription}{If(String.IsNullOrEmpty(param.UM), "", " " & param.UM)}").PadRight(20)}")
                    End If

                    i = i + 1
                Next
            End If
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not fileParams Is Nothing Then
                fileParams.Close()
                fileParams.Dispose()
            End If
            fileParams = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Writes a comparison sheet from a map of parameter to difference. A String value means the
    ''' parameter is absent on one side: the row turns red with white text, the value goes to column
    ''' 2 when the string is FILE (any case) and to column 3 otherwise, and column 4 names the side
    ''' from the string. A Parameter value is the counterpart: the key's value goes to column 2 on
    ''' orange and the counterpart's to column 3 on yellow. Any other value type gets only the code.
    ''' </summary>
    Public Shared Sub downloadParametersDiffXls(ByVal lstParameterDiff As Dictionary(Of Parameter, Object), ByVal fileName As String)
        Try
            Dim headers = {Application.InteractionLayer.getResource("20022"), Application.InteractionLayer.getResource("20023"), Application.InteractionLayer.getResource("20024"), Application.InteractionLayer.getResource("20025")}

            ' An empty map returns before any workbook is built, so no file is created and an
            ' existing file at fileName stays as it is.
            If lstParameterDiff.Count = 0 Then
                Return
            End If

            ' The package has no backing file. Its bytes are written with File.WriteAllBytes at
            ' the end, which replaces any existing file, so no delete step is needed.
            Using excelPackage As ExcelPackage = New ExcelPackage
                Dim excelWorksheet As ExcelWorksheet = excelPackage.Workbook.Worksheets.Add(Application.InteractionLayer.getResource("20026"))

                Dim rowsDef = 1
                Dim colsDef = 1

                ' Styling the whole column range A:XFD sets Tahoma for every cell, including the
                ' data rows added later.
                excelWorksheet.Cells("A:XFD").Style.Font.Name = "Tahoma"
                For i = 0 To headers.GetUpperBound(0)
                    excelWorksheet.Cells(rowsDef, colsDef).Value = headers(i)
                    excelWorksheet.Cells(rowsDef, colsDef).Style.Font.Bold = True
                    excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(rowsDef, colsDef).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(rowsDef, colsDef).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(rowsDef, colsDef).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center
                    ' AutoFit here sees only the header text, because no data rows exist yet; only
                    ' column 4 is fitted again later.
                    excelWorksheet.Column(colsDef).AutoFit()
                    colsDef += 1
                Next
                excelWorksheet.Row(rowsDef).Height = 22
                rowsDef += 1

                For Each item As KeyValuePair(Of Parameter, Object) In lstParameterDiff
                    excelWorksheet.Cells(rowsDef, 1).Value = item.Key.CodiceParametro
                    excelWorksheet.Cells(rowsDef, 1).Style.Numberformat.Format = "@"
                    ' Columns 2 and 3 hold the two compared values and are bold on every row.
                    excelWorksheet.Cells(rowsDef, 2, rowsDef, 3).Style.Font.Bold = True

                    If TypeOf item.Value Is String Then
                        Dim colPar As Short = 0
                        If item.Value.ToString().ToUpper = "FILE" Then
                            colPar = 2
                        Else
                            colPar = 3
                        End If

                        excelWorksheet.Cells(rowsDef, 1, rowsDef, 4).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(rowsDef, 1, rowsDef, 4).Style.Fill.BackgroundColor.SetColor(Color.Red)
                        excelWorksheet.Cells(rowsDef, 1, rowsDef, 4).Style.Font.Color.SetColor(Color.White)
                        ' Key.Value.HasValue decides whether the value is numeric. A numeric value
                        ' gets a GetNumberFormat format with its own decimal places. Otherwise
                        ' ValueStr is written as text, with null shown as empty.
                        If item.Key.Value.HasValue Then
                            excelWorksheet.Cells(rowsDef, colPar).Value = Convert.ToDecimal(item.Key.Value)
                            excelWorksheet.Cells(rowsDef, colPar).Style.Numberformat.Format = GetNumberFormat(Convert.ToDecimal(item.Key.Value))
                        Else
                            excelWorksheet.Cells(rowsDef, colPar).Value = If(String.IsNullOrEmpty(item.Key.ValueStr), "", item.Key.ValueStr)
                            excelWorksheet.Cells(rowsDef, colPar).Style.Numberformat.Format = "@"
                        End If

                        excelWorksheet.Cells(rowsDef, 4).Value = $"NONEXISTENT PARAMETER ON {item.Value}"
                        excelWorksheet.Cells(rowsDef, 4).Style.Numberformat.Format = "@"
                        excelWorksheet.Column(4).AutoFit()
                    ElseIf TypeOf item.Value Is Parameter Then
                        Dim parAct = CType(item.Value, Parameter)

                        excelWorksheet.Cells(rowsDef, 2).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(rowsDef, 3).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(rowsDef, 2).Style.Fill.BackgroundColor.SetColor(Color.Orange)
                        excelWorksheet.Cells(rowsDef, 3).Style.Fill.BackgroundColor.SetColor(Color.Yellow)
                        ' The numeric-or-text choice follows the key only. If the key is numeric
                        ' but the counterpart has no Value, column 3 is left empty rather than
                        ' showing the counterpart's ValueStr.
                        If item.Key.Value.HasValue Then
                            excelWorksheet.Cells(rowsDef, 2).Value = Convert.ToDecimal(item.Key.Value)
                            excelWorksheet.Cells(rowsDef, 2).Style.Numberformat.Format = GetNumberFormat(Convert.ToDecimal(item.Key.Value))

                            If parAct.Value.HasValue Then
                                excelWorksheet.Cells(rowsDef, 3).Value = Convert.ToDecimal(parAct.Value)
                                excelWorksheet.Cells(rowsDef, 3).Style.Numberformat.Format = GetNumberFormat(Convert.ToDecimal(parAct.Value))
                            Else
                                excelWorksheet.Cells(rowsDef, 3).Value = ""
                                excelWorksheet.Cells(rowsDef, 3).Style.Numberformat.Format = "@"
                            End If
                        Else
                            excelWorksheet.Cells(rowsDef, 2).Value = If(String.IsNullOrEmpty(item.Key.ValueStr), "", item.Key.ValueStr)
                            excelWorksheet.Cells(rowsDef, 2).Style.Numberformat.Format = "@"

                            excelWorksheet.Cells(rowsDef, 3).Value = If(String.IsNullOrEmpty(parAct.ValueStr), "", parAct.ValueStr)
                            excelWorksheet.Cells(rowsDef, 3).Style.Numberformat.Format = "@"
                        End If
                    End If
                    excelWorksheet.Row(rowsDef).Height = 18
                    rowsDef += 1
                Next

                File.WriteAllBytes(fileName, excelPackage.GetAsByteArray)
            End Using
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Exports chart series as a zip written to fileName. The zip holds a data file and, when
    ''' xmlSettings is non-empty, a settings XML. Both are first written in the target's folder,
    ''' under names that start with a yyyyMMddHHmmss timestamp and the model code. They are then
    ''' zipped at the archive root and deleted.
    ''' </summary>
    Public Shared Sub downloadTrendSeriesCsv(ByVal pointSeries As ElementCollection(Of OxyPlot.Series.Series), ByVal xmlSettings As String, ByVal codiceModello As String, ByVal idModello As Long, ByVal fileName As String)
        Dim fileTrendSeries As StreamWriter = Nothing

        Try
            Dim folder = Path.GetDirectoryName(fileName)
            Dim pathTrendData As String = Path.Combine(folder, $"{String.Format("{0:yyyyMMddHHmmss}", Date.Now)}_{codiceModello}_TrendData.dat")
            Dim pathTrendSetting As String = Path.Combine(folder, $"{String.Format("{0:yyyyMMddHHmmss}", Date.Now)}_{codiceModello}_TrendSettings.xml")

            ' The inner Try isolates writing the data file. If it fails, the error is logged, and
            ' the settings file and zip are still produced from whatever exists.
            Try
                If Not pointSeries Is Nothing AndAlso pointSeries.Count > 0 Then
                    If File.Exists(pathTrendData) Then File.Delete(pathTrendData)
                    fileTrendSeries = File.CreateText(pathTrendData)
                    ' The header line starts with # and ends with SN and the series count. Each
                    ' series then gets a line starting with @ that carries its title and Y-axis
                    ' title, followed by one line per point.
                    fileTrendSeries.WriteLine($"#TREND GRAPH SERIES EXPORT (MODEL CODE <{codiceModello}>) (ID MODEL <{idModello}>) DATE/TIME {Date.Now.ToString("dd/MM/yyyy HH:mm:ss")}{";"}SN {pointSeries.Count}")

                    ' Each element is cast to LineSeries; any other Series type throws
                    ' InvalidCastException, which the inner Catch handles.
                    For Each serie As LineSeries In pointSeries
                        fileTrendSeries.WriteLine($"@{serie.Title}{";"}{serie.YAxis.Title}")

                        For Each p As DataPoint In serie.Points
                            ' X is an OLE Automation date, written with the invariant culture as
                            ' the load parses it. Y is formatted with the current culture, so its
                            ' decimal separator follows machine settings.
                            fileTrendSeries.WriteLine($"{Date.FromOADate(p.X).ToString("yyyy/MM/dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)}{";"}{p.Y.ToString()}")
                        Next
                    Next
                End If
            Catch ex As Exception
                _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Finally
                ' The writer is closed before zipping so the data is flushed to disk and the file
                ' is not held open when AddFile reads it.
                If Not fileTrendSeries Is Nothing Then
                    fileTrendSeries.Close()
                    fileTrendSeries.Dispose()
                End If
                fileTrendSeries = Nothing
            End Try

            'scrivo il file delle impostazioni
            If Not String.IsNullOrEmpty(xmlSettings) Then
                File.WriteAllText(pathTrendSetting, xmlSettings)
            End If

            ' AddFile with "" as the archive directory places each file at the zip root without
            ' its folder path. Only files that exist are added, so a failed data write yields a
            ' zip with just the settings, or an empty zip.
            Using zip As ZipFile = New ZipFile
                If File.Exists(pathTrendData) Then
                    zip.AddFile(pathTrendData, "")
                End If
                If File.Exists(pathTrendSetting) Then
                    zip.AddFile(pathTrendSetting, "")
                End If
                zip.Save(fileName)
                zip.Dispose()
            End Using

            ' Cleanup failures are logged separately and do not affect the zip already saved.
            Try
                If File.Exists(pathTrendData) Then File.Delete(pathTrendData)
                If File.Exists(pathTrendSetting) Then File.Delete(pathTrendSetting)
            Catch ex As Exception
                _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} File still in use by a process {ex.Message}")
            End Try
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the series into one worksheet and returns True, including when there are no series
    ''' and nothing is written; it returns False only when an exception is caught. Row 1 holds a
    ''' title, row 3 the series headers, and data starts on row 4. The first series takes two
    ''' columns, time and value. Each later series adds a single value column, aligned to the first
    ''' series by row.
    ''' </summary>
    Public Shared Function downloadTrendSeriesXls(ByVal pointSeries As ElementCollection(Of OxyPlot.Series.Series), ByVal codiceModello As String, ByVal idModello As Long, ByVal fileName As String) As Object
        Try
            If Not pointSeries Is Nothing AndAlso pointSeries.Count > 0 Then
                If File.Exists(fileName) Then File.Delete(fileName)
                Dim excelPackage = New ExcelPackage(New FileInfo(fileName))
                Dim excelWorksheet As ExcelWorksheet = excelPackage.Workbook.Worksheets.Add(Application.InteractionLayer.getResource("20021"))

                Dim r = 1
                Dim c = 1

                excelWorksheet.Cells(r, c).Value = $"TREND GRAPH SERIES - MODEL CODE {codiceModello} ID MODEL {idModello} - DATE/TIME {Date.Now.ToString("dd/MM/yyyy HH:mm:ss")}"
                excelWorksheet.Cells(r, c).Style.Font.Name = "Tahoma"
                excelWorksheet.Cells(r, c).Style.Font.Bold = True
                excelWorksheet.Cells(r, c).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Left
                excelWorksheet.Cells(r, c).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center

                ' Column trace: c starts at -1. Series 0 gets c = 1, with time in A and value in
                ' B. Series 1 gets c = 3. Series 2 gets c = 5 - 1 = 4, and series 3 gets c = 6 - 1
                ' = 5. So the columns run A, B, C, D, E with none skipped.
                c = -1
                Dim serieIndex = -1
                For Each serie As LineSeries In pointSeries
                    serieIndex = serieIndex + 1
                    r = 3
                    c = c + 2
                    If serieIndex > 1 Then c = c - 1
                    ' For series 0 the header over the time column stays empty and the title goes
                    ' over the value column at c + 1. Later series put the title directly in
                    ' column c.
                    If serieIndex > 0 Then
                        excelWorksheet.Cells(r, c).Value = serie.Title
                        excelWorksheet.Cells(r, c).AutoFitColumns()
                    End If
                    excelWorksheet.Cells(r, c).Style.Fill.PatternType = ExcelFillStyle.Solid
                    excelWorksheet.Cells(r, c).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    excelWorksheet.Cells(r, c).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    excelWorksheet.Cells(r, c).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center
                    excelWorksheet.Cells(r, c).Style.Border.Left.Style = ExcelBorderStyle.Medium

                    If serieIndex = 0 Then
                        excelWorksheet.Cells(r, c + 1).Value = serie.Title
                        excelWorksheet.Cells(r, c + 1).Style.Fill.PatternType = ExcelFillStyle.Solid
                        excelWorksheet.Cells(r, c + 1).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                        excelWorksheet.Cells(r, c + 1).Style.Border.Right.Style = ExcelBorderStyle.Medium
                        excelWorksheet.Cells(r, c + 1).AutoFitColumns()
                    Else
                        excelWorksheet.Cells(r, c).Style.Border.Right.Style = ExcelBorderStyle.Medium
                    End If

                    r = r + 1
                    For Each p As DataPoint In serie.Points
                        If serieIndex = 0 Then
                            excelWorksheet.Cells(r, c).Style.Numberformat.Format = "yyyy/MM/dd HH:mm:ss.fff"
                            ' X is an OLE Automation date converted with FromOADate and stored as
                            ' formatted text.
                            excelWorksheet.Cells(r, c).Value = Date.FromOADate(p.X).ToString("yyyy/MM/dd HH:mm:ss.fff")
                            excelWorksheet.Cells(r, c).Style.Border.Left.Style = ExcelBorderStyle.Medium

                            excelWorksheet.Cells(r, c + 1).Style.Numberformat.Format = "0.00"
                            excelWorksheet.Cells(r, c + 1).Value = p.Y
                            excelWorksheet.Cells(r, c + 1).Style.Border.Right.Style = ExcelBorderStyle.Medium

                            ' Column A's width is set to 23 once, on the first data row; the time
                            ' text yyyy/MM/dd HH:mm:ss.fff is exactly 23 characters long.
                            If r = 4 Then
                                excelWorksheet.Column(c).Width = 23
                            End If
                        Else
                            ' Later series write only on rows where column A already holds a time.
                            ' Their points therefore pair with the first series by position, and
                            ' points past the first series' length are dropped.
                            If Not excelWorksheet.Cells(r, 1).Value Is Nothing AndAlso excelWorksheet.Cells(r, 1).Value.ToString().Length > 0 Then
                                excelWorksheet.Cells(r, c).Style.Numberformat.Format = "0.00"
                                excelWorksheet.Cells(r, c).Value = p.Y
                                excelWorksheet.Cells(r, c).Style.Border.Right.Style = ExcelBorderStyle.Medium
                            End If
                        End If

                        r = r + 1
                    Next
                Next

                excelPackage.Save()
            End If

            Return True
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the DataTable into a Languages sheet with its column names as the header row, then
    ''' restyles each header cell, walking right from A1. From column 5 on, the header text is
    ''' replaced in order by each language's HeaderLinguaExcel. languages therefore needs at least
    ''' as many entries as the table has columns beyond the fourth; with fewer, the index throws
    ''' inside the Using and the package is not saved.
    ''' </summary>
    Public Shared Sub ExportLanguagesDataTableToXls(ByVal dt As DataTable, ByVal destination As String, ByVal languages As ObservableCollection(Of DeviceLanguage))
        Dim fileInfo As FileInfo = Nothing
        Dim ws As ExcelWorksheet = Nothing
        Dim sheetName As String = "Languages"
        Try
            fileInfo = New FileInfo(destination)
            If File.Exists(fileInfo.FullName) Then File.Delete(fileInfo.FullName)
            Using package = New ExcelPackage(fileInfo)
                ws = package.Workbook.Worksheets.Add(sheetName)
                ws.Cells("A1").LoadFromDataTable(dt, True)

                Dim row = 1
                Dim col = 1
                Dim i = 0
                ' The walk stops at the first header cell with no value, which is the cell after
                ' the last loaded column.
                While Not ws.Cells(row, col).Value Is Nothing
                    ws.Cells(row, col).Style.Fill.PatternType = ExcelFillStyle.Solid
                    ws.Cells(row, col).Style.Fill.BackgroundColor.SetColor(Color.Silver)
                    ws.Cells(row, col).Style.Border.BorderAround(ExcelBorderStyle.Thin)

                    ws.Cells(row, col).Style.HorizontalAlignment = Style.ExcelHorizontalAlignment.Center
                    ws.Cells(row, col).Style.VerticalAlignment = Style.ExcelVerticalAlignment.Center

                    If col > 4 Then
                        ws.Cells(row, col).Value = languages(i).HeaderLinguaExcel
                        i = i + 1
                    End If

                    ws.Column(col).AutoFit()

                    col = col + 1
                End While

                package.Save()
            End Using
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Builds an Excel number format with as many decimal places as the Decimal's scale. Element 3
    ''' of Decimal.GetBits holds the scale in bits 16 to 23, which BitConverter places in byte 2 on
    ''' a little-endian machine. Example: 12.50 has scale 2, giving "0.00", and 7 has scale 0,
    ''' giving "0". Double arguments are converted to Decimal on the way in. On an exception the
    ''' text format "@" is returned.
    ''' </summary>
    Private Shared Function GetNumberFormat(ByVal num As Decimal) As String
        Dim result As String = "0"
        Try
            Dim byteDecimals As Byte() = BitConverter.GetBytes(Decimal.GetBits(num)(3))
            Dim decimalPlaces As Int32 = byteDecimals(2)
            If decimalPlaces > 0 Then
                result = result + "." + "".PadRight(decimalPlaces, "0"c)
            End If

        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
            result = "@"
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Reports whether the file can be opened for exclusive read-write access. Any IOException
    ''' counts as locked. A missing file raises FileNotFoundException, a subclass of IOException, so
    ''' it also returns True. Other exceptions, such as UnauthorizedAccessException, are not caught
    ''' and reach the caller. The Finally closes a successfully opened stream before False is
    ''' returned.
    ''' </summary>
    Protected Shared Function IsFileLocked(ByVal file As FileInfo) As Boolean
        Dim stream As FileStream = Nothing

        Try
            stream = file.Open(FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        Catch ex As IOException
            Return True
        Finally
            If stream IsNot Nothing Then
                stream.Close()
            End If
        End Try

        'Il file non e' bloccato
        Return False
    End Function
End Class
