''' <summary>
''' The program's start.
''' </summary>
Class Application

End Class
