''' <summary>
''' Holds a message in a plain read-write property, plus private minimum, maximum, current-value and
''' busy fields that start at zero and False.
''' </summary>
Public Class BusyIndicatorControl
    Private _message As String = String.Empty

    Public Property Message As String
        Get
            Return _message
        End Get
        Set(value As String)
            _message = value
        End Set
    End Property

    Private _min As Integer = 0
    Private _max As Integer = 0
    Private _value As Integer = 0
    Private _isBusy As Boolean = False
End Class
