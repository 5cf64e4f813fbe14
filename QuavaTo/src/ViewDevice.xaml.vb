Imports System.Windows
Imports Common, log4net

''' <summary>
''' Editor of one device: name, model (typed or read from the device), channel, node and the
''' nominal and maximum values.
''' </summary>
Public Class ViewDevice
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelDevice

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' On Loaded, a new ViewModelDevice becomes the DataContext before any caption is set. A
    ''' failure at any step is only logged, so the captions after the failing line keep their XAML
    ''' text.
    ''' </summary>
    Private Sub ViewDevice_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelDevice
            Me.DataContext = _viewModel

            ' Every caption is looked up by resource id through getResource. Ids 186, 191 and 187
            ' are the same ones the chart editor uses for its description, cancel and save
            ' captions.
            LabelDescription.Content = Application.InteractionLayer.getResource("186")
            LabelModel.Content = Application.InteractionLayer.getResource("214")
            LabelChannel.Content = Application.InteractionLayer.getResource("158")
            LabelNode.Content = Application.InteractionLayer.getResource("215")
            LabelNominal.Content = Application.InteractionLayer.getResource("466")
            LabelMax.Content = Application.InteractionLayer.getResource("467")
            ' The unit labels take consecutive ids from 461 to 465, in the order V, A, W, KVA,
            ' KVAR.
            LabelV.Content = Application.InteractionLayer.getResource("461")
            LabelA.Content = Application.InteractionLayer.getResource("462")
            LabelW.Content = Application.InteractionLayer.getResource("463")
            LabelKVA.Content = Application.InteractionLayer.getResource("464")
            LabelKVAR.Content = Application.InteractionLayer.getResource("465")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonSave.Content = Application.InteractionLayer.getResource("187")
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
