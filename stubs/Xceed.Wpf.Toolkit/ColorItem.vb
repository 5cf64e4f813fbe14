' Stand-in for Xceed.Wpf.Toolkit.ColorItem: a colour with its name, as listed by a colour picker.

Public Class ColorItem

    Public Sub New(color As Color?, name As String)
        Me.Color = color
        Me.Name = name
    End Sub

    Public Property Color As Color?
    Public Property Name As String

End Class
