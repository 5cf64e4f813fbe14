Imports System.Windows
Imports Common, log4net

''' <summary>
''' Chart of the downloaded log data, drawn by the page the view model writes (js\chart01.html).
''' </summary>
Public Class ViewChartBoard
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelChartBoard

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewChartBoard_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelChartBoard
            Me.DataContext = _viewModel

            ButtonEdit.Content = Application.InteractionLayer.getResource("935")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
