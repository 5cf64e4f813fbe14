' Rejects a bound value that is missing, empty or only whitespace, and accepts anything else. The
' value is first converted to a string. Any exception during conversion or checking becomes a
' failed result whose message joins resource "1077" with the exception text.
Imports System.Globalization
Imports System.Windows.Controls

Public Class ComboBoxValidationRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty

    ''' <summary>
    ''' Validate is string is not empty
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="cultureInfo"></param>
    ''' <returns></returns>
    Public Overrides Function Validate(value As Object, cultureInfo As System.Globalization.CultureInfo) As ValidationResult
        Dim value_string As String = Nothing
        Dim errorMessage As String = Nothing

        Try
            If value Is Nothing Then
                value_string = String.Empty
            Else
                ' CType uses VB string conversion, so a non-string value such as the Integer 5
                ' becomes "5" and passes; a value that cannot convert throws and is caught below.
                value_string = CType(value, String)
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            If (String.IsNullOrEmpty(value_string) OrElse String.IsNullOrWhiteSpace(value_string)) Then
                ' When ControlName is empty the message stays Nothing, so the result is invalid
                ' with no error content.
                If ControlName <> String.Empty Then
                    errorMessage = String.Format("{0} - {1}", ControlName, Application.InteractionLayer.getResource("1081"))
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
