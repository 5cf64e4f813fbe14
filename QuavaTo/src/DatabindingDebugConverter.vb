' Passes a binding's value through unchanged in both directions, calling Debugger.Break first.
' Inserting this converter lets a binding be inspected in the debugger.
Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class DatabindingDebugConverter
    Implements IValueConverter


    Public Function Convert(value As Object,
                          targetType As Type,
                          parameter As Object,
                          culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        Debugger.Break()
        ' The value is returned as received, so adding or removing this converter does not change
        ' what the binding delivers.
        Return value
    End Function

    Public Function ConvertBack(value As Object,
                              targetType As Type,
                              parameter As Object,
                              culture As CultureInfo) _
                          As Object Implements IValueConverter.ConvertBack
        Debugger.Break()
        Return value
    End Function
End Class
