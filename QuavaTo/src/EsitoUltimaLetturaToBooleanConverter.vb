Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

''' <summary>
''' Maps the outcome code of the last reading to a boolean for bindings. Only code 1 counts as True.
''' </summary>
Public Class EsitoUltimaLetturaToBooleanConverter
    Inherits System.Object
    Implements IValueConverter


    ''' <summary>
    ''' Converts the outcome of the last reading into a boolean:
    ''' true when the value is 1, false otherwise or when it is missing.
    ''' </summary>
    ''' <param name="value">The value produced by the binding source.</param>
    ''' <param name="targetType">The type of the binding target property.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to use in the converter.</param>
    ''' <returns>A converted value.</returns>
    Public Function Convert(ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo) As Object Implements IValueConverter.Convert
        If value Is Nothing Then
            Return False
        ElseIf CType(value, Byte) = 1 Then
            Return True
        Else
            Return False
        End If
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
    Public Function ConvertBack(ByVal value As Object,
        ByVal targetType As Type,
        ByVal parameter As Object,
        ByVal culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException()
    End Function
End Class
