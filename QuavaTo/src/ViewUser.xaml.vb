Imports System.Windows
Imports Common, log4net

''' <summary>
''' Editor of the local user: name, e-mail and interface language; the password is changed through
''' the password dialog.
''' </summary>
Public Class ViewUser
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelUser

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loaded can fire more than once, and each time a new ViewModelUser becomes the DataContext,
    ''' dropping any unsaved edits held by the previous one.
    ''' </summary>
    Private Sub ViewUser_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelUser
            Me.DataContext = _viewModel

            ' Captions are filled in by resource key; a failing lookup leaves the remaining
            ' captions empty.
            LabelUsername.Content = Application.InteractionLayer.getResource("733")
            LabelPassword.Content = Application.InteractionLayer.getResource("152")
            ButtonEditPassword.Content = Application.InteractionLayer.getResource("935")
            LabelEmail.Content = Application.InteractionLayer.getResource("729")
            LabelCulture.Content = Application.InteractionLayer.getResource("728")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonSave.Content = Application.InteractionLayer.getResource("187")
        Catch ex As Exception
            ' The error is only logged, so the editor stays usable even when its setup fails part
            ' way.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
