Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class InverseBooleanConverter
    Implements System.Windows.Data.IValueConverter

    ''' <summary>
    ''' Inverts a boolean value; any other value gives false.
    ''' </summary>
    ''' <param name="value">The value produced by the binding source.</param>
    ''' <param name="targetType">The type of the binding target property.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to use in the converter.</param>
    ''' <returns>A converted value.</returns>
    Public Function Convert(ByVal value As Object,
                            ByVal targetType As Type,
                            ByVal parameter As Object,
                            ByVal culture As CultureInfo) _
                        As Object Implements IValueConverter.Convert
        ' A value that is not Boolean, including Nothing from a Boolean? source, gives False
        ' rather than True.
        If TypeOf value Is Boolean Then
            ' Not on a boxed Boolean is resolved at run time and gives the inverted Boolean.
            Return Not value
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Inverts the boolean value back; any other value gives false.
    ''' </summary>
    ''' <param name="value">The value that is produced by the binding target.</param>
    ''' <param name="targetType">The type to convert to.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to be used in the converter.</param>
    ''' <returns></returns>
    Public Function ConvertBack(ByVal value As Object,
                                ByVal targetType As Type,
                                ByVal parameter As Object,
                                ByVal culture As CultureInfo) _
                            As Object Implements IValueConverter.ConvertBack
        ' The same mapping applies here, so a two-way binding writes the inverse back to the
        ' source.
        If TypeOf value Is Boolean Then
            Return Not value
        Else
            Return False
        End If
    End Function
End Class
