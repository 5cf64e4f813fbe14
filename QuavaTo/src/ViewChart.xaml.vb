Imports System.Windows
Imports Common, log4net

''' <summary>
''' Editor of one chart: its name, device and the measures it draws with their scale and colour.
''' </summary>
Public Class ViewChart
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelChart

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each load creates a new ViewModelChart and makes it the DataContext, then fills every
    ''' caption from getResource. An exception skips the captions that follow and is only logged, so
    ''' the window still opens.
    ''' </summary>
    Private Sub ViewChart_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelChart
            Me.DataContext = _viewModel

            LabelDescription.Content = Application.InteractionLayer.getResource("186")
            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            ButtonAdd.Content = Application.InteractionLayer.getResource("236")
            ButtonRemove.Content = Application.InteractionLayer.getResource("237")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonSave.Content = Application.InteractionLayer.getResource("187")

            ' The header is set by position, so reordering the grid's columns in the XAML moves
            ' this text to another column. It reuses the id given to the description label.
            DataGridMeasures.Columns(0).Header = Application.InteractionLayer.getResource("186")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
