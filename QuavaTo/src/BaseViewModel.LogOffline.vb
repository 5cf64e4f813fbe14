' Handles the answers to queued Modbus requests for a device's offline log: reading its
' configuration, turning a settings answer into a follow-up data-reading request, decoding the log
' records into a table for display and export, and reporting whether each write command succeeded.
' The configuration handler publishes the offline measure list through MeasuresOffline, and the
' reading handler decodes each record using _measuresOffline, reading one 4-byte value per measure
' in list order. manageLogOfflineSettingReading leaves IsBusy set and enqueues a
' LOG_OFFLINE_READING item, so the reading handler runs later and clears it. Every handler catches
' and logs its own exceptions.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Windows
Imports ModbusProtocol
Imports log4net
Imports System.Reflection
Imports System.Windows.Media.Effects
Imports Xceed.Wpf.Toolkit
Imports Microsoft.Win32

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged
#Region "Variables"

#End Region

    ''' <summary>
    ''' Expects Messages 0 to 6 in a fixed order: measure ids, measure offsets, log type, start
    ''' type, daylight saving flag, clock sync flag and sampling interval. It then estimates how
    ''' long the log takes to fill. The Finally block clears IsBusy and _avoidLogExecuteCommand even
    ''' when the item is empty or decoding throws.
    ''' </summary>
    Private Sub manageLogOfflineReadConfiguration(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem IsNot Nothing AndAlso queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                Dim selectedIdMisuraOffline As Long
                Dim selectedOffsetMisuraOffline As Short
                Dim result1 As MeasureOffline
                Dim measures As ObservableCollection(Of MeasureOffline) = New ObservableCollection(Of MeasureOffline)
                ' Walks message 0 in 2-byte registers and reads the offset at the same position in
                ' message 1, so message 1 must be at least as long as message 0.
                For i As Integer = 0 To queueItem.Messages(0).AnswerP.Buffer.Count - 1 Step 2
                    selectedIdMisuraOffline = Common.Utility.convertToLong(i, queueItem.Messages(0).AnswerP.Buffer, 2)
                    selectedOffsetMisuraOffline = CShort(Common.Utility.convertToInteger(i, queueItem.Messages(1).AnswerP.Buffer, 2))
                    ' An id of zero is skipped, as is an id for which the model returns Nothing,
                    ' so the list holds only resolved measures.
                    If selectedIdMisuraOffline > 0 Then
                        result1 = Model.selectMisuraOffline(_device.IdDispositivo, selectedIdMisuraOffline, selectedOffsetMisuraOffline, _user.Culture)
                        If result1 IsNot Nothing Then
                            measures.Add(result1)
                        End If
                    End If
                Next
                Me.MeasuresOffline = measures
                ' A message whose Value is Nothing leaves the related property at its previous
                ' value; otherwise the first register of its buffer is decoded.
                If queueItem.Messages(2).Value IsNot Nothing Then
                    Me.LogStopLoop = Model.selectElencoDescrizione(_user.Culture, "LogType", CStr(Common.Utility.convertToLong(0, queueItem.Messages(2).AnswerP.Buffer, 2)))
                End If
                If queueItem.Messages(3).Value IsNot Nothing Then
                    Me.LogStartType = Model.selectElencoDescrizione(_user.Culture, "LogStartType", CStr(Common.Utility.convertToLong(0, queueItem.Messages(3).AnswerP.Buffer, 2)))
                End If
                If queueItem.Messages(4).Value IsNot Nothing Then
                    ' Keeps the raw flag number and also looks up its localized text in the
                    ' "Stato" list, keyed by that number as a string.
                    Me.LogDaylightSavingTimeEnabled = Common.Utility.convertToLong(0, queueItem.Messages(4).AnswerP.Buffer, 2)
                    Me.LogDaylightSavingTimeDesc = Model.selectElencoDescrizione(_user.Culture, "Stato", CStr(Common.Utility.convertToLong(0, queueItem.Messages(4).AnswerP.Buffer, 2)))
                End If
                If queueItem.Messages(5).Value IsNot Nothing Then
                    Me.LogSyncWithClockEnabled = Common.Utility.convertToLong(0, queueItem.Messages(5).AnswerP.Buffer, 2)
                    Me.LogSyncWithClockDesc = Model.selectElencoDescrizione(_user.Culture, "Stato", CStr(Common.Utility.convertToLong(0, queueItem.Messages(5).AnswerP.Buffer, 2)))
                End If
                If queueItem.Messages(6).Value IsNot Nothing Then
                    ' The interval comes as three consecutive registers at byte offsets 0, 2 and
                    ' 4: hours, minutes and seconds.
                    Me.SamplingIntervalHour = Common.Utility.convertToInteger(0, queueItem.Messages(6).AnswerP.Buffer, 2)
                    Me.SamplingIntervalMinute = Common.Utility.convertToInteger(2, queueItem.Messages(6).AnswerP.Buffer, 2)
                    Me.SamplingIntervalSecond = Common.Utility.convertToInteger(4, queueItem.Messages(6).AnswerP.Buffer, 2)
                End If
                ' Number of records that fit: 2097152 divided by one more than the measure count,
                ' rounded down. The extra one matches the reading layout, where each record holds
                ' a timestamp ahead of the values. With 3 measures this gives floor(2097152 / 4) =
                ' 524288.
                Dim userReccordLenght As Double = Math.Floor(2097152 / (Me.MeasuresOffline.Count + 1))
                ' Total seconds until memory is full, as the interval in seconds times the record
                ' count. A 60-second interval with 524288 records gives 31457280.
                Dim userLogInterval As Double = (CInt(Me.SamplingIntervalHour) * 3600 + CInt(Me.SamplingIntervalMinute) * 60 + CInt(Me.SamplingIntervalSecond)) * userReccordLenght
                ' CInt throws OverflowException above Int32.MaxValue, for example with no measures
                ' and an interval over 1024 seconds. The Catch then logs it and LogDateMemoryFull
                ' keeps its old text.
                Dim seconds As Integer = CInt(userLogInterval)
                ' Splits the seconds into hours, minutes and seconds. For 31457280, hours are
                ' 8738, the remainder is 480, so minutes are 8 and seconds are 0.
                Dim hours As Integer = CInt(Math.Floor(seconds / 3600))
                Dim minutes As Integer = CInt(Math.Floor((seconds Mod 3600) / 60))
                Dim secondsResult As Integer = (seconds Mod 3600) Mod 60
                ' Joins localized labels with the three numbers into one display string.
                Me.LogDateMemoryFull = $"{Application.InteractionLayer.getResource("973")} {hours.ToString()} {Application.InteractionLayer.getResource("1089")} {minutes.ToString()} {Application.InteractionLayer.getResource("1090")} {secondsResult.ToString()} {Application.InteractionLayer.getResource("1091")}"
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            Me.IsBusy = False
            _avoidLogExecuteCommand = False
        End Try
    End Sub

    ''' <summary>
    ''' Turns a settings answer into a data-reading request. The start index comes from message 3's
    ''' Value and the step count from message 6's Value; either stays 0 when its Value is Nothing.
    ''' IsBusy is not cleared here because the reading handler does that.
    ''' </summary>
    Private Sub manageLogOfflineSettingReading(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem IsNot Nothing AndAlso queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                Dim start As Long
                Dim steps As Long

                If queueItem.Messages(3).Value IsNot Nothing Then start = CLng(queueItem.Messages(3).Value)
                If queueItem.Messages(6).Value IsNot Nothing Then steps = CLng(queueItem.Messages(6).Value)

                Dim actionDwnload As QueueItem.ACTION_TYPE = queueItem.ActionType
                Dim numMeasures As Integer = queueItem.NumMeasures.Value

                ' The new item carries the date range, action type and measure count forward, so
                ' the reading handler can build file names and choose an export.
                Dim queueLogOffline As QueueItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READING)
                queueLogOffline.Index1 = start
                queueLogOffline.Index2 = steps
                queueLogOffline.DateFrom = queueItem.DateFrom
                queueLogOffline.DateTo = queueItem.DateTo
                queueLogOffline.ActionType = actionDwnload
                queueLogOffline.NumMeasures = numMeasures
                _requestQueue.enqueue(queueLogOffline)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Each message is one log record: a 4-byte timestamp decoded by fromS1990ToDate, then one
    ''' 4-byte value per entry of _measuresOffline in list order. Records become DataTable rows,
    ''' which are shown and, depending on ActionType, exported to a file the user picks.
    ''' </summary>
    Private Sub manageLogOfflineReading(queueItem As QueueItem)
        ' Declared outside the Try and overwritten for each measure, so it ends up holding the
        ' device id of the last measure. It stays 0 when _measuresOffline is empty.
        Dim idDispositivo As Long
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem IsNot Nothing AndAlso queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                Dim dataLogSet As New DataSet()
                Dim dataLogTable As New DataTable("DataLogTable")
                Dim startAddress As Integer
                Dim i As Integer = 0
                Dim j As Integer
                Dim dateLog As Date
                Dim dataBuffer As Byte()
                Dim data As Double
                For Each msg As ModbusProtocol.Message In queueItem.Messages
                    startAddress = 4
                    dateLog = Common.Utility.fromS1990ToDate(msg.AnswerP.Buffer, 0, 4)
                    j = 0
                    ' The row holds the date in slot 0 and one value per measure after it, so its
                    ' length is 1 plus the measure count.
                    Dim datas As Object() = New Object(1 + _measuresOffline.Count - 1) {}
                    datas(0) = dateLog
                    j = 1
                    ' Columns are created only while handling the first message, because later
                    ' rows reuse the same header.
                    If i = 0 Then
                        dataLogTable.Columns.Add(Application.InteractionLayer.getResource("243"))
                    End If
                    For Each measureOffline As MeasureOffline In _measuresOffline
                        idDispositivo = measureOffline.IdDispositivo.Value
                        ReDim dataBuffer(3)
                        ' Reads this measure's 4 bytes; startAddress moves on by 4 after each
                        ' measure, so value k sits at byte 4 + 4k.
                        Array.ConstrainedCopy(msg.AnswerP.Buffer, startAddress, dataBuffer, 0, 4)
                        data = ModbusProtocol.ProtocolModbus.getData(dataBuffer, 4, msg.AnswerP.ModbusProtocol, measureOffline.Formato)
                        ' A non-empty Mask has the form "column,offset". Both parts are parsed as
                        ' Short and applied by applyMask to the integer part of the raw value, so
                        ' a mask without a comma or with non-numeric parts throws and stops the
                        ' whole reading.
                        If measureOffline.Mask <> String.Empty Then
                            Dim columnMaskAndOffset() As String = measureOffline.Mask.Split(","c)
                            Dim maskColumn As Short = Short.Parse(columnMaskAndOffset(0))
                            Dim maskColumnOffset As Short = Short.Parse(columnMaskAndOffset(1))
                            Dim dataInt As Long = CLng(data)
                            Dim dataMasked As Double = Common.Utility.applyMask(dataInt, maskColumn, maskColumnOffset)
                            ' Both branches divide by Scala. A raw 1234 with Scala 10 becomes
                            ' 123.4, and Precisione 1 then rounds it to one decimal.
                            data = dataMasked / CDbl(measureOffline.Scala)
                        Else
                            Dim dataMasked As Double = CDbl(data)
                            data = dataMasked / CDbl(measureOffline.Scala)
                        End If
                        If measureOffline.Precisione IsNot Nothing Then data = Math.Round(data, Integer.Parse(CStr(CInt(measureOffline.Precisione))))
                        ' Dots in the measure description are replaced by the placeholder text, so
                        ' no column name contains a dot. Exporters and views receive the
                        ' placeholder as written.
                        If i = 0 Then dataLogTable.Columns.Add(measureOffline.Descrizione.Replace(".", "REPLACE_WITH_DOT"))
                        datas(j) = data
                        j = j + 1
                        startAddress = startAddress + 4
                    Next
                    dataLogTable.Rows.Add(datas)
                    i = i + 1
                Next
                dataLogSet.Tables.Add(dataLogTable)
                ' Shows the table's view, switches to tab index 1 and shares the same view through
                ' InteractionLayer.
                Me.DataLog = dataLogSet.Tables("DataLogTable").DefaultView
                Me.DataLogSelectedTabIndex = 1
                Application.InteractionLayer.DataLog = Me.DataLog
                ' The device looked up here comes from the last measure's id, and its Descrizione
                ' starts every suggested file name.
                Dim logDevice As Device = Model.selectDispositivoByIdDispositivo(idDispositivo)
                ' Only the three download action types open a save dialog; any other action type
                ' just displays the table.
                If queueItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT Then
                    Dim sfd As SaveFileDialog = New SaveFileDialog()
                    sfd.InitialDirectory = Me.UserDefaultSaveFolder
                    ' Suggested name is description_from_to with both dates formatted as
                    ' yyyyMMddHHmmss.
                    sfd.FileName = $"{logDevice.Descrizione}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateFrom)}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateTo)}.txt"
                    sfd.DefaultExt = ".txt"
                    sfd.Filter = "Text files (*.txt)|*.txt"
                    If sfd.ShowDialog().GetValueOrDefault() Then
                        ' Remembers the chosen folder so the next dialog opens there; nothing is
                        ' written if the dialog is cancelled.
                        Me.UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        Downloader.downloadLogOfflineTxt(_measuresOffline, dataLogTable, sfd.FileName)
                    End If
                ElseIf queueItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_XLS Then
                    Dim sfd As SaveFileDialog = New SaveFileDialog()
                    sfd.InitialDirectory = Me.UserDefaultSaveFolder
                    sfd.FileName = $"{logDevice.Descrizione}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateFrom)}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateTo)}.xlsx"
                    sfd.DefaultExt = ".xlsx"
                    sfd.Filter = "Excel files (*.xlsx)|*.xlsx"
                    If sfd.ShowDialog().GetValueOrDefault() Then
                        Me.UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        ' The Excel export needs both dates, and they are read through .Value
                        ' here.
                        Downloader.downloadLogOfflineXls(_device.IdDispositivo, _measuresOffline, dataLogTable, sfd.FileName, queueItem.DateFrom.Value, queueItem.DateTo.Value)
                    End If
                ElseIf queueItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT_XLS Then
                    Dim sfd As SaveFileDialog = New SaveFileDialog()
                    sfd.InitialDirectory = Me.UserDefaultSaveFolder
                    ' No extension is suggested, so the filter the user picks determines the
                    ' extension.
                    sfd.FileName = $"{logDevice.Descrizione}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateFrom)}_{String.Format("{0:yyyyMMddHHmmss}", queueItem.DateTo)}"
                    sfd.DefaultExt = ".xlsx"
                    sfd.Filter = "Excel files (*.xlsx,*.xls)|*.xlsx;*.xls|Text files (*.txt)|*.txt"
                    If sfd.ShowDialog().GetValueOrDefault() Then
                        Me.UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        ' Any extension containing "txt" produces a text export; every other
                        ' extension goes to the Excel export.
                        If Path.GetExtension(sfd.FileName).Contains("txt") Then
                            Downloader.downloadLogOfflineTxt(_measuresOffline, dataLogTable, sfd.FileName)
                        Else
                            Downloader.downloadLogOfflineXls(_device.IdDispositivo, _measuresOffline, dataLogTable, sfd.FileName, queueItem.DateFrom.Value, queueItem.DateTo.Value)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' Clears the busy state set before the settings request, including when decoding or
            ' export fails.
            Me.IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Treats an answer identical to the request as a successful write. It shows resource 951 with
    ''' the success style, otherwise resource 952 with the error style, each prefixed by the current
    ''' time. A null item or empty Messages throws, and the exception is only logged.
    ''' </summary>
    Private Sub manageLogOfflineSetClock(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem.Messages(0).isRequestAndAnswerEqual() Then
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("951")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleSuccess"), Style)
            Else
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("952")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleError"), Style)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Reports the log type write with the same request/answer comparison and messages as
    ''' manageLogOfflineSetClock.
    ''' </summary>
    Private Sub manageLogOfflineSetType(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem.Messages(0).isRequestAndAnswerEqual() Then
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("951")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleSuccess"), Style)
            Else
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("952")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleError"), Style)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Reports the start type write the same way as the other set handlers.
    ''' </summary>
    Private Sub manageLogOfflineSetStartType(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem.Messages(0).isRequestAndAnswerEqual() Then
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("951")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleSuccess"), Style)
            Else
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("952")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleError"), Style)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Writing the configuration needs no answer decoding; it only disconnects, passing False, and
    ''' always clears IsBusy afterwards.
    ''' </summary>
    Private Sub manageLogOfflineWriteConfiguration()
        Try
            disconnect(False)
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            Me.IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Reports the daylight saving write the same way as the other set handlers. Unlike the read
    ''' handlers, it leaves IsBusy unchanged.
    ''' </summary>
    Private Sub manageLogOfflineSetDaylightSavingTime(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem.Messages(0).isRequestAndAnswerEqual() Then
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("951")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleSuccess"), Style)
            Else
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("952")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleError"), Style)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Reports the clock sync write the same way as the other set handlers, using only the first
    ''' message.
    ''' </summary>
    Private Sub manageLogOfflineSetSyncWithClock(queueItem As QueueItem)
        Try
            _log.Info($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())}")
            If queueItem.Messages(0).isRequestAndAnswerEqual() Then
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("951")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleSuccess"), Style)
            Else
                Me.Message = $"[{DateTime.Now.ToString()}] {Application.InteractionLayer.getResource("952")}"
                Me.MessageStyle = CType(Application.Current.Resources("TextblockStyleError"), Style)
            End If
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
End Class
