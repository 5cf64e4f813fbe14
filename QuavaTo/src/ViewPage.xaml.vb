' Code-behind for the device page. On load it creates a ViewModelPage as the DataContext, sets the
' device label and gives the embedded WebBrowser an ObjectForScriptingHelper that page scripts can
' call. LoadCompleted reports the finished page to the view model. The minus and plus buttons step
' a zoom percentage by 10 and apply it through the browser's COM optical-zoom command.
Imports Common
Imports log4net
Imports System.Reflection
Imports System.Windows
Imports System.Windows.Controls
Imports System.Runtime.InteropServices
Imports System.Windows.Navigation

Public Class ViewPage
    Private ReadOnly _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)
    Private _viewModel As ViewModelPage
    ''' <summary>
    ''' Service id passed to QueryService to obtain the browser's IWebBrowser2 from the current
    ''' document.
    ''' </summary>
    Private Shared ReadOnly SID_SWebBrowserApp As New Guid("0002DF05-0000-0000-C000-000000000046")

    Private Sub ViewChannel_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelPage()
            Me.DataContext = _viewModel

            LabelDevice.Content = Application.InteractionLayer.getResource("159")

            Dim scriptingHelper = New ObjectForScriptingHelper(Me)
            WebBrowser.ObjectForScripting = scriptingHelper


        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub

    Private Sub WebBrowser_LoadCompleted(sender As Object, e As NavigationEventArgs) Handles WebBrowser.LoadCompleted
        Try
            ' _viewModel is created in the Loaded handler; this flag tells it the browser page has
            ' finished loading.
            _viewModel.BrowserLoadCompleted = True
        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub

    ''' <summary>
    ''' Zoom in percent, starting at 100.
    ''' </summary>
    Private _zoomValue As Integer = 100
    Private Sub zoom()
        Try
            Dim p As IServiceProvider
            p = Nothing
            If WebBrowser.Document IsNot Nothing Then
                p = WebBrowser.Document
            End If
            Dim brow As SHDocVw.IWebBrowser2
            Dim browserType As Type = GetType(SHDocVw.IWebBrowser2)
            ' The document's COM object is queried for the browser service using the IWebBrowser2
            ' interface GUID.
            brow = p.QueryService(SID_SWebBrowserApp, browserType.GUID)
            ' ExecWB applies _zoomValue as optical zoom without prompting; for example, one minus
            ' click from 100 applies 90.
            brow.ExecWB(SHDocVw.OLECMDID.OLECMDID_OPTICAL_ZOOM, SHDocVw.OLECMDEXECOPT.OLECMDEXECOPT_DONTPROMPTUSER, _zoomValue, IntPtr.Zero)
        Catch ex As Exception
            _log.Error($"{ Utility.whoIAm(MethodBase.GetCurrentMethod()) } {ex.Message}{ vbCrLf }{ ex.StackTrace }")
        End Try
    End Sub
    Private Sub ButtonMinus_Click(sender As Object, e As EventArgs) Handles ButtonMinus.Click
        ' The floor is 10: from 20 a click gives 10, and at 10 the value stays the same but zoom
        ' is applied again.
        If _zoomValue > 10 Then _zoomValue -= 10
        zoom()
    End Sub
    Private Sub ButtonPlus_Click(sender As Object, e As EventArgs) Handles ButtonPlus.Click
        _zoomValue += 10
        zoom()
    End Sub

    ''' <summary>
    ''' COM service-provider interface based on IUnknown; the browser document is cast to it so
    ''' QueryService can be called.
    ''' </summary>
    <ComImport(), Guid("6d5140c1-7436-11ce-8034-00aa006009fa"), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)>
    Friend Interface IServiceProvider
        Function QueryService(ByRef guidService As Guid, ByRef riid As Guid) As <MarshalAs(UnmanagedType.IUnknown)> Object
    End Interface
End Class
