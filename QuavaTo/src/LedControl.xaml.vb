' Defines LedControl with a Boolean IsBlinking dependency property that defaults to False. Shared
' getter and setter methods work on any DependencyObject, log exceptions and do not rethrow them.
Imports System.ComponentModel
Imports System.Windows
Imports log4net
Imports Common

Public Class LedControl
    Private Shared _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Public Shared ReadOnly IsBlinkingProperty As DependencyProperty = DependencyProperty.Register("IsBlinking", GetType(Boolean), GetType(LedControl), New FrameworkPropertyMetadata(False))

    Public Shared Sub SetIsBlinking(ByVal element As System.Windows.DependencyObject, ByVal value As Boolean)
        Try
            ' A failed set is only logged, so the caller cannot tell that the value was not
            ' stored.
            element.SetValue(IsBlinkingProperty, value)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Shared Function GetIsBlinking(ByVal element As System.Windows.DependencyObject) As Boolean
        Try
            Return DirectCast(element.GetValue(IsBlinkingProperty), Boolean)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        ' This line is reached only after GetValue or the cast throws, so an error looks the same
        ' as the False default.
        Return False
    End Function

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
