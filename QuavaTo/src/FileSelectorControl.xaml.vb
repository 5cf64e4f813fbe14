' Sets up a file selection panel with two list boxes and localized captions. On load it creates a
' BaseViewModel, makes it the DataContext, and fills the title and seven buttons from the
' interaction layer's resource lookup. Any failure there is logged rather than thrown, so the
' control still appears. Focusing either list clears the selection in the other one.
Imports System.Windows
Imports log4net
Imports Common

Public Class FileSelectorControl
    Dim _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As BaseViewModel

    Private Sub ViewFileSelectorControl_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' The same resource "20114" supplies both the view model's second argument and the
            ' title label below.
            _viewModel = New BaseViewModel("FileSelectorControl", Application.InteractionLayer.getResource("20114"))
            Me.DataContext = _viewModel

            LabelTitle.Content = Application.InteractionLayer.getResource("20114")
            ButtonAddAll.Content = Application.InteractionLayer.getResource("20116")
            ButtonAdd.Content = Application.InteractionLayer.getResource("236")
            ButtonRemove.Content = Application.InteractionLayer.getResource("237")
            ButtonRemoveAll.Content = Application.InteractionLayer.getResource("20117")
            ButtonCancel.Content = Application.InteractionLayer.getResource("782")
            ButtonOk.Content = Application.InteractionLayer.getResource("192")
        Catch ex As Exception
            ' The log entry holds the calling method's identity, the exception message, a line
            ' break and the stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Private Sub ListBoxFiles_GotFocus(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles ListBoxFiles.GotFocus
        ' An index of -1 means no item is selected.
        ListBoxSelectedFiles.SelectedIndex = -1
    End Sub

    Private Sub ListBoxSelectedFiles_GotFocus(ByVal sender As Object, ByVal e As RoutedEventArgs) Handles ListBoxSelectedFiles.GotFocus
        ListBoxFiles.SelectedIndex = -1
    End Sub
End Class
