' Formats a bound value for display by appending, in parentheses, the text that
' Application.InteractionLayer.getResource returns for key "983". Nothing becomes an empty string,
' and converting back passes the value through.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class DefaultToDefaultParameter
    Implements IValueConverter

    Function Convert(ByVal value As Object,
                      ByVal targetType As Type,
                      ByVal parameter As Object,
                      ByVal culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert 'always returns default parameter value format
        If value IsNot Nothing Then
            ' For example, a value of 5 becomes "5 (" followed by that resource text and ")". The
            ' text is fetched again on every conversion.
            Return String.Format("{0} ({1})", value.ToString(), Application.InteractionLayer.getResource("983"))
        Else
            Return String.Empty
        End If
    End Function

    Public Function ConvertBack(ByVal value As Object,
                                ByVal targetType As Type,
                                ByVal parameter As Object,
                                ByVal culture As CultureInfo) _
                            As Object Implements IValueConverter.ConvertBack
        ' The target text is returned as it is, with the appended suffix still in it.
        Return value
    End Function

End Class
