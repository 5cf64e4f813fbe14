''' <summary>
''' The item template of the project window's menu list: shows the entry's description.
''' </summary>
Public Class Accordion
End Class
