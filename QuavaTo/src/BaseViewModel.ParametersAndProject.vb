Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports Common

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Parameters"

    ''' <summary>
    ''' Shows the parameters of one menu read from the device and keeps them in ParametersAll under
    ''' the menu code, so choosing the menu again shows them without a new read.
    ''' </summary>
    Private Sub manageParameterRead(ByVal queueItem As QueueItem)
        Dim menuParameters As ObservableCollection(Of Parameter)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing AndAlso queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                ' A password already given unmasks the values, as choosing a parameter does.
                menuParameters = getParameters(queueItem, _device.isPswAdvAuthenticated Or _device.IsPswUserAuthenticated Or _user.IsAuthenticated)
                _parametersAll(queueItem.ParameterMenuCode) = menuParameters
                Parameters = menuParameters
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Keeps every parameter read from the device in ParametersAllFromDevice, which the compare
    ''' started by ViewModelParameter reads once IsBusy turns False. The edits in ParametersAll are
    ''' left alone. DOWNLOAD_TXT and DOWNLOAD_TXT_PRINTABLE write the device's values to a file.
    ''' </summary>
    Private Sub manageParameterReadAll(ByVal queueItem As QueueItem)
        Dim deviceParameters As List(Of Parameter)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem IsNot Nothing AndAlso queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                deviceParameters = (From par As Parameter In getParameters(queueItem, _device.isPswAdvAuthenticated Or _device.IsPswUserAuthenticated Or _user.IsAuthenticated) Order By par.CodiceParametro Select par).ToList()
                _parametersAllFromDevice = deviceParameters

                If queueItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT OrElse queueItem.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT_PRINTABLE Then
                    ' The file dialog must run on the UI thread.
                    Application.Current.Dispatcher.Invoke(New Action(Sub() saveDeviceParameters(deviceParameters, queueItem.ActionType)))
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Named as the offline save names the file: timestamp, model code, revision and serial, the
    ''' last two left out when they are -1.
    ''' </summary>
    Private Sub saveDeviceParameters(deviceParameters As List(Of Parameter), actionType As QueueItem.ACTION_TYPE)
        Dim sfd As New Microsoft.Win32.SaveFileDialog()
        sfd.InitialDirectory = UserDefaultSaveFolder
        sfd.FileName = String.Format("{0}_{1}{2}{3}_{4}.txt", String.Format("{0:yyyyMMddHHmmss}", DateTime.Now), _device.CodiceModello, If(_device.NumeroRevisione <> -1, String.Format("_{0}", _device.NumeroRevisione), ""), If(_device.NumeroSeriale <> -1, String.Format("_{0}", _device.NumeroSeriale), ""), If(actionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT, "setting", "settingPrint"))
        sfd.DefaultExt = ".txt"
        sfd.Filter = "Text documents (*.txt)|*.txt"
        If sfd.ShowDialog().GetValueOrDefault() Then
            UserDefaultSaveFolder = Path.GetDirectoryName(sfd.FileName)
            If actionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT Then
                Downloader.downloadParametersTxt(deviceParameters, _device.CodiceModello, _device.IdModello, sfd.FileName)
            Else
                Downloader.downloadParametersTxtPrintable(New ObservableCollection(Of Parameter)(deviceParameters), _device.CodiceModello, _device.IdModello, _device.IdDispositivo, _user.Culture, sfd.FileName)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every parameter write must be echoed. On success the menu's parameters no longer count as
    ''' changed.
    ''' </summary>
    Private Sub manageParameterWrite(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If isParameterWriteDone(queueItem) Then
                If _parametersAll IsNot Nothing AndAlso _parametersAll.ContainsKey(queueItem.ParameterMenuCode) Then
                    For Each p As Parameter In _parametersAll(queueItem.ParameterMenuCode)
                        p.IsChanged = False
                    Next
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    Private Sub manageParameterWriteAll(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If isParameterWriteDone(queueItem) AndAlso _parametersAll IsNot Nothing Then
                For Each menuPath As String In _parametersAll.Keys
                    For Each p As Parameter In _parametersAll(menuPath)
                        p.IsChanged = False
                    Next
                Next
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Shows the outcome of a parameter write in Message and returns it.
    ''' </summary>
    Private Function isParameterWriteDone(ByVal queueItem As QueueItem) As Boolean
        Dim result As Boolean = queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.FindAll(Function(m) TypeOf m.Tag Is Parameter).TrueForAll(Function(m) m.isRequestAndAnswerEqual())
        showOutcome(result)
        Return result
    End Function

    ''' <summary>
    ''' Shows in Message that a write to the device succeeded (951) or failed (952).
    ''' </summary>
    Private Sub showOutcome(ByVal success As Boolean)
        If success Then
            Message = String.Format("[{0}] {1}", DateTime.Now.ToString(), Application.InteractionLayer.getResource("951"))
            MessageStyle = Application.Current.Resources("TextblockStyleSuccess")
        Else
            Message = String.Format("[{0}] {1}", DateTime.Now.ToString(), Application.InteractionLayer.getResource("952"))
            MessageStyle = Application.Current.Resources("TextblockStyleError")
        End If
    End Sub

    ''' <summary>
    ''' With device passwords enabled the passwords are read again before writing, so the values
    ''' the password window compares with follow the device; then the write is queued.
    ''' </summary>
    Private Sub manageParameterWriteCheckPasswords(ByVal queueItem As QueueItem)
        Dim request As QueueItem
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            setDevicePasswords(queueItem)
            request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE)
            request.Parameters = queueItem.Parameters
            request.ParameterMenuCode = queueItem.ParameterMenuCode
            _requestQueue.enqueue(request)
        Catch ex As Exception
            IsBusy = False
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Private Sub manageParameterWriteAllCheckPasswords(ByVal queueItem As QueueItem)
        Dim request As QueueItem
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            setDevicePasswords(queueItem)
            request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL)
            request.ParametersAll = queueItem.ParametersAll
            _requestQueue.enqueue(request)
        Catch ex As Exception
            IsBusy = False
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' The device's setup-to-default command, sent as a command. After a reboot the link is
    ''' reopened and the menus reloaded, as manageCommand does; the values held are the old ones,
    ''' so every menu is read again when chosen.
    ''' </summary>
    Private Sub manageParameterResetToDefault(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.Command.RebootRequest Then
                If _device IsNot Nothing AndAlso Not _device.IsChannelOpen Then
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                    MenusParameters = Model.selectMenuParametro(_device.IdDispositivo, Me.User.Culture)
                End If
            End If
            showOutcome(queueItem.Messages(0).isRequestAndAnswerEqual)
            ParametersAll = New Hashtable()
            Parameters = Nothing
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' The device allows parameter writes when its authorisation measure reads one of the values
    ''' listed in IdModelloMisuraParAuth. Then the write is queued as ViewModelParameter queues it
    ''' without the authorisation; otherwise nothing is written.
    ''' </summary>
    Private Sub manageParAuthRead(ByVal queueItem As QueueItem)
        Dim request As QueueItem = Nothing
        Dim authValue As Double? = Nothing
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.Messages IsNot Nothing AndAlso queueItem.Messages.Count > 0 Then
                authValue = queueItem.Messages(0).Value
            End If
            _device.CanWriteParams = authValue IsNot Nothing AndAlso _device.ListParAuthValues IsNot Nothing AndAlso _device.ListParAuthValues.Exists(Function(v) Val(v) = authValue.Value)

            If _device.CanWriteParams Then
                If queueItem.IsSingleMenuParameterSent Then
                    request = New QueueItem(If(_device.IsPswAvailable AndAlso _device.PswEnValue = 1, QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS, QueueItem.ITEM_TYPE.PARAMETER_WRITE))
                    request.Parameters = queueItem.Parameters
                    request.ParameterMenuCode = queueItem.ParameterMenuCode
                Else
                    request = New QueueItem(If(_device.IsPswAvailable AndAlso _device.PswEnValue = 1, QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS, QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL))
                    request.ParametersAll = queueItem.ParametersAll
                End If
                _requestQueue.enqueue(request)
            Else
                showOutcome(False)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Busy stays on only while the write it queued runs.
            If request Is Nothing Then
                IsBusy = False
            End If
        End Try
    End Sub

#End Region

#Region "Device passwords"

    ''' <summary>
    ''' Takes the values of the PswEn, PswUser and PswAdv parameters from a password read. A
    ''' parameter without an answer leaves its value as it was (PswEnValue -1: not read).
    ''' </summary>
    Private Sub setDevicePasswords(ByVal queueItem As QueueItem)
        For Each p As Parameter In getParameters(queueItem, True)
            If p.CodiceParametro = _device.PswEn Then
                _device.PswEnValue = CInt(p.Value.GetValueOrDefault)
            ElseIf p.CodiceParametro = _device.PswUser Then
                _device.PswUserValue = If(p.ValueStr IsNot Nothing, p.ValueStr, p.Value.GetValueOrDefault.ToString())
            ElseIf p.CodiceParametro = _device.PswAdv Then
                _device.PswAdvValue = If(p.ValueStr IsNot Nothing, p.ValueStr, p.Value.GetValueOrDefault.ToString())
            End If
        Next
    End Sub

    ''' <summary>
    ''' The commands and parameters windows wait for IsPswReadingFromDeviceComplete.
    ''' </summary>
    Private Sub manageReadDevicePasswords(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            setDevicePasswords(queueItem)
            _device.IsPswReadingFromDeviceComplete = True
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Read before the external FlashLoader or the project opens (ViewModelDevices waits for
    ''' PswEnValue 0 or 1). The link is then released, as after a device check, so the FlashLoader
    ''' can open the port; that close keeps the passwords.
    ''' </summary>
    Private Sub manageReadDevicePasswordsFlashloader(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            setDevicePasswords(queueItem)
            _device.IsPswReadingFromDeviceComplete = True
            _channelClass.ConnectionClosedReason = ChannelClass.CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_CHECK_CONNECTION
            _channelClass.closeConnection(False)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Private Sub manageReadDevicePasswordsProject(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            setDevicePasswords(queueItem)
            _device.IsPswReadingFromDeviceComplete = True
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region "Status and clock"

    ''' <summary>
    ''' ChannelClass reports READING before each send and IDLE after it; ReadStatusImage follows.
    ''' </summary>
    Private Sub manageReadStatus(ByVal queueItem As QueueItem)
        Try
            _readStatus = queueItem.ReadStatus
            RaisePropertyChanged("ReadStatus")
            RaisePropertyChanged("ReadStatusImage")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Year, month, day, hour, minute and second, one register each, from the data of a clock
    ''' read (Format BUFFER).
    ''' </summary>
    Private Function getDeviceClock(ByVal buffer As Byte()) As DateTime
        Return New DateTime(Utility.convertToInteger(0, buffer, 2), Utility.convertToInteger(2, buffer, 2), Utility.convertToInteger(4, buffer, 2),
                            Utility.convertToInteger(6, buffer, 2), Utility.convertToInteger(8, buffer, 2), Utility.convertToInteger(10, buffer, 2))
    End Function

    Private Sub manageReadClockDevice(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.Messages(0).AnswerP IsNot Nothing Then
                Message = String.Format("[{0}] {1}", DateTime.Now.ToString(), getDeviceClock(queueItem.Messages(0).AnswerP.Buffer).ToString())
                MessageStyle = Application.Current.Resources("TextblockStyleSuccess")
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' The first attempt writes the time, sets the flag and reads the clock back; a clock more
    ''' than a minute away from the time written queues the second attempt, one write of the time
    ''' with the flag, whose echo decides.
    ''' </summary>
    Private Sub manageSetClockDevice(ByVal queueItem As QueueItem)
        Dim isClockSet As Boolean = False
        Dim retry As QueueItem
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.NumAttemptsRetry = 0 Then
                Try
                    isClockSet = Math.Abs((getDeviceClock(queueItem.Messages(2).AnswerP.Buffer) - queueItem.DateFrom.Value).TotalSeconds) < 60
                Catch ex As Exception
                    isClockSet = False
                End Try
                If Not isClockSet Then
                    retry = New QueueItem(QueueItem.ITEM_TYPE.SET_CLOCK_DEVICE)
                    retry.Measure = queueItem.Measure
                    retry.NumAttemptsRetry = queueItem.NumAttemptsRetry
                    _requestQueue.enqueue(retry)
                    Exit Try
                End If
            Else
                isClockSet = queueItem.Messages(0).isRequestAndAnswerEqual
            End If

            showOutcome(isClockSet)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region "Project items"

    ''' <summary>
    ''' Queues the next write of a write-all chain, as manageLogoWrite does. A sensor write ends
    ''' with the device reboot and the link closed (CLOSE_CONNECTION_SLAVE); the next item opens it
    ''' again.
    ''' </summary>
    Private Sub manageSensWrite(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If Not queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                Dim nextQueueItem As New QueueItem(queueItem.NextItem)
                nextQueueItem.NextItem = queueItem.ProjectItems.getNextItem(nextQueueItem.Type)
                nextQueueItem.ProjectItems = queueItem.ProjectItems
                nextQueueItem.FileName = queueItem.ProjectItems.getFileName(_projectFolder, nextQueueItem.Type)
                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The write hid the browser.
            BrowserVisibility = Visibility.Visible
            If queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                IsBusy = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the project's Protections.pro, reset from its template before the read, with the four
    ''' curves read from the device, then continues a read-all chain. Each curve is a 128-byte
    ''' block with one sample per 4 bytes, high byte at 1 and low byte at 3; the device holds 40000
    ''' divided by the sample (Protection.Buffer), so the sample is 40000 divided by it.
    ''' </summary>
    Private Sub manageThermProtRead(ByVal queueItem As QueueItem)
        Dim protectionBuffer As New List(Of Byte)
        Dim protectionFile As String
        Dim protection As Protection
        Dim rows As Integer()() = New Integer(3)() {}
        Dim deviceValue As Integer
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.Messages IsNot Nothing Then
                For Each m As ModbusProtocol.Message In queueItem.Messages
                    If m.AnswerP IsNot Nothing AndAlso (m.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS Or m.AnswerP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_INPUT_REGISTERS) Then
                        protectionBuffer.AddRange(m.AnswerP.Buffer)
                    End If
                Next
            End If
            If protectionBuffer.Count >= 512 Then
                protectionFile = Path.Combine(_projectFolder, "Protections.pro")
                protection = New Protection
                protection.load(protectionFile)
                For row As Integer = 0 To 3
                    rows(row) = New Integer(protection.NumSamples - 1) {}
                    For i As Integer = 0 To protection.NumSamples - 1
                        deviceValue = protectionBuffer(row * 128 + i * 4 + 1) * 256 + protectionBuffer(row * 128 + i * 4 + 3)
                        rows(row)(i) = If(deviceValue = 0, 0, CInt(Math.Round(40000 / deviceValue)))
                    Next
                Next
                protection.Row1 = rows(0)
                protection.Row2 = rows(1)
                protection.Row3 = rows(2)
                protection.Row4 = rows(3)
                protection.save(protectionFile)
                ThermProtection = protection
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' As after a sensor read: the chart is rebuilt from ThermProtection once IsBusy drops.
            ThermProtectionHtmlString = String.Empty
            BrowserVisibility = Visibility.Visible
            _reloadChartRequested = True
        End Try

        Try
            If queueItem.NextItem <> QueueItem.ITEM_TYPE.UNKNOWN Then
                Dim nextQueueItem As New QueueItem(queueItem.NextItem)
                nextQueueItem.NextItem = queueItem.ProjectItems.getNextItem(nextQueueItem.Type)
                nextQueueItem.ProjectItems = queueItem.ProjectItems
                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If queueItem Is Nothing OrElse queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                IsBusy = False
            End If
        End Try
    End Sub

    Private Sub manageThermProtWrite(ByVal queueItem As QueueItem)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If Not queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                Dim nextQueueItem As New QueueItem(queueItem.NextItem)
                nextQueueItem.NextItem = queueItem.ProjectItems.getNextItem(nextQueueItem.Type)
                nextQueueItem.ProjectItems = queueItem.ProjectItems
                nextQueueItem.FileName = queueItem.ProjectItems.getFileName(_projectFolder, nextQueueItem.Type)
                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            BrowserVisibility = Visibility.Visible
            If queueItem.NextItem = QueueItem.ITEM_TYPE.UNKNOWN Then
                IsBusy = False
            End If
        End Try
    End Sub

#End Region

#Region "Indicator pages"

    ''' <summary>
    ''' An indicator page shows the measures of its indicators, in their Z order, each with the
    ''' indicator's type and, when set, its own description. It is written as buildPage writes a
    ''' measure page; the page replaces a widget it already shows, so a refresh writes it again.
    ''' The command of an indicator (PaginaIndicatore.Comando) follows as setCommand, which a click
    ''' on its widget sends back as the indicator field (ObjectForScriptingHelper).
    ''' </summary>
    Private Function buildPageIndicators(messages As List(Of ModbusProtocol.Message), indicators As List(Of Indicator)) As String
        Dim pageMessages As New List(Of ModbusProtocol.Message)
        Dim commands As String = String.Empty
        If messages Is Nothing OrElse indicators Is Nothing Then Return String.Empty
        For Each ind As Indicator In indicators.OrderBy(Function(i) i.Z_order)
            Dim msg As ModbusProtocol.Message = messages.Find(Function(m) m.MeasureId = ind.IdMeasure)
            If msg IsNot Nothing AndAlso Not pageMessages.Contains(msg) Then
                If Not String.IsNullOrEmpty(ind.IndicatorType) Then msg.IndicatorType = ind.IndicatorType
                If Not String.IsNullOrEmpty(ind.CustomDescription) Then msg.DescriptionShort = ind.CustomDescription
                msg.IndicatorOrder = pageMessages.Count
                If Not String.IsNullOrEmpty(ind.Command) Then commands += ModbusProtocol.PseudoFunction.Character.Section + String.Format("setCommand@{0}@{1}", msg.MeasureId.ToString, ind.Command)
                pageMessages.Add(msg)
            End If
        Next
        Dim result As String = buildPage(pageMessages)
        Return If(result = String.Empty, result, result + commands)
    End Function

#End Region

#Region "Trend"

    ''' <summary>
    ''' One poll of the trend measures: TrendingMeasures maps each answered measure id to its
    ''' message, whose Value and UM ViewModelTrend shows and plots.
    ''' </summary>
    Private Sub manageTrendLoadMeasures(ByVal queueItem As QueueItem)
        Dim measures As New Dictionary(Of Integer, ModbusProtocol.Message)
        Try
            If queueItem.Messages IsNot Nothing Then
                For Each m As ModbusProtocol.Message In queueItem.Messages
                    If m.AnswerP IsNot Nothing AndAlso m.Value IsNot Nothing Then
                        measures(CInt(m.MeasureId)) = m
                    End If
                Next
            End If
            TrendingMeasures = measures
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region "Waveforms"

    ''' <summary>
    ''' The register at the waveform measure's base address holds where the records start. The
    ''' record headers are read next.
    ''' </summary>
    Private Sub manageWaveFormReadBaseAddress(ByVal queueItem As QueueItem)
        Dim nextQueueItem As QueueItem = Nothing
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            If queueItem.Messages(0).Value IsNot Nothing Then
                Dim deviceWaveforms As New WaveForms(_device)
                deviceWaveforms.BaseAddress = CLng(queueItem.Messages(0).Value)
                deviceWaveforms.StartComplexMeasure = queueItem.ComplexMeasure
                Waveforms = deviceWaveforms

                nextQueueItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_HEADER_DATE_WAVEFORM)
                nextQueueItem.NumWaveFormToRead = queueItem.NumWaveFormToRead
                nextQueueItem.BaseWaveFormAddress = deviceWaveforms.BaseAddress
                nextQueueItem.ComplexMeasure = queueItem.ComplexMeasure
                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If nextQueueItem Is Nothing Then
                IsBusy = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Message 0 enables the memory; then one header per record slot, whose first 4 bytes are
    ''' the record time in seconds since 1990. Record n (1-based) is slot n - 1. Reading all
    ''' (NumWaveFormToRead 255) goes on with the samples of every record.
    ''' </summary>
    Private Sub manageWaveFormHeaderDate(ByVal queueItem As QueueItem)
        Dim nextQueueItem As QueueItem = Nothing
        Dim waveformList As New ObservableCollection(Of WaveForm)
        Dim waveform As WaveForm
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            For i As Integer = 1 To queueItem.Messages.Count - 1
                If queueItem.Messages(i).AnswerP IsNot Nothing Then
                    waveform = New WaveForm(i)
                    waveform.DateOnda = Utility.fromS1990ToDate(queueItem.Messages(i).AnswerP.Buffer, 0, 4)
                    waveformList.Add(waveform)
                End If
            Next
            ' The list is replaced whole, not filled, because the window binds it.
            _waveforms.WaveFormList = waveformList
            Waveforms = _waveforms

            If queueItem.NumWaveFormToRead = 255 Then
                nextQueueItem = New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_WAVEFORM)
                nextQueueItem.NumWaveFormToRead = 255
                nextQueueItem.BaseWaveFormAddress = _waveforms.BaseAddress
                nextQueueItem.ComplexMeasure = queueItem.ComplexMeasure
                _requestQueue.enqueue(nextQueueItem)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If nextQueueItem Is Nothing Then
                IsBusy = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' After message 0, three reads per record give the L1, L2 and L3 samples, one byte each.
    ''' They go to the record NumWaveFormToRead, or to records 1, 2, ... when all were read (255).
    ''' Clearing IsEmpty makes ViewModelWaveform draw the selected record.
    ''' </summary>
    Private Sub manageWaveFormRead(ByVal queueItem As QueueItem)
        Dim waveform As WaveForm
        Dim idx As Integer
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(MethodBase.GetCurrentMethod)))
            For g As Integer = 0 To (queueItem.Messages.Count - 1) \ 3 - 1
                idx = 1 + g * 3
                Dim indexOnda As Integer = If(queueItem.NumWaveFormToRead = 255, g + 1, queueItem.NumWaveFormToRead)
                waveform = _waveforms.WaveFormList.FirstOrDefault(Function(w) w.IndexOnda = indexOnda)
                If waveform IsNot Nothing AndAlso queueItem.Messages(idx).AnswerP IsNot Nothing AndAlso queueItem.Messages(idx + 1).AnswerP IsNot Nothing AndAlso queueItem.Messages(idx + 2).AnswerP IsNot Nothing Then
                    waveform.OndaL1Points = queueItem.Messages(idx).AnswerP.Buffer
                    waveform.OndaL2Points = queueItem.Messages(idx + 1).AnswerP.Buffer
                    waveform.OndaL3Points = queueItem.Messages(idx + 2).AnswerP.Buffer
                    waveform.OndaL1DataPoints = _waveforms.UpdateLineSeriesFromValues(waveform.OndaL1Points)
                    waveform.OndaL2DataPoints = _waveforms.UpdateLineSeriesFromValues(waveform.OndaL2Points)
                    waveform.OndaL3DataPoints = _waveforms.UpdateLineSeriesFromValues(waveform.OndaL3Points)
                    waveform.IsEmpty = False
                End If
            Next
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

#End Region

End Class
