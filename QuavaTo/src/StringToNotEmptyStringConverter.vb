Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

''' <summary>
''' WPF binding converter that shows a placeholder for blank text in one direction and passes edits
''' back untouched.
''' </summary>
Public Class StringToNotEmptyStringConverter
    Implements IValueConverter


    Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.Convert
        ' A non-string bound value goes through VB conversion to String, and a value that
        ' conversion cannot handle throws here instead of showing the placeholder.
        Dim strValue As String = CType(value, String)
        ' Nothing, empty text and whitespace-only text show "---". Any other text passes
        ' unchanged, surrounding spaces included.
        If strValue Is Nothing _
                Or String.IsNullOrEmpty(strValue) _
                Or String.IsNullOrWhiteSpace(strValue) Then
            Return "---"
        End If


        Return strValue
    End Function

    Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        ' No reverse mapping is done, so a "---" sent back from the target reaches the source as
        ' that literal text.
        Return value

    End Function
End Class
