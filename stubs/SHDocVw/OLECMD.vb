' Stand-in for the SHDocVw enums OLECMDID and OLECMDEXECOPT (command ids and options of IWebBrowser2.ExecWB), with
' the members the program uses.

Public Enum OLECMDID
    OLECMDID_OPTICAL_ZOOM = 63
End Enum

Public Enum OLECMDEXECOPT
    OLECMDEXECOPT_DONTPROMPTUSER = 2
End Enum
