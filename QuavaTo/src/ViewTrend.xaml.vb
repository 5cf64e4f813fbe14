Imports System.Windows
Imports Common, log4net

''' <summary>
''' Live trend of up to eight measures, each with its unit, colour and visibility.
''' </summary>
Public Class ViewTrend
    ''' <summary>
    ''' Logger named after the declaring type; it is the only place where failures while loading
    ''' this window are recorded.
    ''' </summary>
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelTrend

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewTrend_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' The view model is built on Loaded rather than in the constructor, so a fresh one
            ' replaces the old each time Loaded fires, and _viewModel is Nothing before that.
            _viewModel = New ViewModelTrend
            Me.DataContext = _viewModel

            ' Captions come from resource keys at run time; if one lookup throws, the captions
            ' after it stay unset.
            LabelDevice.Content = Application.InteractionLayer.getResource("159")
            LabelSecTimeBase.Content = Application.InteractionLayer.getResource("778")
            LabelTimeAcquisitionMin.Content = Application.InteractionLayer.getResource("1090")
            LabelTimeAcquisitionSec.Content = Application.InteractionLayer.getResource("1091")
            ButtonSaveGraph.Content = Application.InteractionLayer.getResource("187")
            ButtonExportXls.Content = Application.InteractionLayer.getResource("959")
            ButtonSaveChartsData.Content = Application.InteractionLayer.getResource("958")
            ButtonLoadChartsData.Content = Application.InteractionLayer.getResource("354")
        Catch ex As Exception
            ' The exception is logged with the method name, message and stack trace and then
            ' swallowed, so the trend view still appears.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
