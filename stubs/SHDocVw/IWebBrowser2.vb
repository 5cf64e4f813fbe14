' Stand-in for SHDocVw.IWebBrowser2, the web browser's COM interface, declared for the one member the program
' calls, ExecWB. COM calls it by its slot in the interface's table, so every member before it (from IWebBrowser,
' IWebBrowserApp and IWebBrowser2, in their declared order after IDispatch) holds its place here with a
' placeholder that is never called.

Imports System.Runtime.InteropServices

<ComImport(), Guid("D30C1661-CDAF-11D0-8A3E-00C04FC9E26E"), InterfaceType(ComInterfaceType.InterfaceIsDual)>
Public Interface IWebBrowser2

    ' IWebBrowser
    Sub GoBack()
    Sub GoForward()
    Sub GoHome()
    Sub GoSearch()
    Sub Navigate()
    Sub Refresh()
    Sub Refresh2()
    Sub [Stop]()
    Sub get_Application()
    Sub get_Parent()
    Sub get_Container()
    Sub get_Document()
    Sub get_TopLevelContainer()
    Sub get_Type()
    Sub get_Left()
    Sub put_Left()
    Sub get_Top()
    Sub put_Top()
    Sub get_Width()
    Sub put_Width()
    Sub get_Height()
    Sub put_Height()
    Sub get_LocationName()
    Sub get_LocationURL()
    Sub get_Busy()

    ' IWebBrowserApp
    Sub Quit()
    Sub ClientToWindow()
    Sub PutProperty()
    Sub GetProperty()
    Sub get_Name()
    Sub get_HWND()
    Sub get_FullName()
    Sub get_Path()
    Sub get_Visible()
    Sub put_Visible()
    Sub get_StatusBar()
    Sub put_StatusBar()
    Sub get_StatusText()
    Sub put_StatusText()
    Sub get_ToolBar()
    Sub put_ToolBar()
    Sub get_MenuBar()
    Sub put_MenuBar()
    Sub get_FullScreen()
    Sub put_FullScreen()

    ' IWebBrowser2
    Sub Navigate2()
    Sub QueryStatusWB()

    ''' <summary>
    ''' Runs a command (cmdID) on the browser; pvaIn carries its argument, pvaOut its result.
    ''' </summary>
    Sub ExecWB(cmdID As OLECMDID, cmdexecopt As OLECMDEXECOPT, <[In]> ByRef pvaIn As Object, <[In], Out> ByRef pvaOut As Object)

End Interface
