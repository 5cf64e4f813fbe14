Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

''' <summary>
''' Convert a string into a 7 character string
''' </summary>
Public Class StringToString10Converter
    Implements IValueConverter

    ''' <summary>
    ''' Convert from string to its first 7 characters followed by "...", when it is at least 7 characters long.
    ''' </summary>
    ''' <param name="value">string to be converted</param>
    ''' <param name="targetType"></param>
    ''' <param name="parameter"></param>
    ''' <param name="culture"></param>
    ''' <returns></returns>
    Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' Values that are not strings are converted to text first, so numbers are shortened as
        ' well.
        Dim strValue As String = CType(value, String)
        ' IsNullOrWhiteSpace alone covers all three tests. Text made only of whitespace shows
        ' blank.
        If strValue Is Nothing _
                Or String.IsNullOrEmpty(strValue) _
                Or String.IsNullOrWhiteSpace(strValue) Then
            Return String.Empty
        End If

        ' Text shorter than 7 characters is returned unchanged. Text of exactly 7 characters still
        ' gets "...", so "ABCDEFG" gives "ABCDEFG...", and so does "ABCDEFGHIJ".
        If strValue.Length < 7 Then
            Return strValue
        End If

        Return String.Format("{0}...", strValue.Substring(0, 7))
    End Function

    Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return value

    End Function
End Class
