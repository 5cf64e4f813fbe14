' Stand-in for Xceed.Wpf.Toolkit.DateTimePicker: a text box holding a date and time (Value), written and read in
' the current culture's general format; empty text is no value.

Public Class DateTimePicker
    Inherits TextBox

    Public Shared ReadOnly ValueProperty As DependencyProperty =
        DependencyProperty.Register("Value", GetType(Date?), GetType(DateTimePicker),
                                    New FrameworkPropertyMetadata(Nothing, FrameworkPropertyMetadataOptions.BindsTwoWayByDefault, AddressOf OnValueChanged))

    Public Property Value As Date?
        Get
            Return CType(GetValue(ValueProperty), Date?)
        End Get
        Set(value As Date?)
            SetValue(ValueProperty, value)
        End Set
    End Property

    Private Shared Sub OnValueChanged(d As DependencyObject, e As DependencyPropertyChangedEventArgs)
        CType(d, DateTimePicker).showValue()
    End Sub

    Private Sub showValue()
        Text = If(Value.HasValue, Value.Value.ToString(), String.Empty)
    End Sub

    ''' <summary>
    ''' Unlike the toolkit's picker, this stub has no calendar drop-down, and text that fails to
    ''' parse is replaced by the old Value.
    ''' </summary>
    Private Sub commitText()
        Dim typed As Date
        If String.IsNullOrWhiteSpace(Text) Then
            Value = Nothing
        ElseIf Date.TryParse(Text, typed) Then
            Value = typed
        End If
        showValue()
    End Sub

    Protected Overrides Sub OnLostKeyboardFocus(e As KeyboardFocusChangedEventArgs)
        MyBase.OnLostKeyboardFocus(e)
        commitText()
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.Key = Key.Enter Then commitText()
    End Sub

End Class
