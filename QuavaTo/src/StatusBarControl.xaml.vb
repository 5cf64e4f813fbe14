Imports System.Windows
Imports log4net
Imports Common

Public Class StatusBarControl
    Dim _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Runs on each Loaded event and fills both labels through InteractionLayer.getResource; the
    ''' Catch keeps any lookup failure from escaping, so the control still loads.
    ''' </summary>
    Private Sub StatusBarControl_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            ' If this lookup throws, LabelUser3 is skipped. The error is only logged.
            LabelUser1.Content = Application.InteractionLayer.getResource("163")
            LabelUser3.Content = Application.InteractionLayer.getResource("20084")
        Catch ex As Exception
            ' The log entry is the Utility.whoIAm result for this method, the exception message,
            ' then a line break and the stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub
End Class
