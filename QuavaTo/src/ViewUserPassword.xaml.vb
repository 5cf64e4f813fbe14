Imports System.Windows
Imports Common, log4net

''' <summary>
''' Password dialog: asks for a password, or for a new one twice when the user password is being
''' changed. A PasswordBox cannot be bound, so its text is handed to the view model here.
''' </summary>
Public Class ViewUserPassword
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelUserPassword

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewUserPassword_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' The view model exists only from Loaded on, so the PasswordChanged handlers below
            ' must check it for Nothing.
            _viewModel = New ViewModelUserPassword
            Me.DataContext = _viewModel

            LabelUsername.Content = Application.InteractionLayer.getResource("733")
            ' LabelPassword and LabelNewPassword take the same resource key and so show the same
            ' caption.
            LabelPassword.Content = Application.InteractionLayer.getResource("152")
            LabelNewPassword.Content = Application.InteractionLayer.getResource("152")
            LabelConfirmNewPassword.Content = Application.InteractionLayer.getResource("20031")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonOk.Content = Application.InteractionLayer.getResource("192")
        Catch ex As Exception
            ' Logged and swallowed, so the dialog opens even when its setup fails.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' PasswordBox.Password cannot be bound, so the whole current text is pushed to the view model
    ''' on every change; text typed before Loaded is not passed on until the next change.
    ''' </summary>
    Private Sub PasswordBoxPassword_PasswordChanged(sender As Object, e As RoutedEventArgs)
        If _viewModel IsNot Nothing Then _viewModel.FilledInPassword = PasswordBoxPassword.Password
    End Sub

    ''' <summary>
    ''' Mirrors the new-password box into the view model the same way, keeping it current for the
    ''' comparison with the confirmation.
    ''' </summary>
    Private Sub PasswordBoxNewPassword_PasswordChanged(sender As Object, e As RoutedEventArgs)
        If _viewModel IsNot Nothing Then _viewModel.FilledInNewPassword = PasswordBoxNewPassword.Password
    End Sub

    ''' <summary>
    ''' The confirmation is pushed separately, and matching it against the new password is left to
    ''' the view model.
    ''' </summary>
    Private Sub PasswordBoxConfirmNewPassword_PasswordChanged(sender As Object, e As RoutedEventArgs)
        If _viewModel IsNot Nothing Then _viewModel.FilledInConfirmNewPassword = PasswordBoxConfirmNewPassword.Password
    End Sub

End Class
