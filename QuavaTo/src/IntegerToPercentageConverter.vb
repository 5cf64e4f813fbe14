Imports System.Globalization
Imports System.Windows.Data

Public Class IntegerToPercentageConverter
    Implements IValueConverter

    Public Function Convert(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.Convert


        ' Zero is shown without a percent sign. For example, 25 gives "25%" and 0 gives "0". The
        ' text comes from the value's own ToString.
        If CType(value, Integer) <> 0 Then
            Return String.Format("{0}%", value.ToString())
        End If

        Return value.ToString()

    End Function

    ''' <summary>
    ''' Always throws a NotImplemented exception because the conversion is unidirectional
    ''' from source to target and this method should never be called.
    ''' </summary>
    ''' <param name="value">The value that is produced by the binding target.</param>
    ''' <param name="targetType">The type to convert to.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to be used in the converter.</param>
    ''' <returns></returns>
    Public Function ConvertBack(value As Object, targetType As Type,
        parameter As Object, culture As System.Globalization.CultureInfo) _
        As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
