' Accepts a bound value only when it is a String that IPAddress.TryParse can read as an address,
' in IPv4 or IPv6 form. Nothing, any other type, blank text or unparseable text fails with
' resource "1080". Exceptions become a failure carrying resource "1077" and the exception text.
Imports System.Globalization
Imports System.Net
Imports System.Windows.Controls

Public Class IpAddressValidationRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty

    ''' <summary>
    ''' Validate is string is correct IP format
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="cultureInfo"></param>
    ''' <returns></returns>
    Public Overrides Function Validate(value As Object, cultureInfo As System.Globalization.CultureInfo) As ValidationResult
        Dim value_string As String = Nothing
        Dim errorMessage As String = Nothing
        Dim address As IPAddress = Nothing

        Try
            If value Is Nothing Then
                value_string = String.Empty
            ElseIf value.[GetType]() Is GetType(String) Then
                value_string = CType(value, String)
            Else
                ' The exact type check means non-string values are treated as empty and so fail
                ' below, rather than being converted.
                value_string = String.Empty
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            If String.IsNullOrEmpty(value_string) Or String.IsNullOrWhiteSpace(value_string) Or Not IPAddress.TryParse(value_string, address) Then
                ' ControlName is prefixed unconditionally here, so with the default empty name the
                ' message begins with " - ".
                errorMessage = String.Format("{0} - {1}", ControlName, Application.InteractionLayer.getResource("1080"))

                Return New ValidationResult(False, errorMessage)
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Return New ValidationResult(True, Nothing)
    End Function
End Class
