' Backs a window for editing one chart: the device it belongs to, its description and the list of
' measures plotted on it. The constructor loads the chart from the interaction layer, or starts a
' blank one, then loads its chart measures and the measures available for its device, and wires
' four commands. The user adds or removes chart measures in memory, and nothing reaches the model
' until Save passes validation and is confirmed. Save writes the chart first and then replaces all
' of its measure rows, because those rows need the chart's id.
Imports QuavaTo.Application
Imports Common
Imports System.Collections.ObjectModel
Imports System.Windows
Imports log4net

Public Class ViewModelChart
    Inherits BaseViewModel

#Region " Properties "
    ''' <summary>
    ''' Rows plotted on this chart, edited in memory and written back as a whole on save.
    ''' </summary>
    Private _chartMeasures As ObservableCollection(Of ChartMeasure) = Nothing
    Private _chartMeasureSelected As ChartMeasure = Nothing
    ''' <summary>
    ''' Measures the current device offers, used to pick the default measure for a new row.
    ''' </summary>
    Private _measures As ObservableCollection(Of Measure) = Nothing

    ''' <summary>
    ''' Changing the device reloads the available measures before raising the change, so lists bound
    ''' to Measures already show the new device's measures when Chart_IdDispositivo is reported as
    ''' changed.
    ''' </summary>
    Public Property Chart_IdDispositivo As Long
        Get
            Return _chart.IdDispositivo
        End Get
        Set(value As Long)
            _chart.IdDispositivo = value
            loadMeasures()
            RaisePropertyChanged("Chart_IdDispositivo")
        End Set
    End Property

    Public Property ChartMeasures As ObservableCollection(Of ChartMeasure)
        Get
            Return _chartMeasures
        End Get
        Set(value As ObservableCollection(Of ChartMeasure))
            _chartMeasures = value
            RaisePropertyChanged("ChartMeasures")
        End Set
    End Property

    Public Property ChartMeasureSelected As ChartMeasure
        Get
            Return _chartMeasureSelected
        End Get
        Set(value As ChartMeasure)
            _chartMeasureSelected = value
            RaisePropertyChanged("ChartMeasureSelected")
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

#End Region


#Region " Commands "
    Private _chartCancel As DelegateCommand
    Private _chartSave As DelegateCommand
    Private _measureAdd As DelegateCommand
    Private _measureDelete As DelegateCommand

    Public ReadOnly Property ChartCancel As DelegateCommand
        Get
            Return _chartCancel
        End Get
    End Property
    Public ReadOnly Property ChartSave As DelegateCommand
        Get
            Return _chartSave
        End Get
    End Property
    Public ReadOnly Property MeasureAdd As DelegateCommand
        Get
            Return _measureAdd
        End Get
    End Property
    Public ReadOnly Property MeasureDelete As DelegateCommand
        Get
            Return _measureDelete
        End Get
    End Property

#End Region ' "Commands"

    ''' <summary>
    ''' The order matters: loadChart sets _chart, and both later loads read its id and device. Any
    ''' failure is logged, and the view model is still created with whatever had loaded so far.
    ''' </summary>
    Public Sub New()
        MyBase.New("ViewModelChart", Application.InteractionLayer.getResource("1060"))
        Try
            loadChart()
            loadChartMeasures()
            loadMeasures()
            Me._devices = Application.InteractionLayer.Devices
            Me._chartCancel = New DelegateCommand(AddressOf ChartCancel_Execute, AddressOf ChartCancel_CanExecute)
            Me._chartSave = New DelegateCommand(AddressOf ChartSave_Execute, AddressOf ChartSave_CanExecute)
            Me._measureAdd = New DelegateCommand(AddressOf MeasureAdd_Execute, AddressOf MeasureAdd_CanExecute)
            Me._measureDelete = New DelegateCommand(AddressOf MeasureDelete_Execute, AddressOf MeasureDelete_CanExecute)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#Region " Chart "

    ''' <summary>
    ''' Every CanExecute here returns True, so all four commands are always enabled and any guarding
    ''' is done inside the Execute methods.
    ''' </summary>
    Public Function ChartCancel_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Closes the window without saving, so in-memory changes to the chart and its measures are
    ''' never sent to the model.
    ''' </summary>
    Public Sub ChartCancel_Execute()
        Application.InteractionLayer.closeWindows(GetType(ViewChart))
    End Sub

    Public Function ChartSave_CanExecute(sender As Object) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The window closes only if validation passes, the user answers Yes and all three model calls
    ''' finish without an exception. Answering No, or any exception, leaves the window open with the
    ''' edits still in place.
    ''' </summary>
    Public Sub ChartSave_Execute()
        ValidationErrorMessage = String.Empty
        If Me.validationForChartSave(ValidationErrorMessage) Then
            Try
                If System.Windows.MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle,
                                                    MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                    ' The id that saveGrafico returns is stored back on the chart, so a chart
                    ' saved for the first time gets the id the measure rows below are keyed by.
                    _chart.IdGrafico = Model.saveGrafico(_chart) 'insert or update

                    ' Deleting every stored row and then inserting the current collection replaces
                    ' the set outright, so rows removed in the window disappear and none are
                    ' duplicated.
                    Model.deleteGraficoMisura(Me.Chart.IdGrafico) 'delete graficomisura
                    Model.insertGraficoMisura(Me.Chart.IdGrafico, Me.ChartMeasures) 'insert graficomisura

                    Application.InteractionLayer.closeWindows(GetType(ViewChart))
                End If
            Catch ex As Exception
                _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
            End Try
        End If
    End Sub

