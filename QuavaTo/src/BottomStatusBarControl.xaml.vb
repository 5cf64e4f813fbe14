' When the status bar loads, it fills three labels with text looked up by resource key through the
' application's interaction layer, and logs any failure with the method name and stack trace
' instead of raising it.
Imports System.Windows
Imports log4net

Public Class BottomStatusBarControl
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Private Sub BottomStatusBarControl_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            LabelDevice1.Content = Application.InteractionLayer.getResource("159")
            LabelDevice3.Content = Application.InteractionLayer.getResource("20068")
            LabelDevice5.Content = Application.InteractionLayer.getResource("20104")
        Catch ex As Exception
            _log.Error($"{Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub
End Class
