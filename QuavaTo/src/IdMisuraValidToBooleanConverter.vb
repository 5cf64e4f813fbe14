Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

''' <summary>
''' Only the measurement ids -99 and -1 are treated as invalid. Every other id, including 0, counts
''' as valid.
''' </summary>
Public Class IdMisuraValidToBooleanConverter
    Implements IValueConverter

    ''' <summary>
    ''' Converts a measurement id into a boolean: false when it is missing
    ''' or one of the invalid ids (-99, -1), true otherwise.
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
        If value IsNot Nothing Then
            ' CLng accepts numbers and numeric text, and rounds fractions first, so -1.2 becomes
            ' -1 and gives False. Text that is not a number throws.
            Select Case CLng(value)
                Case -99, -1
                    Return False
                Case Else
                    Return True
            End Select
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
