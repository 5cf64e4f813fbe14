' Backs the offline-log configuration window by loading a device's menus and their measures,
' maintaining the shared MeasuresOffline list, and writing the sampling settings back to
' InteractionLayer. Setting LogMenusMeasures selects its first menu, and that selection loads the
' menu's Measures from Model. Add and Remove edit MeasuresOffline, and OK copies the sampling
' interval and the two flags to InteractionLayer and then closes the window. SetDaylightSavingTime
' and SetSyncWithClock do not change anything directly: after a Yes confirmation, and only when
' the device's last reading succeeded, they queue requests on _requestQueue.
Imports System.Collections.ObjectModel
Imports System.Windows
Imports Common
Imports Common.Constants

Partial Public Class ViewModelLogConfiguration
    Inherits BaseViewModel


#Region "Private"
    Private _logMenusMeasures As ObservableCollection(Of MenuMeasure) = Nothing
    Private _logMenuMeasuresSelected As MenuMeasure = Nothing
    Private _measures As ObservableCollection(Of Measure) = Nothing
    Private _measureSelected As Measure = Nothing


    Private _add As DelegateCommand
    Private _remove As DelegateCommand
    Private _cancel As DelegateCommand
    Private _ok As DelegateCommand
#End Region

#Region "Public"
    Public Property LogMenusMeasures As ObservableCollection(Of MenuMeasure)
        Get
            Return _logMenusMeasures
        End Get
        Set(value As ObservableCollection(Of MenuMeasure))
            ' A non-empty list selects its first menu, which runs the LogMenuMeasuresSelected
            ' setter and loads that menu's measures; an empty or Nothing list leaves the selection
            ' and Measures as they were.
            _logMenusMeasures = value
            If (_logMenusMeasures IsNot Nothing AndAlso _logMenusMeasures.Count > 0) Then
                LogMenuMeasuresSelected = _logMenusMeasures(0)
            End If
            RaisePropertyChanged("LogMenusMeasures")
        End Set
    End Property
    Public Property LogMenuMeasuresSelected As MenuMeasure
        Get
            Return _logMenuMeasuresSelected
        End Get
        Set(value As MenuMeasure)
            _logMenuMeasuresSelected = value
            ' Setting the selection to Nothing, or setting it before any menu list exists, keeps
            ' the previous Measures instead of clearing them.
            If (_logMenuMeasuresSelected IsNot Nothing AndAlso _logMenusMeasures IsNot Nothing) Then
                ' Measures are queried per device, menu id and the user's culture, so the list
                ' follows the language of the current user.
                Measures = QuavaTo.Model.selectMisuraMenuOffline(_device.IdDispositivo, _logMenuMeasuresSelected.IdMenuMeasure, _user.Culture)
            End If
            RaisePropertyChanged("LogMenuMeasuresSelected")
        End Set
    End Property
    Public Property Measures As ObservableCollection(Of Measure)
        Get
            Return _measures
        End Get
        Set(value As ObservableCollection(Of Measure))
            _measures = value
            RaisePropertyChanged("Measures")
        End Set
    End Property
    Public Property MeasureSelected As Measure
        Get
            Return _measureSelected
        End Get
        Set(value As Measure)
            _measureSelected = value
            RaisePropertyChanged("MeasureSelected")
        End Set
    End Property
    Public ReadOnly Property Add As DelegateCommand
        Get
            Return _add
        End Get
    End Property
    Public ReadOnly Property Remove() As DelegateCommand
        Get
            Return _remove
        End Get
    End Property
    Public ReadOnly Property CancelCommand() As DelegateCommand
        Get
            Return _cancel
        End Get
    End Property
    Public ReadOnly Property OK() As DelegateCommand
        Get
            Return _ok
        End Get
    End Property
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New("ViewModelLogConfiguration", Application.InteractionLayer.getResource("1071"))
        Try
            ' The commands are created before the data loads below, so a failure while loading
            ' still leaves every command assigned.
            _add = New DelegateCommand(AddressOf Add_Execute, AddressOf Add_CanExecute)
            _remove = New DelegateCommand(AddressOf Remove_Execute, AddressOf Remove_CanExecute)
            _cancel = New DelegateCommand(AddressOf Cancel_Execute, AddressOf Cancel_CanExecute)
            _ok = New DelegateCommand(AddressOf Ok_Execute, AddressOf Ok_CanExecute)

            ' Assigning through the property, not the field, starts the chain that also selects
            ' the first menu and fills Measures.
            LogMenusMeasures = Model.selectMenuOffline(_device.IdDispositivo, Me.User.Culture)
            MeasuresOffline = Application.InteractionLayer.MeasuresOffline

            ' Missing stored values default to 0 hours, 0 minutes and 60 seconds; for example, an
            ' unset hour with 5 minutes stored gives 0, 5 and 60.
            SamplingIntervalHour = IIf(Application.InteractionLayer.SamplingIntervalHour.HasValue, Application.InteractionLayer.SamplingIntervalHour.Value, 0)
            SamplingIntervalMinute = IIf(Application.InteractionLayer.SamplingIntervalMinute.HasValue, Application.InteractionLayer.SamplingIntervalMinute.Value, 0)
            SamplingIntervalSecond = IIf(Application.InteractionLayer.SamplingIntervalSecond.HasValue, Application.InteractionLayer.SamplingIntervalSecond.Value, 60)
            LogDaylightSavingTimeEnabled = Application.InteractionLayer.LogDaylightSavingTimeEnabled
            LogSyncWithClockEnabled = Application.InteractionLayer.LogSyncWithClockEnabled

        Catch ex As Exception
            ' A failure is only logged, so fields after the failing step keep their defaults and
            ' the window still opens.
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub


