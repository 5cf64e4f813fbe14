Imports System.Windows
Imports System.Windows.Input
Imports Common, log4net

''' <summary>
''' List of the saved charts.
''' </summary>
Public Class ViewCharts
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelCharts

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilt on every activation, as the channel list is, so the list follows the chart editor
    ''' once it closes.
    ''' </summary>
    Private Sub ViewCharts_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Try
            ' Each Activated event builds a new view model and replaces the previous one, so the
            ' chart list is read again every time the window regains focus.
            _viewModel = New ViewModelCharts
            Me.DataContext = _viewModel

            ButtonNew.Content = Application.InteractionLayer.getResource("167")
            ButtonDelete.Content = Application.InteractionLayer.getResource("206")
            ButtonEdit.Content = Application.InteractionLayer.getResource("935")

            ' Headers are assigned by column position, so the XAML must keep at least three
            ' columns in this order. A missing column throws, and the remaining work of the
            ' handler ends in the logged catch.
            DataGridCharts.Columns(0).Header = Application.InteractionLayer.getResource("221")
            DataGridCharts.Columns(1).Header = Application.InteractionLayer.getResource("186")
            DataGridCharts.Columns(2).Header = Application.InteractionLayer.getResource("159")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the grid runs the Edit button's command with Nothing as its parameter. When
    ''' no command is bound, the click does nothing.
    ''' </summary>
    Private Sub DataGridCharts_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs)
        If ButtonEdit.Command IsNot Nothing Then
            ButtonEdit.Command.Execute(Nothing)
        End If
    End Sub

End Class
