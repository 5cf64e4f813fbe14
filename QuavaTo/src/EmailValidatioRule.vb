' Checks that a bound value is text whose length lies within MinLen..MaxLen and that matches an
' e-mail pattern. Length is checked before the pattern, and each step returns a failed result as
' soon as it trips, with ControlName prefixed to the message when set. Exceptions during
' conversion or the length check, and a pattern match that exceeds its time limit, yield a failure
' built from resource "1077" and the exception text.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Windows.Controls

Public Class EmailValidatioRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty
    ''' <summary>
    ''' Both bounds are inclusive; the defaults 0 and Integer.MaxValue leave only the empty and
    ''' whitespace checks in effect.
    ''' </summary>
    Public Property MinLen As Integer = 0
    Public Property MaxLen As Integer = Integer.MaxValue

    ''' <summary>
    ''' Check if input is an email
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="cultureInfo"></param>
    ''' <returns></returns>
    Public Overrides Function Validate(value As Object, cultureInfo As System.Globalization.CultureInfo) As ValidationResult
        Dim value_string As String = Nothing
        Dim errorMessage As String = Nothing

        Try
            ' Unlike the sibling rules there is no Nothing branch; CType turns Nothing into
            ' Nothing, which the empty check below rejects.
            value_string = CType(value, String)
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            If (String.IsNullOrEmpty(value_string) OrElse String.IsNullOrWhiteSpace(value_string) OrElse (value_string.Length < MinLen Or value_string.Length > MaxLen)) Then
                ' Resource "1078" is used as a format string that receives MinLen as {0} and
                ' MaxLen as {1}.
                errorMessage = String.Format(Application.InteractionLayer.getResource("1078"), MinLen.ToString(), MaxLen.ToString())

                If ControlName <> String.Empty Then
                    errorMessage = String.Format("{0} - {1}", ControlName, errorMessage)
                End If

                Return New ValidationResult(False, errorMessage)
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            ' The match ignores case and is limited to 250 ms. Only a timeout is caught here, so
            ' other exceptions from this call reach the caller.
            If Not Regex.IsMatch(value_string, "^(?("")("".+?(?<!\\)""@)|(([0-9a-z]((\.(?!\.))|[-!#\$%&'\*\+/=\?\^`\{\}\|~\w])*)(?<=[0-9a-z])@))(?(\[)(\[(\d{1,3}\.){3}\d{1,3}\])|(([0-9a-z][-\w]*[0-9a-z]*\.)+[a-z0-9][\-a-z0-9]{0,22}[a-z0-9]))$", RegexOptions.IgnoreCase, TimeSpan.FromMilliseconds(250)) Then
                errorMessage = Application.InteractionLayer.getResource("1079")

                If ControlName <> String.Empty Then
                    errorMessage = String.Format("{0} - {1}", ControlName, errorMessage)
                End If

                Return New ValidationResult(False, errorMessage)
            End If
        Catch ex As RegexMatchTimeoutException
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Return New ValidationResult(True, Nothing)
    End Function
End Class
