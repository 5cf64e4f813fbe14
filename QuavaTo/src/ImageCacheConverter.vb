' Loads an image from a bound file path into a BitmapImage that is fully read at load time. When
' the file does not exist it falls back to an empty BitmapImage, and the reverse direction throws.
Imports System.Globalization
Imports System.IO
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Media.Imaging

Public Class ImageCacheConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        Dim fileName As String = DirectCast(value, String)
        ' File.Exists returns False for Nothing or an empty path, so those inputs also take the
        ' empty-image branch.
        If File.Exists(fileName) Then
            Dim bmp As New BitmapImage()
            bmp.BeginInit()
            ' OnLoad reads the whole file during EndInit, so the image does not keep the file open
            ' after conversion.
            bmp.CacheOption = BitmapCacheOption.OnLoad
            bmp.UriSource = New Uri(fileName)
            bmp.EndInit()
            Return bmp
        End If
        Return New BitmapImage()
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException("Not implemented.")
    End Function

End Class
