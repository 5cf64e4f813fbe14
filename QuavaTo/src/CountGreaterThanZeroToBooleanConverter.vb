' Turns a bound count into a Boolean for one-way bindings, giving True only when the value,
' converted to Integer, is above zero. Converting back throws NotSupportedException.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class CountGreaterThanZeroToBooleanConverter
    Implements IValueConverter


    Public Function Convert(value As Object,
                          targetType As Type,
                          parameter As Object,
                          culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        ' Zero and negative values both give False; for example, 3 gives True while 0 and -2 give
        ' False.
        If CType(value, Integer) > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function ConvertBack(value As Object,
                              targetType As Type,
                              parameter As Object,
                              culture As CultureInfo) _
                          As Object Implements IValueConverter.ConvertBack
        Throw New NotSupportedException()
    End Function
End Class
