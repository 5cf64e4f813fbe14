' Loads an offline measurement log from an Excel workbook into caller-owned variables passed
' ByRef. The worksheet at index 2 gives the device id, an optional time window and the list of
' measures, each resolved through Model. The worksheet at index 1 becomes a DataTable whose first
' row supplies the column names. Any exception is logged and swallowed, so the caller sees only
' whichever outputs had already been assigned.
Imports Common
Imports HidLibrary

Public Class Uploader

    Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Public Shared Sub uploadLogOfflineXls(fileName As String, culture As String, ByRef device As Device, ByRef dateFrom As DateTime, ByRef dateTo As DateTime, ByRef measureOffline As ObjectModel.ObservableCollection(Of MeasureOffline), ByRef tmpDataSet As DataSet)

        Dim xlsPkg As OfficeOpenXml.ExcelPackage = Nothing
        Dim xlsSheet As OfficeOpenXml.ExcelWorksheet
        Dim row As Integer
        Dim cell As Integer
        Dim dataLogTable As DataTable = Nothing
        Dim dataRow As Object() = Nothing

        Try
            xlsPkg = New OfficeOpenXml.ExcelPackage(New IO.FileInfo(fileName))
            ' Reading order matters: the device and the measure list come from this sheet, before
            ' the data sheet is read.
            xlsSheet = xlsPkg.Workbook.Worksheets(2)

            Dim idDispositivo As Long = Long.Parse(xlsSheet.Cells(1, 1).Value)

            device = Model.selectDispositivoByIdDispositivo(idDispositivo)

            Dim measureOfflineTemp = New ObjectModel.ObservableCollection(Of MeasureOffline)

            ' A "BUILTINLOG" marker in cell (2,1), matched case-insensitively, replaces the two
            ' timestamps, so measure rows start one row earlier. Otherwise cells (2,1) and (3,1)
            ' are parsed as 14-digit yyyyMMddHHmmss text, taking the year from characters 0-3 and
            ' month, day, hour, minute and second from each following pair. A shorter value throws
            ' and ends the import.
            If Not (xlsSheet.Cells(2, 1).Value).ToString().ToUpper.Equals("BUILTINLOG") Then
                dateFrom = New DateTime(Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(0, 4)), Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(4, 2)), Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(6, 2)), Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(8, 2)), Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(10, 2)), Integer.Parse((xlsSheet.Cells(2, 1).Value).ToString.Substring(12, 2)))
                dateTo = New DateTime(Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(0, 4)), Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(4, 2)), Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(6, 2)), Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(8, 2)), Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(10, 2)), Integer.Parse((xlsSheet.Cells(3, 1).Value).ToString.Substring(12, 2)))
                row = 4
            Else
                row = 3
            End If
            ' Each measure row holds study id, sampling and measure type in columns 1-3. The loop
            ' stops at the first row whose column 1 is empty.
            While Not (xlsSheet.Cells(row, 1).Value) Is Nothing
                Dim idStudio As Long = Long.Parse(xlsSheet.Cells(row, 1).Value)
                Dim campionamento As Long = Long.Parse(xlsSheet.Cells(row, 2).Value)
                Dim tipoMisura As Short = Short.Parse(xlsSheet.Cells(row, 3).Value)
                Model.selectMisura(idDispositivo, idStudio, culture)
                measureOfflineTemp.Add(Model.selectMisuraOffline(device.IdDispositivo, campionamento, tipoMisura, culture))
                row = row + 1
            End While
            ' The caller's collection is replaced only after every measure row has parsed, so a
            ' failure above leaves it untouched, though device and the dates may already have
            ' changed.
            measureOffline = measureOfflineTemp
            ' From here a later failure leaves the caller with this new DataSet, possibly without
            ' its table.
            tmpDataSet = New DataSet

            dataLogTable = New DataTable("DataLogTable")

            xlsSheet = xlsPkg.Workbook.Worksheets(1)

            row = 1
            cell = 1
            ' Header names are read along row 1 until the first empty cell, which fixes the column
            ' count for every data row.
            While Not xlsSheet.Cells(row, cell).Value Is Nothing
                dataLogTable.Columns.Add(xlsSheet.Cells(row, cell).Value)
                cell = cell + 1
            End While
            row = row + 1
            While Not (xlsSheet.Cells(row, 1).Value Is Nothing)
                cell = 1
                ' Each row is sized to the header width, so cells to the right of the last header
                ' are ignored.
                ReDim dataRow(0 To dataLogTable.Columns.Count - 1)
                For index As Integer = 0 To dataRow.Count - 1
                    dataRow(index) = xlsSheet.Cells(row, cell).Value
                    cell = cell + 1
                Next
                dataLogTable.Rows.Add(dataRow)
                row = row + 1
            End While
            If Not dataLogTable Is Nothing Then
                tmpDataSet.Tables.Add(dataLogTable)
            End If
        Catch ex As Exception
            ' Errors are logged with the method name, message and stack trace and not rethrown.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The package is disposed on both the success and the failure path.
            If xlsPkg IsNot Nothing Then xlsPkg.Dispose()
        End Try
    End Sub

End Class
