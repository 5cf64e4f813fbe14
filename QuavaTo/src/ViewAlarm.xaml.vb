Imports System.Windows
Imports Common, log4net

''' <summary>
''' Alarm window: the active alarms of the selected device.
''' </summary>
Public Class ViewAlarm
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelAlarm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The view model, and with it the first alarm read, is created on Loaded. A failure is only
    ''' logged.
    ''' </summary>
    Private Sub ViewAlarm_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelAlarm
            Me.DataContext = _viewModel

            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            DataGridAlarms.Columns(0).Header = Application.InteractionLayer.getResource("436")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
