' Accepts a bound value only when it is a non-blank numeric string whose Integer value lies
' between 1 and 255 inclusive. Out-of-range or non-numeric input returns resource "1082", prefixed
' with ControlName when set. Exceptions during conversion or checking become a failure carrying
' resource "1077" and the exception text.
Imports System.Globalization
Imports System.Windows.Controls

Public Class NodeModbusValidationRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty

    ''' <summary>
    '''     Validate if input is INTEGER, not empty and between 1 and 255 (Modbus restrictions)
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
                value_string = CType(value, String)
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            ' IsNumeric runs first, so letters never reach Integer.Parse. Text such as "1.5"
            ' passes IsNumeric, then makes Integer.Parse throw, and lands in the Catch below with
            ' the "1077" message instead of "1082". As examples, "0" and "256" fail the range
            ' while "1" and "255" pass.
            If String.IsNullOrEmpty(value_string) OrElse String.IsNullOrWhiteSpace(value_string) OrElse Not IsNumeric(value_string) OrElse Integer.Parse(value_string) < 1 OrElse Integer.Parse(value_string) > 255 Then
                errorMessage = Application.InteractionLayer.getResource("1082")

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
