Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class NumRevisionToStringConverter
    Implements IValueConverter

    ''' <summary>
    ''' Convert from Long NumRevision to String format
    ''' </summary>
    ''' <param name="value">NumRevision in Integer format</param>
    ''' <param name="targetType"></param>
    ''' <param name="parameter"></param>
    ''' <param name="culture"></param>
    ''' <returns></returns>
    Function Convert(ByVal value As Object,
                      ByVal targetType As Type,
                      ByVal parameter As Object,
                      ByVal culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        ' Negative revision numbers show blank. Zero and above show as text, so 0 gives "0" and 3
        ' gives "3". CLng requires a numeric value.
        If CLng(value) < 0 Then
            Return String.Empty
        Else
            Return value.ToString()
        End If
    End Function

    Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        ' The text is returned as received from the target.
        Return value
    End Function
End Class
