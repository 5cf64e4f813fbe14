' Combines several bound values into one Boolean by AND for a multi-binding. The loop returns
' False at the first item that is a Boolean False, and True otherwise.
Imports System.Globalization
Imports System.Windows.Data

''' <summary>
''' Converts booleans into single boolean taking composite true if every item is true.
''' </summary>
Public Class BooleanAndConverter
    Implements IMultiValueConverter

    Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert
        ' Items that are not Boolean, such as unset binding values, are skipped rather than
        ' rejected. An empty array, or one holding no Booleans, therefore gives True.
        For Each o In values
            If TypeOf o Is Boolean AndAlso CBool(o) = False Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New NotSupportedException("BooleanAndConverter is a OneWay converter.")
    End Function
End Class
