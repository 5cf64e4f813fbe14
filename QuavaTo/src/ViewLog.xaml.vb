Imports log4net
Imports Common
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Threading
Imports System.Windows.Controls

Public Class ViewLog
    ''' <summary>
    ''' Logger named after this class; every handler below logs its exceptions here instead of
    ''' letting them propagate.
    ''' </summary>
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    ''' <summary>
    ''' Created only in the Loaded handler, so it is Nothing until then, which the Activated handler
    ''' checks for.
    ''' </summary>
    Dim _viewModel As ViewModelLog

    ''' <summary>
    ''' Refreshes the view model from InteractionLayer each time the window gains focus, so values
    ''' changed elsewhere reappear here.
    ''' </summary>
    Private Sub ViewLog_Activated(sender As Object, e As EventArgs) Handles MyClass.Activated
        Try
            If _viewModel IsNot Nothing Then
                ' The hour, minute and second values are nullable, and each is copied only when
                ' set, so an unset one leaves the view model's current value in place.
                If (Application.InteractionLayer.SamplingIntervalHour.HasValue) Then
                    _viewModel.SamplingIntervalHour = Application.InteractionLayer.SamplingIntervalHour
                End If
                If (Application.InteractionLayer.SamplingIntervalMinute.HasValue) Then
                    _viewModel.SamplingIntervalMinute = Application.InteractionLayer.SamplingIntervalMinute
                End If
                If (Application.InteractionLayer.SamplingIntervalSecond.HasValue) Then
                    _viewModel.SamplingIntervalSecond = Application.InteractionLayer.SamplingIntervalSecond
                End If
                _viewModel.LogDaylightSavingTimeEnabled = Application.InteractionLayer.LogDaylightSavingTimeEnabled
                _viewModel.LogSyncWithClockEnabled = Application.InteractionLayer.LogSyncWithClockEnabled
            End If
        Catch ex As Exception
            ' Failures are logged as calling method, message, a line break and the stack trace,
            ' then swallowed so the window keeps running.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Private Sub ViewLog_Loaded(sender As Object, e As Windows.RoutedEventArgs) Handles MyClass.Loaded
        Try
            ' The view model must exist before the captions and the device check below, since both
            ' read from it.
            _viewModel = New ViewModelLog
            Me.DataContext = _viewModel
            TabPanelCfg.Header = Application.InteractionLayer.getResource("993")
            TabPanelData.Header = Application.InteractionLayer.getResource("994")
            DataGridMeasures.Columns(0).Header = Application.InteractionLayer.getResource("221")
            DataGridMeasures.Columns(1).Header = Application.InteractionLayer.getResource("186")
            DataGridMeasures.Columns(2).Header = Application.InteractionLayer.getResource("960")
            DataGridMeasures.Columns(3).Header = Application.InteractionLayer.getResource("361")
            DataGridMeasures.Columns(4).Header = Application.InteractionLayer.getResource("20093")
            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            LabelFrom.Content = Application.InteractionLayer.getResource("331")
            LabelTo.Content = Application.InteractionLayer.getResource("332")

            ButtonReadConfiguration.Content = Application.InteractionLayer.getResource("961")
            ButtonWriteConfiguration.Content = Application.InteractionLayer.getResource("1029")
            ButtonEditConfiguration.Content = Application.InteractionLayer.getResource("1030")

            ButtonReadData.Content = Application.InteractionLayer.getResource("997")
            ButtonImportXls.Content = Application.InteractionLayer.getResource("989")
            ButtonDownloadXls.Content = Application.InteractionLayer.getResource("353")
            ButtonShowChart.Content = Application.InteractionLayer.getResource("966")
            ButtonShowWaveForms.Content = Application.InteractionLayer.getResource("20075")
            ButtonSetClock.Content = Application.InteractionLayer.getResource("962")
            ButtonSetLoopStop.Content = Application.InteractionLayer.getResource("963")
            ButtonSetStart.Content = Application.InteractionLayer.getResource("964")
            BusyIndicator.BusyContent = Application.InteractionLayer.getResource("189")

            LabelStopLoopDesc.Content = Application.InteractionLayer.getResource("1092")
            LabelStartTypeDesc.Content = Application.InteractionLayer.getResource("1093")
            LabelSamplingIntervalDesc.Content = Application.InteractionLayer.getResource("778")
            LabelSamplingIntervalHourDesc.Content = Application.InteractionLayer.getResource("1089")
            LabelSamplingIntervalMinuteDesc.Content = Application.InteractionLayer.getResource("1090")
            LabelSamplingIntervalSecondDesc.Content = Application.InteractionLayer.getResource("1091")
            LabelDSTDesc.Content = Application.InteractionLayer.getResource("20080")
            LabelSWCDesc.Content = Application.InteractionLayer.getResource("20081")
            ' Uses And, not AndAlso, so both device properties are always read. This handler only
            ' collapses the clock button and the configuration, date range and status panels;
            ' ComboBoxDevices_Changed is what makes them visible again.
            If _viewModel.Device.DatalogIntegrato = 1 And _viewModel.Device.Log = 0 Then
                ButtonSetClock.Visibility = Windows.Visibility.Collapsed
                PanelConfigEXP.Visibility = Windows.Visibility.Collapsed
                GridDateFromTo.Visibility = Windows.Visibility.Collapsed
                PanelStatusEXP.Visibility = Windows.Visibility.Collapsed

            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Writes the edited settings back to InteractionLayer. An exception is only logged, and the
    ''' close is not cancelled.
    ''' </summary>
    Private Sub ViewLog_Closing(sender As Object, e As CancelEventArgs) Handles MyClass.Closing
        Try
            Application.InteractionLayer.SamplingIntervalHour = _viewModel.SamplingIntervalHour
            Application.InteractionLayer.SamplingIntervalMinute = _viewModel.SamplingIntervalMinute
            Application.InteractionLayer.SamplingIntervalSecond = _viewModel.SamplingIntervalSecond
            Application.InteractionLayer.LogDaylightSavingTimeEnabled = _viewModel.LogDaylightSavingTimeEnabled
            Application.InteractionLayer.LogSyncWithClockEnabled = _viewModel.LogSyncWithClockEnabled
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
    ''' <summary>
    ''' Runs once per generated column. ColumnIndex counts the columns generated so far, so it gives
    ''' the DataTable column matching this grid column.
    ''' </summary>
    Private Sub DataGridValues_AutoGeneratingColumn(sender As Object, e As DataGridAutoGeneratingColumnEventArgs)
        Dim table As DataTable = New DataTable()
        Dim column As DataColumn
        ' Column names carry a placeholder text where a dot belongs; it is swapped back for
        ' display only.
        e.Column.Header = e.Column.Header.ToString.Replace("REPLACE_WITH_DOT", ".")

        table = CType(DataGridValues.ItemsSource, DataView).ToTable
        column = table.Columns.Item(_viewModel.ColumnIndex)
        ' ExtendedProperties indexing returns Nothing for a missing key, so columns without an
        ' "idMisura" entry are left with default header and visibility.
        If Not column Is Nothing AndAlso Not column.ExtendedProperties Is Nothing AndAlso Not column.ExtendedProperties.Item("idMisura") Is Nothing Then
            Dim curMeasure As MeasureOffline = _viewModel.MeasuresOffline.FirstOrDefault(Function(z) z.IdMisura = column.ExtendedProperties.Item("idMisura"))
            If Not curMeasure Is Nothing Then
                ' Example: a UM of "mV, V" splits into two parts, so the header becomes a label
                ' plus a combo box listing "mV" and "V" after trimming. A single unit keeps the
                ' plain header.
                If curMeasure.UM.Split(",").Length > 1 Then
                    Dim myColumn = New DataGridTemplateColumn()
                    myColumn.Header = e.Column.Header
                    Dim dataTemplate As DataTemplate = New DataTemplate()
                    Dim panelFactory As FrameworkElementFactory = New FrameworkElementFactory(GetType(StackPanel))
                    panelFactory.SetValue(StackPanel.OrientationProperty, Orientation.Horizontal)
                    Dim labelFactory As FrameworkElementFactory = New FrameworkElementFactory(GetType(Label))
                    labelFactory.SetValue(Label.ContentProperty, e.Column.Header)
                    panelFactory.AppendChild(labelFactory)
                    Dim ddlFactory As FrameworkElementFactory = New FrameworkElementFactory(GetType(ComboBox))
                    ddlFactory.SetValue(ComboBox.ItemsSourceProperty, curMeasure.UM.Split(",").Select(Function(p) p.Trim()).ToList())
                    ' The column name goes into Tag so cmbUm_Click knows which column to convert
                    ' and which measure to update by matching Descrizione.
                    ddlFactory.SetValue(ComboBox.TagProperty, column.ColumnName)
                    ' Preselects the unit already applied, so a regenerated header shows the
                    ' current unit rather than the first one.
                    ddlFactory.SetValue(ComboBox.SelectedIndexProperty, curMeasure.CurrentUMApplied)
                    ddlFactory.AddHandler(ComboBox.SelectionChangedEvent, New SelectionChangedEventHandler(AddressOf cmbUm_Click))
                    panelFactory.AppendChild(ddlFactory)
                    dataTemplate.VisualTree = panelFactory
                    e.Column.HeaderTemplate = dataTemplate
                End If
                If curMeasure.Visibile Then
                    e.Column.Visibility = Visibility.Visible
                Else
                    e.Column.Visibility = Visibility.Collapsed
                End If
            End If
        End If
        ' Incremented even when no measure matched, so the counter keeps following column
        ' positions.
        _viewModel.ColumnIndex = _viewModel.ColumnIndex + 1
    End Sub

    ''' <summary>
    ''' Shows or hides the same controls as the Loaded check, using the view model's current Device,
    ''' and restores them when the condition no longer holds.
    ''' </summary>
    Private Sub ComboBoxDevices_Changed(sender As Object, e As SelectionChangedEventArgs) Handles ComboBoxDevices.SelectionChanged
        If (_viewModel.Device.DatalogIntegrato = 1 And _viewModel.Device.Log = 0) Then
            ButtonSetClock.Visibility = Windows.Visibility.Collapsed
            PanelConfigEXP.Visibility = Windows.Visibility.Collapsed
            GridDateFromTo.Visibility = Windows.Visibility.Collapsed
            PanelStatusEXP.Visibility = Windows.Visibility.Collapsed
        Else
            ButtonSetClock.Visibility = Windows.Visibility.Visible
            PanelConfigEXP.Visibility = Windows.Visibility.Visible
            GridDateFromTo.Visibility = Windows.Visibility.Visible
            PanelStatusEXP.Visibility = Windows.Visibility.Visible
        End If
    End Sub

    Private Sub TabControl_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles TabPanel.SelectionChanged
        Dim myMeasure As MeasureOffline = Nothing
        Try
            ' SelectionChanged bubbles up from inner selectors such as grids and combo boxes, so
            ' only the tab control's own change to its second tab is handled.
            If TypeOf e.Source Is TabControl AndAlso CType(e.Source, TabControl).SelectedIndex = 1 Then
                For Each myColumn As DataGridColumn In DataGridValues.Columns
                    ' Matches on header text equal to Descrizione. Columns with no matching
                    ' measure keep their current visibility.
                    myMeasure = _viewModel.MeasuresOffline.FirstOrDefault(Function(m) m.Descrizione = myColumn.Header)
                    If Not myMeasure Is Nothing AndAlso myMeasure.Visibile Then
                        myColumn.Visibility = Visibility.Visible
                    ElseIf Not myMeasure Is Nothing AndAlso Not myMeasure.Visibile Then
                        myColumn.Visibility = Visibility.Collapsed
                    End If
                Next
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Handles a unit change in a column header combo box.
    ''' </summary>
    Private Sub cmbUm_Click(sender As Object, e As SelectionChangedEventArgs)
        Dim unit As String = String.Empty
        Dim myMeasure As MeasureOffline = Nothing
        Dim ddlMis As ComboBox = Nothing
        Try
            ' When the template applies the initial SelectedIndex, there is no previously selected
            ' item, so RemovedItems is empty and no conversion runs.
            If TypeOf sender Is ComboBox AndAlso e.RemovedItems.Count > 0 Then
                ddlMis = CType(sender, ComboBox)
                myMeasure = _viewModel.MeasuresOffline.FirstOrDefault(Function(m) m.Descrizione = ddlMis.Tag)
                If Not myMeasure Is Nothing Then
                    ' Stores the new index so the header template regenerated by the conversion
                    ' preselects this unit.
                    myMeasure.CurrentUMApplied = ddlMis.SelectedIndex
                End If
                ' The newly selected unit text is the target unit, and Tag holds the column name
                ' set when the header was built.
                DoDatalogColumnConversion(e.AddedItems(0).ToString, ddlMis.Tag)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Converts every value of one column to the given unit through the view model's
    ''' ApplyConversion and replaces DataLog with the converted data.
    ''' </summary>
    Public Sub DoDatalogColumnConversion(ByVal unit As String, ByVal columnName As String)
        Dim table As DataTable = Nothing
        Try
            ' The grid receives a new view below, so old sort descriptions and column sort arrows
            ' are dropped.
            DataGridValues.Items.SortDescriptions.Clear()
            ' Clear the column sort.
            For Each column As DataGridColumn In DataGridValues.Columns
                column.SortDirection = Nothing
            Next column
            ' ToTable works on a copy, so if any row fails, DataLog stays unchanged and only a log
            ' entry is written.
            table = _viewModel.DataLog.ToTable()
            For Each row As DataRow In table.Rows
                ' Double.Parse uses the current culture; a DBNull or non-numeric cell throws and
                ' ends the whole conversion.
                row.SetField(Of Double)(columnName, _viewModel.ApplyConversion(Double.Parse(row.Item(columnName)), unit))
            Next
            ' Reset before assigning DataLog so the columns regenerated for the new view are
            ' counted from the first. It is reset again afterwards so any later generation also
            ' starts from zero.
            _viewModel.ColumnIndex = 0
            _viewModel.DataLog = table.DefaultView
            _viewModel.ColumnIndex = 0
            ' Shares the converted view with InteractionLayer so code outside this window sees the
            ' same data.
            Application.InteractionLayer.DataLog = _viewModel.DataLog
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

End Class
