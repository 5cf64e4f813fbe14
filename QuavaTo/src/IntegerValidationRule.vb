' Accepts a bound value only when its string form is non-blank and parses as a 32-bit Integer; the
' parsed number itself is discarded. Each rejection returns resource "1083", prefixed with
' ControlName when one is set. Exceptions during conversion or checking become a failure carrying
' resource "1077" plus the exception text.
Imports System.Globalization
Imports System.Windows.Controls

Public Class IntegerValidationRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty

    ''' <summary>
    ''' Validate is string is numeric
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="cultureInfo"></param>
    ''' <returns></returns>
    Public Overrides Function Validate(value As Object, cultureInfo As System.Globalization.CultureInfo) As ValidationResult
        Dim value_string As String = Nothing
        Dim value_number As Integer  'useless dim, just satisfies TryParse
        Dim errorMessage As String = Nothing

        Try
            If value Is Nothing Then
                value_string = String.Empty
            Else
                value_string = CType(value, String)
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            ' Both tests must pass. IsNumeric accepts "1.5" but Integer.TryParse rejects it, and
            ' "3000000000" fails TryParse by overflow, so only whole numbers within Integer range
            ' get through.
            If String.IsNullOrEmpty(value_string) OrElse String.IsNullOrWhiteSpace(value_string) OrElse Not IsNumeric(value_string) OrElse Not Integer.TryParse(value_string, value_number) Then
                errorMessage = Application.InteractionLayer.getResource("1083")

                If ControlName <> String.Empty Then
                    errorMessage = String.Format("{0} - {1}", ControlName, errorMessage)
                End If

                Return New ValidationResult(False, errorMessage)
            End If

        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Return New ValidationResult(True, Nothing)
    End Function
End Class
