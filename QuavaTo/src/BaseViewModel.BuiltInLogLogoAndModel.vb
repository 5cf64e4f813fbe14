' Queue callbacks of BaseViewModel that turn finished device requests into view-model state. They
' decode offline log answers into a DataTable and can export it, rebuild the device logo bitmap
' from register reads, chain the next logo item, report progress, record the device model and
' serial number, and feed measure pages to the embedded browser. Each handler gets a QueueItem
' whose Messages hold the requests and their AnswerP replies, and catches and logs its own
' exceptions. Logo handlers enqueue the item named by NextItem on _requestQueue and keep IsBusy
' set until NextItem is UNKNOWN; the other handlers except manageMessageReceived clear IsBusy in
' Finally.
#Region " Imports "

Imports log4net
Imports System.Reflection
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Text
Imports System.ComponentModel
Imports QuavaTo.Model
Imports QuavaTo.ChannelClass
Imports System.Collections.ObjectModel
Imports System.Diagnostics
Imports System.IO
Imports System.Windows
Imports System.Windows.Media
Imports System.Windows.Media.Imaging
Imports Common

#End Region

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region " Variables "

#End Region

    ''' <summary>
    ''' Callback for log measures offline on dataview
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub manageLogOfflineReadingBuiltInMemory(ByVal receivedItem As QueueItem)
        Dim outValueString As String = String.Empty
        Dim outValueByte As Byte()

        Dim outValue As Double
        Dim mask As Short
        Dim pos As Short
        Dim sfd As Microsoft.Win32.SaveFileDialog
        Dim idDevice As Long

        Dim outDevice As Device = Nothing

        Dim dt As DataTable
        Dim ds As DataSet
        Dim messageSent As ModbusProtocol.Message = Nothing

        Dim outArray() As Object

        Dim orderedMeasures As List(Of MeasureOffline) = Nothing
        ' Starts at MaxValue so the first decoded timestamp always passes the ordering check
        ' below.
        Dim timeLog As DateTime = DateTime.MaxValue
        ' isTimeError persists across all messages, while isTrovato is reset for every row.
        Dim isTimeError As Boolean = False
        Dim isTrovato As Boolean = False

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            If Not receivedItem Is Nothing AndAlso
                    Not receivedItem.Messages Is Nothing AndAlso
                    receivedItem.Messages.Count > 0 Then
                ds = New DataSet
                dt = New DataTable("DataLogTable")

                ' Sorting by IndiceMisura fixes both the column order and the order in which the
                ' answer buffer is consumed; an empty MeasuresOffline makes the index below throw,
                ' which the Catch logs without publishing a table.
                orderedMeasures = receivedItem.MeasuresOffline.OrderBy(Function(k) k.IndiceMisura).ToList

                idDevice = orderedMeasures(0).IdDispositivo

                ' Only odd-indexed messages are decoded: with 6 messages, indexes 1, 3 and 5 each
                ' become one table row.
                For idxMsg = 1 To receivedItem.Messages.Count - 1 Step 2
                    messageSent = receivedItem.Messages(idxMsg)

                    ' Byte offset into this message's AnswerP.Buffer, restarting at 0 for every
                    ' row.
                    Dim startBuffer = 0
                    isTrovato = False
                    ReDim outArray(orderedMeasures.Count - 1)

                    With messageSent.AnswerP
                        For idxChild = 0 To orderedMeasures.Count - 1
                            Dim totalByteReadLength As Integer
                            ' Lunghezza counts 16-bit registers, so a Lunghezza of 2 copies 4
                            ' bytes.
                            Dim byteReadLength As Integer = orderedMeasures(idxChild).Lunghezza * 2

                            ReDim outValueByte(byteReadLength - 1)
                            ' A buffer shorter than the measures need makes ConstrainedCopy throw,
                            ' ending the method through the Catch.
                            Array.ConstrainedCopy(.Buffer, startBuffer, outValueByte, 0, byteReadLength)

                            outValue = ModbusProtocol.ProtocolModbus.getData(outValueByte, orderedMeasures(idxChild).Lunghezza * 2, messageSent.AnswerP.ModbusProtocol, orderedMeasures(idxChild).Formato)

                            ' A measure with a Mask does not advance the offset, so the next
                            ' measure decodes the same bytes again; e.g. a masked one-register
                            ' measure at offset 0 leaves the following measure also at offset 0.
                            If String.IsNullOrEmpty(orderedMeasures(idxChild).Mask) Then
                                totalByteReadLength = startBuffer + (orderedMeasures(idxChild).Lunghezza * 2)
                                startBuffer = totalByteReadLength
                            Else
                                startBuffer = startBuffer + 0
                            End If

                            'gestione mask
                            If orderedMeasures(idxChild).Mask <> String.Empty Then
                                ' Mask is read as "mask,position", two Int16 values split on a
                                ' comma; a value without a comma throws.
                                mask = Int16.Parse(orderedMeasures(idxChild).Mask.Split(",")(0))
                                pos = Int16.Parse(orderedMeasures(idxChild).Mask.Split(",")(1))
                                Dim vMask As Double = Common.Utility.applyMask(CLng(outValue), mask, pos)
                                ' The masked value is then scaled, e.g. 1234 with Scala 10 gives
                                ' 123.4.
                                outValue = vMask / orderedMeasures(idxChild).Scala
                            Else
                                Dim vMask As Double = outValue / orderedMeasures(idxChild).Scala
                                outValue = vMask
                            End If

                            If Not orderedMeasures(idxChild).Precisione Is Nothing Then
                                ' Precisione is the number of decimals; with "1", 123.456 becomes
                                ' 123.5, and a non-numeric text throws.
                                outValue = Math.Round(outValue, Integer.Parse(orderedMeasures(idxChild).Precisione))
                            End If

                            ' Columns are built once, on the first measure of the first decoded
                            ' message; each is named by Descrizione (which must be unique in a
                            ' DataTable) and carries its IdMisura in ExtendedProperties.
                            If idxMsg = 1 And idxChild = 0 Then
                                For Each val As MeasureOffline In orderedMeasures
                                    Dim dc As DataColumn = New DataColumn
                                    dc.ExtendedProperties.Add("idMisura", val.IdMisura)
                                    dc.ColumnName = val.Descrizione
                                    dt.Columns.Add(dc)
                                Next
                            End If

                            ' The measure with IndiceMisura 1 is a seconds count from 1 Jan 1990,
                            ' so 86400 becomes 2 Jan 1990 00:00.
                            If orderedMeasures(idxChild).IndiceMisura = 1 Then

                                outArray(idxChild) = New Date(1990, 1, 1).AddSeconds(outValue)

                                ' DateDiff gives timeLog minus the new time in minutes, so rows
                                ' must arrive newest first; if the previous row was 10:00 and this
                                ' one 10:05, the result is -5, the rest of this row is skipped and
                                ' the row is dropped, while later rows are still compared with
                                ' 10:00.
                                If (DateDiff(DateInterval.Minute, CDate(outArray(idxChild)), timeLog)) < 0 Then
                                    isTimeError = True
                                    isTrovato = True
                                    Exit For
                                    'forzare una uscita e visualizzare un messaggio
                                Else
                                    timeLog = CDate(outArray(idxChild))
                                End If
                            ElseIf Not orderedMeasures(idxChild).IdMisuraEnumeratore Is Nothing Then
                                ' Enumerated measures store the description of their numeric value
                                ' instead of the number.
                                outArray(idxChild) = [Application].InteractionLayer.getEnumeratorDescription(orderedMeasures(idxChild).IdMisuraEnumeratore, CLng(outValue))
                            Else
                                outArray(idxChild) = outValue
                            End If
                        Next
                    End With

                    ' A row cut short by the time check is never added, so every added row is
                    ' complete.
                    If isTrovato = False Then
                        dt.Rows.Add(outArray)
                    End If
                Next

                If isTimeError = True Then
                    ' The warning shows the first column of the last accepted row, or an empty
                    ' text when no row was accepted.
                    MessageBox.Show(String.Format([Application].InteractionLayer.getResource("20092"), If(dt.Rows.Count > 0, dt.Rows(dt.Rows.Count - 1)(0), "")), [Application].InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                End If

                ds.Tables.Add(dt)

                ' The view binds to DataLog; the same view is also handed to the InteractionLayer
                ' and the log tab is selected.
                DataLog = ds.Tables("DataLogTable").DefaultView
                DataLogSelectedTabIndex = 1

                [Application].InteractionLayer.DataLog = DataLog
                ' outDevice supplies the description used in the suggested file name.
                outDevice = Model.selectDispositivoByIdDispositivo(idDevice)

                ' The export runs only for download actions, after the table is already shown;
                ' cancelling the dialog writes nothing.
                If receivedItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT Then
                    sfd = New Microsoft.Win32.SaveFileDialog

                    sfd.InitialDirectory = UserDefaultSaveFolder
                    sfd.FileName = String.Format("{0}_{1}.txt", outDevice.Descrizione, String.Format("{0:yyyyMMddHHmmss}", DateTime.Now))
                    sfd.DefaultExt = ".txt"
                    sfd.Filter = "Text documents (*.txt)|*.txt"

                    If sfd.ShowDialog() Then
                        ' The chosen folder becomes the start folder of the next save dialog.
                        UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        Downloader.downloadLogOfflineTxt(_measuresOffline, dt, sfd.FileName)
                    End If

                ElseIf receivedItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_XLS Then
                    sfd = New Microsoft.Win32.SaveFileDialog

                    sfd.InitialDirectory = UserDefaultSaveFolder
                    sfd.FileName = String.Format("{0}_{1}.xlsx", outDevice.Descrizione, String.Format("{0:yyyyMMddHHmmss}", DateTime.Now))
                    sfd.DefaultExt = ".xlsx"
                    sfd.Filter = "Excel files (*.xlsx)|*.xlsx"

                    If sfd.ShowDialog() Then
                        UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        Downloader.downloadLogOfflineBuiltInMemXls(_device.IdDispositivo, _measuresOffline, dt, sfd.FileName)
                    End If
                ElseIf receivedItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT_XLS Then
                    sfd = New Microsoft.Win32.SaveFileDialog

                    sfd.InitialDirectory = UserDefaultSaveFolder
                    sfd.FileName = String.Format("{0}_{1}", outDevice.Descrizione, String.Format("{0:yyyyMMddHHmmss}", DateTime.Now))
                    sfd.DefaultExt = ".txt"
                    sfd.Filter = "Export files (*.txt,*.xls)|*.txt;*.xls"

                    If sfd.ShowDialog() Then
                        UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
                        ' With the combined filter the writer is chosen by extension: any
                        ' extension containing "txt" gets the text export, everything else the
                        ' spreadsheet export.
                        If Path.GetExtension(sfd.FileName).Contains("txt") Then
                            Downloader.downloadLogOfflineTxt(_measuresOffline, dt, sfd.FileName)
                        Else
                            Downloader.downloadLogOfflineBuiltInMemXls(_device.IdDispositivo, _measuresOffline, dt, sfd.FileName)
                        End If
                    End If
                End If

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' IsBusy is cleared on success, failure and empty input alike.
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Callback for device logo read finished
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub manageLogoRead(ByVal receivedItem As QueueItem)
        Dim imgByte As Byte() = Nothing
        Dim idxImg As Integer = 0
        Dim strImg As Byte() = Nothing
        Dim idxStr As Integer = 0
        Dim srcImage As String = Nothing

        Dim x As Integer = 0
        Dim posArray As Integer = 0

        Dim encoder As Imaging.BmpBitmapEncoder = New Imaging.BmpBitmapEncoder()
        Dim rectImg As New Int32Rect

        Dim w As Integer = 0
        Dim h As Integer = 0

        Dim cntx As Integer = 0

        Dim strBinary As String = String.Empty
        Dim idxStrBinLogo As Integer = 0
        Dim idxStrBinReadLogo As Integer = 0

        Dim strBin As String = Nothing
        Dim img(,) As String

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            If Not receivedItem Is Nothing AndAlso
                Not receivedItem.Messages Is Nothing AndAlso
                receivedItem.Messages.Count > 0 Then

                ' Only READ_HOLDING_REGISTER answers are used; their buffers are appended in
                ' message order into one array, and other replies are ignored.
                receivedItem.Messages.ForEach(Sub(msg)
                                                  If Not msg.AnswerP Is Nothing AndAlso msg.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTER Then
                                                      If imgByte Is Nothing Then
                                                          idxImg = 0
                                                          ReDim imgByte(msg.AnswerP.Buffer.Length - 1)
                                                      Else
                                                          idxImg = imgByte.Length

                                                          ' ReDim Preserve grows the array, and idxImg points
                                                          ' at the old end where the new buffer is copied.
                                                          ReDim Preserve imgByte(imgByte.Length + msg.AnswerP.Buffer.Length - 1)
                                                      End If
                                                      Array.ConstrainedCopy(msg.AnswerP.Buffer, 0, imgByte, idxImg, msg.AnswerP.Buffer.Length)
                                                  End If
                                              End Sub)

                idxStr = 0
                ' If no answer matched, imgByte is still Nothing and this line throws; the first
                ' Catch logs it and the chaining below still runs.
                ReDim strImg(imgByte.Length / 2 - 1)

                ' Keeps every second byte from index 1: for 6 bytes, indexes 1 and 3 fill
                ' strImg(0) and strImg(1), and strImg(2) stays 0.
                For x = 1 To imgByte.Length - 2 Step 2
                    strImg(idxStr) = imgByte(x) 'remove header and tail
                    idxStr = idxStr + 1
                Next

            End If

            If Not strImg Is Nothing Then
                ' The empty image is shown while Logo.bmp is being rewritten.
                ImageLogoSource = loadSourceImage(IO.Path.Combine(_projectMainFolder, "void.bmp")) 'load empty image

                srcImage = IO.Path.Combine(_projectFolder, "Logo.bmp")

                ' The logo size is fixed at 128 x 80 pixels, one bit per pixel.
                w = 128
                h = 80

                Dim wb As WriteableBitmap = New WriteableBitmap(w, h, 96, 96, Windows.Media.PixelFormats.BlackWhite, Imaging.BitmapPalettes.BlackAndWhite)

                rectImg = New Int32Rect(0, 0, CInt(wb.Width), CInt(wb.Height))

                ' For BlackWhite, BitsPerPixel is 1, so nbyte is 1 and stride is 128.
                Dim nbyte As Integer = CInt((wb.Format.BitsPerPixel + 7) / 8)  'number of bytes for pixel
                Dim stride As Integer = wb.PixelWidth * nbyte  'length byte of one line

                Dim idxbyteImg As Byte() = New Byte(stride * wb.PixelHeight - 1) {}  'set the length of single image

                ' img holds one "0" or "1" character per pixel, indexed by row and then column.
                ReDim img(h - 1, w - 1)

                cntx = 0

                'replace enable of reserved led in enable of logo
                For x = 0 To strImg.Length - 1

                    posArray = x Mod wb.Width
                    strBin = Convert.ToString(strImg(x), 2).PadLeft(8, "0"c)

                    'reverse
                    Dim charArray() As Char = strBin.ToArray
                    ' The bits are reversed so bit 0 lands on the top row of the band: 0x01 gives
                    ' "10000000", setting only the top pixel.
                    Array.Reverse(charArray)
                    strBin = New String(charArray)

                    For idxStr = 0 To 7
                        img(idxStr + cntx, posArray) = strBin.Chars(idxStr)
                    Next

                    ' After column 127 the next bytes fill the band 8 rows lower.
                    If posArray = 127 Then
                        cntx = cntx + 8
                    End If

                Next

                strBinary = String.Empty
                idxStrBinLogo = 0
                idxStrBinReadLogo = 0

                idxStr = 0
                ' The second pass walks the grid row by row and packs 8 pixels per byte, leftmost
                ' pixel in the highest bit.
                For x = 0 To (w * h) - 1
                    ' Pixels are inverted: a set device bit becomes 0, which is black in the
                    ' BlackWhite format.
                    strBinary = strBinary + IIf(img(idxStrBinLogo, idxStrBinReadLogo) = "0", "1", "0")

                    If strBinary.Length = 8 Then

                        ' The row is Floor(x / w) and idxStr restarts every row, so x = 130 is row
                        ' 1 and its 16 packed bytes start at 1 * stride.
                        idxbyteImg(Math.Floor(x / w) * stride + idxStr) = Convert.ToInt32(strBinary, 2)

                        idxStr = idxStr + 1
                        strBinary = String.Empty
                    End If

                    ' At the end of each 128-pixel row the grid moves to the next row, first
                    ' column.
                    If ((x + 1) Mod w = 0) Then
                        idxStrBinLogo = idxStrBinLogo + 1
                        idxStrBinReadLogo = 0
                        idxStr = 0
                    Else
                        idxStrBinReadLogo = idxStrBinReadLogo + 1
                    End If
                Next

                wb.WritePixels(rectImg, idxbyteImg, stride, 0)
                encoder.Frames.Add(Imaging.BitmapFrame.Create(wb))

                ' The bitmap is written to Logo.bmp in the project folder and then reloaded so
                ' ImageLogoSource shows the decoded logo.
                Using fs As FileStream = New FileStream(srcImage, FileMode.OpenOrCreate)
                    encoder.Save(fs)
                End Using

                ImageLogoSource = loadSourceImage(srcImage)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3} {4} {5}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace, x.ToString, idxStr.ToString))
        End Try

        Try
            ' Chains the next logo item even when decoding failed; a Nothing receivedItem throws
            ' here and is logged, and the Finally still clears IsBusy.
            If Not receivedItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                Dim nextQueueItem As New QueueItem(receivedItem.NextItem)

                ' The new item gets its own successor from ProjectItems and shares the same
                ' ProjectItems, so the chain continues until getNextItem yields UNKNOWN.
                nextQueueItem.NextItem = receivedItem.ProjectItems.getNextItem(nextQueueItem.Type)
                nextQueueItem.ProjectItems = receivedItem.ProjectItems

                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3} {4} {5}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace, x.ToString, idxStr.ToString))
        Finally
            ' IsBusy stays set while more chained items are pending, so the last item of the chain
            ' ends the busy state.
            If receivedItem Is Nothing OrElse
                receivedItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                'manage as last item (of queue)
                IsBusy = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Callback for write device logo
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub manageLogoWrite(ByVal receivedItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            ' Same chaining as the logo read, but each chained item also gets the file it works
            ' on.
            If Not receivedItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                'attach all bitmap reading
                Dim nextQueueItem As New QueueItem(receivedItem.NextItem)

                nextQueueItem.NextItem = receivedItem.ProjectItems.getNextItem(nextQueueItem.Type)
                nextQueueItem.ProjectItems = receivedItem.ProjectItems
                ' The file name comes from ProjectItems for the next item type under
                ' _projectFolder.
                nextQueueItem.FileName = receivedItem.ProjectItems.getFileName(_projectFolder, nextQueueItem.Type)

                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Only the last item of the chain clears IsBusy.
            If receivedItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then 'manage as last item
                IsBusy = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Callback when message received
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub manageMessageReceived(ByVal receivedItem As QueueItem)
        Try
            ' DUMMY items are not logged.
            If Not receivedItem.ActionType = QueueItem.ACTION_TYPE.DUMMY Then
                _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            End If

            If Not receivedItem Is Nothing Then
                ' TaskPercentage is copied into IsBusyValue to show progress of the running task.
                IsBusyValue = receivedItem.TaskPercentage
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Callback for manage end read device model
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub manageModelRead(ByVal receivedItem As QueueItem)
        Dim idModello As Long? = Nothing
        Dim serialNumber As Long = 0

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            ' The status is set to start here and to complete in Finally, whatever happens in
            ' between.
            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_START

            Device.IsDeviceRecognized = False

            ' IsDeviceRecognized becomes True only when getIdModello returns a model id.
            idModello = getIdModello(receivedItem.Messages) 'get device model

            If idModello IsNot Nothing Then
                Device.IsDeviceRecognized = True
            End If

            ' DeviceModelRead is updated only when a reset was requested, and the request is
            ' cleared right after, so it applies to one read.
            If Device.IsResetDeviceModel Then
                DeviceModelRead = idModello
            End If

            Device.IsResetDeviceModel = False

            ' The second message, when present with a value, carries the serial number.
            If Not receivedItem.Measure Is Nothing AndAlso
                receivedItem.Messages.Count > 1 AndAlso
                 Not receivedItem.Messages(1).Value Is Nothing Then 'serial number
                ' The scaled value goes through text to Int64: 1234 with ScaleFactor 1 gives 1234,
                ' while a fractional product such as 1234.5 fails to parse and sets NumeroSeriale
                ' to 0.
                Int64.TryParse(CStr(receivedItem.Messages(1).Value * receivedItem.Messages(1).ScaleFactor), serialNumber)
                Device.NumeroSeriale = serialNumber
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
            NotShowErrorMessageOnModelRead = False

            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_COMPLETE

            ' The connection is closed after the check unless _avoidADisconnectAfterModelRead was
            ' set; the flag is reset every time, so it must be set again before each read that
            ' should stay connected.
            If Not _avoidADisconnectAfterModelRead Then
                _channelClass.ConnectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION
                _channelClass.closeConnection(False)
            End If
            _avoidADisconnectAfterModelRead = False
        End Try
    End Sub

    ''' <summary>
    ''' Callback for manage page load of sidebar menu
    ''' </summary>
    ''' <param name="receivedItem"></param>
    ''' <remarks></remarks>
    Private Sub managePageLoadMenu(ByVal receivedItem As QueueItem)
        Dim retValue As String = String.Empty
        Dim start As DateTime

        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            ' Ids below 1000 are measure pages, built by buildPage or rebuildPage; higher ids are
            ' indicator pages.
            If receivedItem.IdMenuMeasure < 1000 Then
                ' Replies for a menu that is no longer selected build nothing, leaving retValue
                ' empty.
                If _menuMeasuresSelected.IdMenuMeasure = receivedItem.IdMenuMeasure Then
                    ' _isNew selects a full page load instead of refreshing the page already
                    ' loaded.
                    If _isNew Then
                        _log.Info(String.Format("{0} New page to load with id: {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), receivedItem.IdMenuMeasure))

                        _isNew = False
                        ' The flag is cleared before HtmlString is set so that a new load
                        ' completion can be seen; it is set outside this method.
                        _browserLoadCompleted = False
                        HtmlString = "page.html"

                        start = Now

                        ' Spins on the calling thread until the flag is set or DateDiff in whole
                        ' seconds exceeds 2, then builds the page anyway.
                        While Not _browserLoadCompleted
                            If DateDiff(DateInterval.Second, start, Now) > 2 Then
                                'browser too long to load
                                _log.Error(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), "Browser takes more than 2 sec to loading"))
                                Exit While
                            End If
                        End While

                        ' Builds the page from the received messages once the browser page is (or
                        ' is assumed) loaded.
                        retValue = buildPage(receivedItem.Messages)
                    Else
                        'rebuild contain page
                        retValue = rebuildPage(receivedItem.Messages)
                    End If
                End If
            Else
                'page indicators
                If _menuMeasuresSelected.IdMenuMeasure = receivedItem.IdMenuMeasure Then
                    If _isNew Then
                        _log.Info(String.Format("{0} New page to load with id: {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), receivedItem.IdMenuMeasure))

                        _isNew = False
                        _browserLoadCompleted = False
                        HtmlString = "page.html"

                        start = Now

                        While Not _browserLoadCompleted
                            If DateDiff(DateInterval.Second, start, Now) > 2 Then
                                'browser too long to load
                                _log.Error(String.Format("{0} {1}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), "Browser takes more than 2 sec to loading"))
                                Exit While
                            End If
                        End While

                        ' Indicator pages take their layout from Model for the current device and
                        ' IdPageIndicators; both branches build the same way, but a new page first
                        ' waits for the browser.
                        retValue = buildPageIndicators(receivedItem.Messages, Model.selectPaginaIndicatori(_device.IdDispositivo, receivedItem.IdPageIndicators))
                    Else
                        'rebuild contain page
                        retValue = buildPageIndicators(receivedItem.Messages, Model.selectPaginaIndicatori(_device.IdDispositivo, receivedItem.IdPageIndicators))
                    End If
                End If
            End If

            ' An empty result, including a reply for a menu that is no longer selected, marks the
            ' next reply as a new page and reloads page.html.
            If retValue = String.Empty Then
                _isNew = True
                HtmlString = "page.html"
            Else
                ' A non-empty result is the script text passed to the browser through
                ' JavascriptFunctions.
                JavascriptFunctions = retValue
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Whatever the outcome, the busy state ends, the menu is clickable again and the
            ' browser is shown.
            IsBusy = False
            IsClickableMenuMeasures = True
            BrowserVisibility = Visibility.Visible
        End Try
    End Sub

End Class
