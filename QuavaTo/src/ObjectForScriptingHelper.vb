' Lets page script trigger a device command. It reads an indicator from a semicolon-separated
' string, looks up the matching command for the window's ViewModelPage device and user culture,
' and asks that view model to run it. Missing commands and all exceptions are logged and never
' reach the caller.
Imports System.Reflection
Imports System.Security.Permissions
Imports System.Windows
Imports log4net
Imports Common

<PermissionSet(SecurityAction.Demand, Name:="FullTrust")>
<System.Runtime.InteropServices.ComVisibleAttribute(True)>
Public Class ObjectForScriptingHelper
    Private _extWin As Window = Nothing
    Private Shared _log As ILog = log4net.LogManager.GetLogger(Reflection.MethodBase.GetCurrentMethod.DeclaringType)

    Public Sub New(winPage As Window)
        _extWin = winPage
    End Sub

    Public Sub InvokeMeFromJavascript(jsscript As String)
        Dim indicator As Integer = -1
        Dim areaIndex As Integer = -1
        Dim command As Integer = -1

        Dim commandToExec As Command = Nothing
        Dim vm As ViewModelPage = Nothing

        Try
            If Not String.IsNullOrEmpty(jsscript) Then
                ' Fields are name=value pairs read by position, and only the fourth (indicator) is
                ' used; "a;b=1;c=2;d=7" gives 7. A string with fewer than four fields throws into
                ' the log. A value that does not parse becomes 0, not -1, because TryParse sets
                ' its result to 0 on failure.
                Integer.TryParse(jsscript.Split(";"c)(3).Split("="c)(1), indicator)
                Integer.TryParse(jsscript.Split(";"c)(2).Split("="c)(1), areaIndex)
                Integer.TryParse(jsscript.Split(";"c)(1).Split("="c)(1), command)

                If Not _extWin.DataContext Is Nothing Then
                    vm = CType(_extWin.DataContext, ViewModelPage)

                    commandToExec = Model.selectComandoByIdComando(vm.Device.IdDispositivo, indicator, vm.User.Culture)
                    If commandToExec Is Nothing Then
                        _log.Error(String.Format("{0} {1}{2}", Utility.whoIAm(MethodBase.GetCurrentMethod), "No command to exec for indicator: ", indicator))
                    Else
                        vm.ExecCommand(commandToExec)
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub
End Class
