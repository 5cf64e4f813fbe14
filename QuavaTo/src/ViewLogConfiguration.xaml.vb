Imports System.Windows
Imports Common, log4net

''' <summary>
''' Editor of the logger configuration: the logged measures, the sampling interval, daylight saving
''' and clock sync.
''' </summary>
Public Class ViewLogConfiguration
    ''' <summary>
    ''' The logger is named after the declaring type, so entries from this view are filed under
    ''' ViewLogConfiguration.
    ''' </summary>
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelLogConfiguration

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewLogConfiguration_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' The view model is built on each Loaded rather than in the constructor, so a view
            ' that loads again gets a fresh instance and DataContext.
            _viewModel = New ViewModelLogConfiguration
            Me.DataContext = _viewModel

            ' Captions are looked up by resource id in the order below. If one lookup throws, the
            ' later controls keep their XAML content.
            ButtonAdd.Content = Application.InteractionLayer.getResource("236")
            ButtonRemove.Content = Application.InteractionLayer.getResource("237")
            LabelSamplingInterval.Content = Application.InteractionLayer.getResource("778")
            LabelSamplingIntervalHour.Content = Application.InteractionLayer.getResource("1089")
            LabelSamplingIntervalMinute.Content = Application.InteractionLayer.getResource("1090")
            LabelSamplingIntervalSecond.Content = Application.InteractionLayer.getResource("1091")
            CheckBoxDST.Content = Application.InteractionLayer.getResource("20080")
            CheckBoxSWC.Content = Application.InteractionLayer.getResource("20081")
            ButtonCancel.Content = Application.InteractionLayer.getResource("191")
            ButtonOk.Content = Application.InteractionLayer.getResource("192")
        Catch ex As Exception
            ' Exceptions never leave the Loaded handler. The method name, message and stack trace
            ' are logged instead.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

End Class
