' Reduces a multi-binding's values to one Boolean. It gives False for a null array, for any
' COMMUNICATION_STATUS item whose numeric value is not 1, or for any Boolean False, and True
' otherwise; converting back throws.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class IsEnabledTrendConverter
    Implements System.Windows.Data.IMultiValueConverter

    Public Function Convert(ByVal values() As Object, ByVal targetType As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object Implements System.Windows.Data.IMultiValueConverter.Convert
        If values Is Nothing Then
            Return False
        End If
        For Each o In values
            ' Items of other types are ignored, so an empty array or one holding only such items
            ' gives True. For example, a status of 1 with True gives True, while a status of 0
            ' gives False.
            If TypeOf o Is Common.Constants.COMMUNICATION_STATUS AndAlso CByte(o) <> 1 Then
                Return False
            End If
            If TypeOf o Is Boolean AndAlso CBool(o) = False Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Function ConvertBack(ByVal value As Object, ByVal targetTypes() As System.Type, ByVal parameter As Object, ByVal culture As System.Globalization.CultureInfo) As Object() Implements System.Windows.Data.IMultiValueConverter.ConvertBack
        Throw New System.NotSupportedException("ConvertBack should never be called")
    End Function
End Class
