' Accepts a value whose text is non-blank and whose length lies between MinLen and MaxLen
' inclusive. Strings are checked directly and ComboboxListValue items by their Value; Nothing and
' any other type are treated as empty and fail. Failure messages come from resource "1078"
' formatted with the bounds, prefixed by ControlName when set.
Imports System.Globalization
Imports System.Windows.Controls

Public Class StringValidationRule
    Inherits ValidationRule

    Public Property ControlName As String = String.Empty
    Public Property MinLen As Integer = 0
    ''' <summary>
    ''' With this default maximum, a failure message shows 2147483647 as the upper bound.
    ''' </summary>
    Public Property MaxLen As Integer = Integer.MaxValue

    ''' <summary>
    ''' Validate if string length is between MinLen and MaxLen (included)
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
            ElseIf value.[GetType]() Is GetType(String) Then
                value_string = CType(value, String)
            ElseIf value.[GetType]() Is GetType(ComboboxListValue) Then
                value_string = DirectCast(value, ComboboxListValue).Value
            Else
                value_string = String.Empty
            End If
        Catch ex As Exception
            errorMessage = String.Format("{0} {1}", Application.InteractionLayer.getResource("1077"), ex.Message)

            Return New ValidationResult(False, errorMessage)
        End Try

        Try
            ' Blank text fails even with MinLen 0. With MinLen 3 and MaxLen 5, "abc" and "abcde"
            ' pass, while "ab" and "abcdef" fail.
            If String.IsNullOrEmpty(value_string) OrElse String.IsNullOrWhiteSpace(value_string) OrElse (value_string.Length < MinLen Or value_string.Length > MaxLen) Then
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

        Return New ValidationResult(True, Nothing)
    End Function
End Class
