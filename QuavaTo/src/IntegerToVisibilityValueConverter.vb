Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

''' <summary>
''' Convert an integer into an equivalent visibility value
''' </summary>
Public Class IntegerToVisibilityValueConverter
    Implements IValueConverter


    ''' <summary>
    ''' Converts an integer value into equivalent visibility value.
    ''' </summary>
    ''' <param name="value">The value produced by the binding source.</param>
    ''' <param name="targetType">The type of the binding target property.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to use in the converter.</param>
    ''' <returns>A converted value.</returns>
    Public Function Convert(value As Object,
                            targetType As Type,
                            parameter As Object,
                            culture As CultureInfo) _
                        As Object Implements IValueConverter.Convert
        If value Is Nothing Then
            Return Visibility.Collapsed
        Else
            ' Only 1 is Visible. Zero, any other number and Nothing collapse the element, so it
            ' also takes no layout space.
            Return If(CType(value, Integer) = 1, Visibility.Visible, Visibility.Collapsed)
        End If
    End Function

    ''' <summary>
    ''' Converts a visibility value back into an integer: 1 when the value is 0, 0 otherwise.
    ''' </summary>
    ''' <param name="value">The value that is produced by the binding target.</param>
    ''' <param name="targetType">The type to convert to.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to be used in the converter.</param>
    ''' <returns></returns>
    Public Function ConvertBack(value As Object,
                                targetType As Type,
                                parameter As Object,
                                culture As CultureInfo) _
                            As Object Implements IValueConverter.ConvertBack
        ' A target value of Nothing writes 0 back to the source.
        If value Is Nothing Then
            Return 0
        Else
            ' Visibility.Visible has the underlying value 0. A Visible target therefore writes 1,
            ' and Hidden or Collapsed write 0, which mirrors Convert.
            Return If(CType(value, Byte) = 0, 1, 0)
        End If
    End Function
End Class
