Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class NodeModbusVisibilityValueConverter
    Implements IMultiValueConverter


    ''' <summary>
    ''' macro convertitore che a partire da CommunicationType e NodeModbus ritorna "---" se la communication type va disattivata
    ''' altrimenti il NodeModbus come testo
    ''' </summary>
    ''' <param name="values">CommunicationType and modBusNode</param>
    ''' <param name="targetType"></param>
    ''' <param name="parameter"></param>
    ''' <param name="culture"></param>
    ''' <returns></returns>
    Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert
        ' While either input is still unset during binding setup, the result is False rather than
        ' text.
        If values Is Nothing OrElse
           values(0) Is DependencyProperty.UnsetValue OrElse
           values(1) Is DependencyProperty.UnsetValue Then
            Return False
        ElseIf CByte(values(0)) = 2 Then
            Return "---"
        Else
            ' CLng requires a numeric node value. Fractions are rounded before being turned into
            ' text.
            Return CLng(values(1)).ToString()
        End If
    End Function

    Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New NotSupportedException("ConvertBack should never be called")
    End Function
End Class
