Imports System.Windows
Imports Common, log4net

''' <summary>
''' Parameter window: the menu tree, the parameters of the chosen menu and the editor of the chosen
''' parameter.
''' </summary>
Public Class ViewParameter
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelParameter

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewParameter_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelParameter
            Me.DataContext = _viewModel

            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            ButtonSend.Content = Application.InteractionLayer.getResource("451")
            ButtonSendAll.Content = Application.InteractionLayer.getResource("1018")
            ButtonSave.Content = Application.InteractionLayer.getResource("187")
            ButtonImport.Content = Application.InteractionLayer.getResource("453")
            ButtonCompare.Content = Application.InteractionLayer.getResource("20027")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonOk.Content = Application.InteractionLayer.getResource("192")

            DataGridParameters.Columns(0).Header = Application.InteractionLayer.getResource("20022")
            DataGridParameters.Columns(1).Header = Application.InteractionLayer.getResource("186")
            DataGridParameters.Columns(3).Header = Application.InteractionLayer.getResource("960")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' A menu chosen in the tree is marked selected on its MenuParameter before the view model is
    ''' told, because the tree raises this event before its binding writes IsSelected back; the view
    ''' model then shows that menu's parameters, reading them from the device the first time.
    ''' </summary>
    Private Sub TreeViewMenu_SelectedItemChanged(sender As Object, e As RoutedPropertyChangedEventArgs(Of Object))
        Try
            If _viewModel IsNot Nothing AndAlso TypeOf e.NewValue Is MenuParameter Then
                CType(e.NewValue, MenuParameter).IsSelected = True
                _viewModel.IsMenuParametersSelected = True
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
