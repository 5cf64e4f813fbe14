Imports System.Globalization
Imports System.Windows.Data

Public Class IntegerToBooleanConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.Convert


        ' Any non-zero value gives True, negative ones included. For example, -1 and 5 both give
        ' True.
        If CType(value, Integer) = 0 Then
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Converts a boolean back into an integer: 1 when true, 0 otherwise.
    ''' </summary>
    ''' <param name="value">The value that is produced by the binding target.</param>
    ''' <param name="targetType">The type to convert to.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to be used in the converter.</param>
    ''' <returns></returns>
    Public Function ConvertBack(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.ConvertBack


        ' True is written back as 1. A source value of 5 therefore becomes 1 after a round trip
        ' through the target.
        If CType(value, Boolean) = True Then
            Return 1
        Else
            Return 0
        End If


    End Function
End Class
