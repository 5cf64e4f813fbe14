Imports System.Globalization
Imports System.Windows.Data

Public Class BooleanToIntegerConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.Convert


        ' True maps to 1 and False to 0, returned as a boxed Integer.
        If CType(value, Boolean) = True Then
            Return 1
        Else
            Return 0
        End If


    End Function

    ''' <summary>
    ''' Converts an integer back into a boolean: false when 0, true otherwise.
    ''' </summary>
    ''' <param name="value">The value that is produced by the binding target.</param>
    ''' <param name="targetType">The type to convert to.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to be used in the converter.</param>
    ''' <returns></returns>
    Public Function ConvertBack(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.ConvertBack

        ' Any non-zero integer gives True. A target value of 7 is written back as True and would
        ' show again as 1.
        If CType(value, Integer) = 0 Then
            Return False
        Else
            Return True
        End If


    End Function
End Class
