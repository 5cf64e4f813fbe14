' Localizes and binds the channel list window. Each time the window is activated, it builds a
' fresh ViewModelChannels, makes it the DataContext, and fills the button captions and grid column
' headers from resource keys. A double-click on the grid reuses the Edit button's command, so
' editing from the grid follows the same path as the button.
Imports System.Reflection
Imports log4net
Imports System.Windows.Controls.Primitives
Imports System.Windows.Input
Imports Common
Public Class ViewChannels

    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelChannels

    Private Sub ViewChannels_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        Try

            ' Activated fires whenever the window regains focus, so the view model is rebuilt and
            ' the channel list is reloaded each time.
            _viewModel = New ViewModelChannels()
            DataContext = _viewModel

            ButtonNew.Content = Application.InteractionLayer.getResource("167")
            ButtonDelete.Content = Application.InteractionLayer.getResource("206")
            ButtonEdit.Content = Application.InteractionLayer.getResource("935")

            ' At least nine grid columns must exist; a missing one throws, the remaining headers
            ' stay unset and the error is only logged.
            DataGridChannels.Columns(0).Header = Application.InteractionLayer.getResource("218")
            DataGridChannels.Columns(1).Header = Application.InteractionLayer.getResource("186")
            DataGridChannels.Columns(2).Header = Application.InteractionLayer.getResource("361")
            DataGridChannels.Columns(3).Header = Application.InteractionLayer.getResource("185")
            DataGridChannels.Columns(4).Header = Application.InteractionLayer.getResource("177")
            DataGridChannels.Columns(5).Header = Application.InteractionLayer.getResource("178")
            DataGridChannels.Columns(6).Header = Application.InteractionLayer.getResource("176")
            DataGridChannels.Columns(7).Header = Application.InteractionLayer.getResource("544")
            DataGridChannels.Columns(8).Header = Application.InteractionLayer.getResource("720")

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Private Sub DataGridDevices_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs)
        ' This guards against an Edit button with no command attached; the command runs with a
        ' Nothing parameter.
        If ButtonEdit.Command IsNot Nothing Then
            ButtonEdit.Command.Execute(Nothing)
        End If
    End Sub
End Class
