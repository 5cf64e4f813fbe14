' Hosts the device list window: on load it binds a new ViewModelDevices and fills the button
' captions and the six grid column headers from numbered localized resources. Each activation
' checks the shared ReloadDevices flag, which the device edit window raises after a save, and
' rebinds the grid while keeping the current device. Double-clicking the grid runs whatever
' command is bound to the edit button.
Imports Common
Imports System.Windows
Imports System.Windows.Controls.Primitives

Class ViewDevices
    Private _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelDevices

    Private Sub ViewDevices_Loaded(sender As Object, e As EventArgs) Handles Me.Loaded

        Try

            _viewModel = New ViewModelDevices()
            DataContext = _viewModel

            ' Any exception here, such as the grid having fewer than six columns, skips every
            ' later caption or header and is only logged.
            ButtonNew.Content = Application.InteractionLayer.getResource("167")
            ButtonDelete.Content = Application.InteractionLayer.getResource("206")
            ButtonEdit.Content = Application.InteractionLayer.getResource("935")
            ButtonProject.Content = Application.InteractionLayer.getResource("1000")
            ButtonRunFlashLoader.Content = Application.InteractionLayer.getResource("1013")
            ButtonSetClock.Content = Application.InteractionLayer.getResource("20047")

            DataGridDevices.Columns(0).Header = Application.InteractionLayer.getResource("221")
            DataGridDevices.Columns(1).Header = Application.InteractionLayer.getResource("186")
            DataGridDevices.Columns(2).Header = Application.InteractionLayer.getResource("214")
            DataGridDevices.Columns(3).Header = Application.InteractionLayer.getResource("996")
            DataGridDevices.Columns(4).Header = Application.InteractionLayer.getResource("158")
            DataGridDevices.Columns(5).Header = Application.InteractionLayer.getResource("215")


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Private Sub ViewDevices_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim tmpDevice As Device = Nothing

        Try

            ' The flag is cleared only at the end of this block, so if any step throws, for
            ' example because _viewModel has not been assigned yet, the reload is tried again on
            ' the next activation.
            If Application.InteractionLayer.ReloadDevices = True Then

                tmpDevice = Application.InteractionLayer.Device

                'reset the device list
                Application.InteractionLayer.Devices = Nothing

                ' temporarly set the itemsource = nothing
                DataGridDevices.ItemsSource = Nothing

                ' ItemsSource is set to Nothing first so WPF registers a change and rebinds, even
                ' if Devices hands back the same collection reference.
                DataGridDevices.ItemsSource = Application.InteractionLayer.Devices

                ' Clearing and then restoring the device held by InteractionLayer makes the view
                ' model receive it again after the grid has been rebound.
                _viewModel.Device = Nothing

                _viewModel.Device = tmpDevice

                Application.InteractionLayer.ReloadDevices = False

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        End Try

    End Sub

    Private Sub DataGridDevices_MouseDoubleClick(sender As Object, e As Input.MouseButtonEventArgs)

        ' Nothing is passed as the command parameter, and without a bound command the double-click
        ' does nothing.
        If ButtonEdit.Command IsNot Nothing Then
            ButtonEdit.Command.Execute(Nothing)
        End If

    End Sub
End Class
