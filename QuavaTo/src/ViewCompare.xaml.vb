' Code-behind for the compare view. On Loaded it creates a new ViewModelCompare as the
' DataContext, then fills the title, description and three button captions from the interaction
' layer's resource lookup. Any exception is caught and logged with the method identity and stack
' trace, so a failure leaves the view open with whatever was set before it.
Imports Common
Imports log4net
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Controls

Public Class ViewCompare
    Private ReadOnly _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Private Sub ViewCompare_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            Dim viewModel = New ViewModelCompare()
            Me.DataContext = viewModel

            ' Captions are set in code after the DataContext is assigned, so each load reads them
            ' again from the resource lookup.
            LabelTitle.Content = Application.InteractionLayer.getResource("20008")
            LabelDescription.Content = Application.InteractionLayer.getResource("20009")
            ButtonDownloadXls.Content = Application.InteractionLayer.getResource("20010")
            ButtonSave.Content = Application.InteractionLayer.getResource("20011")
            ButtonClose.Content = Application.InteractionLayer.getResource("20012")

        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try

    End Sub
End Class