#End Region ' "Chart"

#Region " ChartMeasure "

    Public Function MeasureAdd_CanExecute(sender As Object) As Boolean
        Return True
    End Function

    Public Sub MeasureAdd_Execute()
        ' This needs at least one loaded measure with a non-null IdMisura, or Item(0) or .Value
        ' throws and nothing is added. The new row defaults to the first measure of the device.
        Try
            ChartMeasures.Add(New ChartMeasure(_chart.IdGrafico, _chart.IdDispositivo, _measures.Item(0).IdMisura.Value, 0, 1, 0, "#F15A22", String.Empty, String.Empty))
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Public Function MeasureDelete_CanExecute(sender As Object) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Does nothing when no row is selected. Removing an item from the ObservableCollection
    ''' notifies bound lists by itself.
    ''' </summary>
    Public Sub MeasureDelete_Execute()
        Try
            If (_chartMeasureSelected IsNot Nothing) Then
                _chartMeasures.Remove(_chartMeasureSelected)
                RaisePropertyChanged("ChartMeasure")
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#End Region ' "ChartMeasure"

#Region " Procedures "

    ''' <summary>
    ''' Edits the chart held by the interaction layer when there is one, so changes apply to that
    ''' object; otherwise starts from a new Chart.
    ''' </summary>
    Private Sub loadChart()
        Try
            If (Application.InteractionLayer.Chart IsNot Nothing) Then
                _chart = Application.InteractionLayer.Chart
            Else
                _chart = New Chart
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Only a chart with an id above zero has stored rows to fetch. A new chart gets an empty
    ''' collection, so MeasureAdd has a list to add to.
    ''' </summary>
    Private Sub loadChartMeasures()
        Try
            If (_chart IsNot Nothing AndAlso _chart.IdGrafico > 0) Then
                _chartMeasures = Model.selectGraficoMisuraByIdGrafico(_chart.IdGrafico, _chart.IdDispositivo, _user.Culture)
                ' Drops rows whose UM is "time" in any letter case: "Time" and "TIME" are excluded
                ' just as "time" is, and every other unit is kept.
                _chartMeasures = New ObservableCollection(Of ChartMeasure)(_chartMeasures.Where(Function(x) x.UM.Equals("time", StringComparison.InvariantCultureIgnoreCase) = False))
            Else
                _chartMeasures = New ObservableCollection(Of ChartMeasure)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Assigns through the Measures property so the change is raised. A failure is logged and the
    ''' previous list is kept.
    ''' </summary>
    Private Sub loadMeasures()
        Try
            Measures = Model.selectMisuraAll(_chart.IdDispositivo, _user.Culture)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

#End Region ' "Procedures"

#Region " Validation "

    ''' <summary>
    ''' Checks that the chart description is between 4 and 50 characters long and that a device has
    ''' been chosen. The messages come from resources, with the length message filled in with min
    ''' and max. Returns the handler's result and hands back its message through errorMessage, and
    ''' any exception gives False.
    ''' </summary>
    Public Function validationForChartSave(ByRef errorMessage As String) As Boolean
        Dim retVal As Boolean
        Try
            ValidationErrorMessage = String.Empty
            Dim _validation As ValidationHandler = Nothing

            ' These bounds are used both in the length check and in its message, so changing them
            ' here changes both.
            Dim min As Integer = 4
            Dim max As Integer = 50
            _validation = New ValidationHandler(New IValidationItem() {New ValidationItemSingleValue(Me.Chart.Descrizione, ValidationItemSingleValue.eValidationType.STRING_LENGTH,
                                                                                    New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
                                                                                            {ValidationItemSingleValue.eExtraParam.MIN_VALUE, min},
                                                                                            {ValidationItemSingleValue.eExtraParam.MAX_VALUE, max}},
                                                                                    String.Format(Application.InteractionLayer.getResource("1078"), min, max), Application.InteractionLayer.getResource("186")),
                                                New ValidationItemSingleValue(Me.Chart.IdDispositivo, ValidationItemSingleValue.eValidationType.NOT_ZERO, Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("159"))
            })
            retVal = _validation.validationResult
            errorMessage = _validation.errorMessage
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
            retVal = False
        End Try
        Return retVal
    End Function


#End Region ' "Validation"

End Class
