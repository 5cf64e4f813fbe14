' On Loaded, builds a ViewModelWaveform as the DataContext for bindings and sets the two button
' captions from localized resources.
Imports System.Windows

Public Class ViewWaveform
    Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Private _viewModel As ViewModelWaveform

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewWaveform_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' Loaded can fire more than once, and each time a new view model replaces the old one,
            ' repeating its constructor's queued request.
            _viewModel = New ViewModelWaveform()
            Me.DataContext = _viewModel
            ButtonUpdateWaveForm.Content = Application.InteractionLayer.getResource("20085")
            ReadAllWaveForm.Content = Application.InteractionLayer.getResource("20078")
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
End Class
