' Lets a Color value drive a Brush property by wrapping it in a new SolidColorBrush, and reads the
' Color back out of such a brush on the reverse path.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data
Imports System.Windows.Media

Public Class ColorToBrushConverter
    Implements IValueConverter


    Public Function Convert(value As Object,
                          targetType As Type,
                          parameter As Object,
                          culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        ' Each conversion creates a new brush instance rather than reusing one.
        Return New SolidColorBrush(CType(value, Color))
    End Function

    Public Function ConvertBack(value As Object,
                              targetType As Type,
                              parameter As Object,
                              culture As CultureInfo) _
                          As Object Implements IValueConverter.ConvertBack
        Return TryCast(value, SolidColorBrush).Color
    End Function
End Class
