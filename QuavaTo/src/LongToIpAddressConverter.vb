' Converts between a numeric value and IP address text using Common.Utility.fromLongToIp and
' fromIpToLong. Non-numeric input displays as an empty string, and a failed reverse conversion
' also yields an empty string.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class LongToIpAddressConverter
    Implements System.Windows.Data.IValueConverter


    Public Function Convert(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.Convert
        ' IsNumeric also accepts numeric strings, which CLng converts before the utility call.
        If IsNumeric(value) Then
            Return Common.Utility.fromLongToIp(CLng(value))
        Else
            Return String.Empty
        End If


    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IValueConverter.ConvertBack
        Dim longVal As String = String.Empty
        Try
            ' The result is held in a String variable, so the binding receives text. Any exception
            ' thrown during the call yields an empty string instead.
            longVal = Common.Utility.fromIpToLong(CStr(value))
        Catch ex As Exception
            longVal = String.Empty
        End Try

        Return longVal
    End Function
End Class
