''' <summary>
''' ViewProject.xaml declares one of these as a window resource (x:Key ToggleColorConverter), and no
''' binding uses it, so it has no member of its own.
''' </summary>
Public Class ToggleColorConverter
End Class