#End Region


#Region "Methods"

    Public Function Add_CanExecute() As Boolean
        Return True
    End Function

    Public Sub Add_Execute()
        Try
            ' Add treats a measure as already present when the IdMisura and Tipo pair both match;
            ' the same IdMisura with a different Tipo is added. The added item is a new record
            ' fetched from Model, not the selected Measure object.
            Dim find As Boolean = False
            If (MeasureSelected IsNot Nothing) Then
                For Each item In MeasuresOffline
                    If (item.IdMisura = MeasureSelected.IdMisura AndAlso item.Tipo = MeasureSelected.Tipo) Then
                        find = True
                        Exit For
                    End If
                Next
                If (find = False) Then
                    MeasuresOffline.Add(Model.selectMisuraOfflineByIdMisuraAndTipo(_device.IdDispositivo, MeasureSelected.IdMisura, MeasureSelected.Tipo, _user.Culture))
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub
    Public Function Remove_CanExecute() As Boolean
        Return True
    End Function

    Public Sub Remove_Execute()
        Try
            ' Remove matches on IndiceMisura and Tipo, which is a different key from the one Add
            ' checks.
            If (MeasureOfflineSelected IsNot Nothing) Then
                For Each item In MeasuresOffline
                    If (item.IndiceMisura = MeasureOfflineSelected.IndiceMisura AndAlso item.Tipo = MeasureOfflineSelected.Tipo) Then
                        MeasuresOffline.Remove(item)
                        ' The loop must stop right after removing the item, because continuing a
                        ' For Each over a collection that was just modified would throw.
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function CancelCommand_CanExecute() As Boolean
        Return True
    End Function

    Public Sub CancelCommand_Execute()
    End Sub

    Public Function Ok_CanExecute() As Boolean
        Return True
    End Function

    Public Sub Ok_Execute()
        Try
            ' Only these five values are written back here; changes to MeasuresOffline are made
            ' directly by Add and Remove.
            Application.InteractionLayer.SamplingIntervalHour = SamplingIntervalHour
            Application.InteractionLayer.SamplingIntervalMinute = SamplingIntervalMinute
            Application.InteractionLayer.SamplingIntervalSecond = SamplingIntervalSecond
            Application.InteractionLayer.LogDaylightSavingTimeEnabled = LogDaylightSavingTimeEnabled
            Application.InteractionLayer.LogSyncWithClockEnabled = LogSyncWithClockEnabled
            ' The window closes only if all the writes above succeed; an exception is logged and
            ' leaves the window open.
            Application.InteractionLayer.closeWindows(GetType(QuavaTo.ViewLogConfiguration))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Public Sub SetDaylightSavingTime()
        Try
            ' Clears any earlier message first, so an early exit does not leave a stale one
            ' showing.
            Message = Nothing
            ' Requests are sent only to a device whose last reading returned OK; otherwise the
            ' method returns without asking or telling the user.
            If (_device Is Nothing OrElse _device.EsitoUltimaLettura <> COMMUNICATION_STATUS.OK) Then
                Exit Sub
            End If
            Dim answer As MessageBoxResult = MessageBox.Show(Application.InteractionLayer.getResource("20082"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question)
            If (answer = MessageBoxResult.Yes) Then
                ' The request carries the flag value at the time of the call, and the queue
                ' applies it to the device later, not in this method.
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_DAYLIGHT_SAVINGTIME)
                item.DayLightSavingTime = LogDaylightSavingTimeEnabled
                _requestQueue.enqueue(item)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same check, confirm and enqueue steps as SetDaylightSavingTime, with a different
    ''' request type and the SyncWithClock field.
    ''' </summary>
    Public Sub SetSyncWithClock()
        Try
            Message = Nothing
            If (_device Is Nothing OrElse _device.EsitoUltimaLettura <> COMMUNICATION_STATUS.OK) Then
                Exit Sub
            End If
            Dim answer As MessageBoxResult = MessageBox.Show(Application.InteractionLayer.getResource("20082"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question)
            If (answer = MessageBoxResult.Yes) Then
                Dim item As New QueueItem(QueueItem.ITEM_TYPE.LOG_OFFLINE_SET_SYNC_WITH_CLOCK)
                item.SyncWithClock = LogSyncWithClockEnabled
                _requestQueue.enqueue(item)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub


#End Region

End Class
