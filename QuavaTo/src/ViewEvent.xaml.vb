' Code-behind for the events window: on Loaded it creates a ViewModelEvent as DataContext and sets
' the grid header, device label, button captions and busy text from InteractionLayer resource
' keys, logging and swallowing any failure.
Imports System.Windows
Imports Common, log4net

Public Class ViewEvent
    Private _log As ILog
    Private _viewModel As ViewModelEvent


    Public Sub New()
        _log = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    Private Sub ViewEvent_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelEvent
            Me.DataContext = _viewModel

            ' Needs at least one column defined in the XAML grid; an exception here skips every
            ' caption assignment after it.
            DataGridEvents.Columns(0).Header = Application.InteractionLayer.getResource("431")

            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            ButtonDownloadTxt.Content = Application.InteractionLayer.getResource("958")
            ButtonDownloadXls.Content = Application.InteractionLayer.getResource("959")
            ButtonDelete.Content = Application.InteractionLayer.getResource("831")

            BusyIndicator.BusyContent = Application.InteractionLayer.getResource("189")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub


End Class
