Imports log4net
Imports System.Collections.ObjectModel
Imports System.Windows
Imports Common

''' <summary>
''' Lists the saved chart configurations and offers new, edit and delete.
''' </summary>
Public Class ViewModelCharts
    Inherits BaseViewModel

#Region "Properties"

#Region "Notifiable Prop"

    Private _charts As ObservableCollection(Of Chart) = Nothing
    Public Property Charts() As ObservableCollection(Of Chart)
        Get
            Return _charts
        End Get
        Set(ByVal value As ObservableCollection(Of Chart))
            _charts = value
            RaisePropertyChanged("Charts")
        End Set
    End Property
#End Region

#Region "Commands"
    'REM COMANDO IMPLEMENTATO PER LA GESTIONE 
    Private _chartNew As DelegateCommand
    Public ReadOnly Property ChartNew As DelegateCommand
        Get
            Return _chartNew
        End Get
    End Property

    Private _chartDelete As DelegateCommand
    Public ReadOnly Property ChartDelete As DelegateCommand
        Get
            Return _chartDelete
        End Get
    End Property

    'REM COMANDO IMPLEMENTATO PER LA GESTIONE 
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
        MyBase.New("ViewModelCharts", Application.InteractionLayer.getResource("1062"))
        Try
            ' The three commands are created before loading, so they exist even if loading throws.
            _chartNew = New DelegateCommand(Sub() ChartNew_Execute(), Function() ChartNew_CanExecute())
            _chartDelete = New DelegateCommand(Sub() ChartDelete_Execute(), Function() ChartDelete_CanExecute())
            _chartEdit = New DelegateCommand(Sub() ChartEdit_Execute(), Function() ChartEdit_CanExecute())

            _charts = Model.selectAllGrafico()
        Catch ex As Exception
            _log.Error(Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Always enabled. The same holds for delete and edit.
    ''' </summary>
    Public Function ChartNew_CanExecute() As Boolean
        Return True
    End Function
    Public Sub ChartNew_Execute()
        ' Cleared so that no previously selected chart is left on the interaction layer when
        ' the window opens for a new one.
        Application.InteractionLayer.Chart = Nothing
        Application.InteractionLayer.openWindow(GetType(ViewChart))
    End Sub

#Region "Delete"
    Public Function ChartDelete_CanExecute() As Boolean
        Return True
    End Function
    ''' <summary>
    ''' The measure rows are deleted before the chart row. If the second call throws, the first
    ''' delete has already run and the error is only logged. This relies on _chart having been
    ''' set elsewhere.
    ''' </summary>
    Public Sub ChartDelete_Execute()
        If _chart Is Nothing Then Exit Sub
        Try
            If MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                'REM gestione della cancellazione fisica delle imposazioni del grafico all'interno del DB
                Model.deleteGraficoMisura(_chart.IdGrafico)
                Model.deleteGrafico(CInt(_chart.IdGrafico))
                Charts = Model.selectAllGrafico()
                MessageBox.Show(Application.InteractionLayer.getResource("208"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
            End If
        Catch ex As Exception
            _log.Error(Utility.whoIAm(Reflection.MethodBase.GetCurrentMethod()) + " " & ex.Message & vbNewLine & ex.StackTrace)
        End Try

    End Sub
#End Region

#Region "Edit"
    Public Function ChartEdit_CanExecute() As Boolean
        Return True

    End Function

    Public Sub ChartEdit_Execute()
        ' Opens the window only for a selected chart with a positive id. Otherwise it silently
        ' does nothing.
        If _chart IsNot Nothing AndAlso _chart.IdGrafico > 0 Then
            Application.InteractionLayer.openWindow(GetType(ViewChart))
        End If
    End Sub
#End Region

#End Region

End Class
