' Stand-in for Xceed.Wpf.Toolkit.IntegerUpDown: a text box holding a whole number (Value) kept between Minimum and
' Maximum; the Up and Down keys and the mouse wheel step it by 1, and empty text is no value.

Public Class IntegerUpDown
    Inherits TextBox

    Public Shared ReadOnly ValueProperty As DependencyProperty =
        DependencyProperty.Register("Value", GetType(Integer?), GetType(IntegerUpDown),
                                    New FrameworkPropertyMetadata(Nothing, FrameworkPropertyMetadataOptions.BindsTwoWayByDefault, AddressOf OnValueChanged, AddressOf CoerceValueInRange))
    Public Shared ReadOnly MinimumProperty As DependencyProperty =
        DependencyProperty.Register("Minimum", GetType(Integer), GetType(IntegerUpDown), New PropertyMetadata(Integer.MinValue, AddressOf OnLimitChanged))
    Public Shared ReadOnly MaximumProperty As DependencyProperty =
        DependencyProperty.Register("Maximum", GetType(Integer), GetType(IntegerUpDown), New PropertyMetadata(Integer.MaxValue, AddressOf OnLimitChanged))

    Public Property Value As Integer?
        Get
            Return CType(GetValue(ValueProperty), Integer?)
        End Get
        Set(value As Integer?)
            SetValue(ValueProperty, value)
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return CInt(GetValue(MinimumProperty))
        End Get
        Set(value As Integer)
            SetValue(MinimumProperty, value)
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return CInt(GetValue(MaximumProperty))
        End Get
        Set(value As Integer)
            SetValue(MaximumProperty, value)
        End Set
    End Property

    Private Shared Function CoerceValueInRange(d As DependencyObject, baseValue As Object) As Object
        Dim upDown = CType(d, IntegerUpDown)
        Dim value = CType(baseValue, Integer?)
        If Not value.HasValue Then Return value
        Return CType(Math.Max(upDown.Minimum, Math.Min(upDown.Maximum, value.Value)), Integer?)
    End Function

    Private Shared Sub OnValueChanged(d As DependencyObject, e As DependencyPropertyChangedEventArgs)
        CType(d, IntegerUpDown).showValue()
    End Sub

    Private Shared Sub OnLimitChanged(d As DependencyObject, e As DependencyPropertyChangedEventArgs)
        d.CoerceValue(ValueProperty)
    End Sub

    Private Sub showValue()
        Text = If(Value.HasValue, Value.Value.ToString(), String.Empty)
    End Sub

    Private Sub commitText()
        Dim typed As Integer
        If String.IsNullOrWhiteSpace(Text) Then
            Value = Nothing
        ElseIf Integer.TryParse(Text, typed) Then
            Value = typed
        End If
        showValue()
    End Sub

    ''' <summary>
    ''' The step here is always 1, while the toolkit's control takes it from its Increment property,
    ''' which this stub lacks.
    ''' </summary>
    Private Sub stepValue(increment As Integer)
        commitText()
        Value = If(Value.HasValue, CInt(Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, CLng(Value.Value) + increment))), Math.Max(0, Minimum))
    End Sub

    Protected Overrides Sub OnLostKeyboardFocus(e As KeyboardFocusChangedEventArgs)
        MyBase.OnLostKeyboardFocus(e)
        commitText()
    End Sub

    Protected Overrides Sub OnPreviewKeyDown(e As KeyEventArgs)
        MyBase.OnPreviewKeyDown(e)
        Select Case e.Key
            Case Key.Enter
                commitText()
            Case Key.Up
                stepValue(1)
                e.Handled = True
            Case Key.Down
                stepValue(-1)
                e.Handled = True
        End Select
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseWheelEventArgs)
        MyBase.OnMouseWheel(e)
        If IsKeyboardFocusWithin Then
            stepValue(If(e.Delta > 0, 1, -1))
            e.Handled = True
        End If
    End Sub

End Class
