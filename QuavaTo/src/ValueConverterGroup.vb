' Chains IValueConverters into one converter whose Convert passes the bound value through each
' list item in order; ConvertBack is not supported.
Imports System.Windows.Data

Public Class ValueConverterGroup
    Inherits List(Of IValueConverter)
    Implements IValueConverter


    Public Function Convert(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements IValueConverter.Convert
        ' With no converters the value comes back unchanged, and every converter receives the
        ' original targetType rather than its successor's input type.
        Return Me.Aggregate(value, _
            Function(current, converter) converter.Convert(current, targetType, parameter, culture))
    End Function

    Public Function ConvertBack(value As Object, targetType As Type, parameter As Object, culture As Globalization.CultureInfo) As Object Implements IValueConverter.ConvertBack
        Throw New NotImplementedException
    End Function
End Class
