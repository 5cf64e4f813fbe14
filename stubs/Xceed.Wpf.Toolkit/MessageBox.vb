' Stand-in for Xceed.Wpf.Toolkit.MessageBox: the styled Show calls the program makes, handed on to
' System.Windows.MessageBox, which shows the text, caption, buttons and icon and takes no style.

Public Class MessageBox
    Inherits Control

    Public Shared Function Show(owner As Window, messageText As String, caption As String, button As MessageBoxButton, icon As MessageBoxImage, messageBoxStyle As Style) As MessageBoxResult
        Return System.Windows.MessageBox.Show(owner, messageText, caption, button, icon)
    End Function

    Public Shared Function Show(messageText As String, caption As String, button As MessageBoxButton, icon As MessageBoxImage, messageBoxStyle As Style) As MessageBoxResult
        Return System.Windows.MessageBox.Show(messageText, caption, button, icon)
    End Function

    Public Shared Function Show(messageText As String, caption As String, button As MessageBoxButton, icon As MessageBoxImage, defaultResult As MessageBoxResult, messageBoxStyle As Style) As MessageBoxResult
        Return System.Windows.MessageBox.Show(messageText, caption, button, icon, defaultResult)
    End Function

End Class
