Imports System.Globalization
Imports System.Windows
Imports System.Windows.Data

Public Class IdToStringConverter
    Implements IValueConverter

    ''' <summary>
    ''' Convert many rules id from Integer to String 
    ''' if Id correspond to a default uninitialized or new value id it will be counverted to an empty string
    ''' </summary>
    ''' <param name="value"></param>
    ''' <param name="targetType"></param>
    ''' <param name="parameter"></param>
    ''' <param name="culture"></param>
    ''' <returns></returns>
    Function Convert(ByVal value As Object,
                      ByVal targetType As Type,
                      ByVal parameter As Object,
                      ByVal culture As CultureInfo) _
                      As Object Implements IValueConverter.Convert
        ' Id 0 marks an uninitialized or new item and is shown blank. CInt turns Nothing into 0,
        ' so Nothing is blank too. Text that is not a number throws.
        If CInt(value) = 0 Then
            Return String.Empty
        Else
            Return value.ToString()
        End If
    End Function

    ''' <summary>
    ''' The text is returned as received from the target. Any conversion to the source type is left
    ''' to the binding.
    ''' </summary>
    Function ConvertBack(ByVal value As Object, ByVal targetType As Type, ByVal parameter As Object, culture As CultureInfo) As Object Implements IValueConverter.ConvertBack
        Return value
    End Function
End Class
