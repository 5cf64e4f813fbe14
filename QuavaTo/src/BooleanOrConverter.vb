' Combines several bound values into one Boolean by OR for a multi-binding. It returns True at the
' first Boolean True and False when none is true, and it refuses to convert back.
Imports System.Globalization
Imports System.Windows.Data

''' <summary>
''' Converts booleans into single boolean taking composite true if at least one item is true.
''' </summary>
Public Class BooleanOrConverter
    Implements IMultiValueConverter

    Public Function Convert(values() As Object, targetType As Type, parameter As Object, culture As CultureInfo) As Object Implements IMultiValueConverter.Convert
        For Each o In values
            ' Unlike the AND converter, this one does not skip other types: any non-Boolean item,
            ' including Nothing or an unset binding value, raises an ApplicationException.
            If Not TypeOf o Is Boolean Then
                Throw New ApplicationException("BooleanOrConverter only accepts boolean as datatype")
            End If
            If CBool(o) Then
                Return True
            End If
        Next
        ' Reached only when every item was a Boolean False or the array was empty.
        Return False
    End Function

    Public Function ConvertBack(value As Object, targetTypes() As Type, parameter As Object, culture As CultureInfo) As Object() Implements IMultiValueConverter.ConvertBack
        Throw New NotSupportedException("BooleanOrConverter is a OneWay converter.")
    End Function
End Class
