Imports System.Globalization
Imports System.Text
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Data

Public Class ErrorToMessageConverter
    Implements IValueConverter

    ''' <summary>
    ''' Converts a collection of ValidationErrors to a concatenated string. 
    ''' </summary>
    ''' <param name="value">The value produced by the binding source.</param>
    ''' <param name="targetType">The type of the binding target property.</param>
    ''' <param name="parameter">The converter parameter to use.</param>
    ''' <param name="culture">The culture to use in the converter.</param>
    ''' <returns>A converted value.</returns>
    Function Convert(ByVal value As Object,
                      ByVal targetType As Type,
                      ByVal parameter As Object,
                      ByVal culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        Dim sb As StringBuilder = New StringBuilder()

        ' The value must be an enumerable of ValidationError, such as Validation.Errors. Each
        ' ErrorContent goes on its own line, so the text ends with a line break. An empty
        ' collection gives an empty string.
        For Each err As ValidationError In (CType(value, System.Collections.IEnumerable))
            sb.AppendLine(err.ErrorContent.ToString())
        Next
        Return sb.ToString()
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
                      ByVal culture As CultureInfo) _
                      As Object Implements IValueConverter.ConvertBack

        Throw New NotImplementedException()
    End Function
End Class
