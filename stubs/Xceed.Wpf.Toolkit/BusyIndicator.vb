' Stand-in for Xceed.Wpf.Toolkit.BusyIndicator: shows its content and, while IsBusy (after DisplayAfter), the busy
' content over it with an indeterminate progress bar. Its look is in Themes/Generic.xaml.

Imports System.Windows.Threading

''' <summary>
''' Shows its busy content and bar once IsBusy has stayed True for DisplayAfter; the toolkit's
''' OverlayStyle, ProgressBarStyle and FocusAfterBusy properties are not declared in this stub.
''' </summary>
Public Class BusyIndicator
    Inherits ContentControl

    Public Shared ReadOnly IsBusyProperty As DependencyProperty =
        DependencyProperty.Register("IsBusy", GetType(Boolean), GetType(BusyIndicator), New PropertyMetadata(False, AddressOf OnIsBusyChanged))
    Public Shared ReadOnly BusyContentProperty As DependencyProperty =
        DependencyProperty.Register("BusyContent", GetType(Object), GetType(BusyIndicator))
    Public Shared ReadOnly BusyContentTemplateProperty As DependencyProperty =
        DependencyProperty.Register("BusyContentTemplate", GetType(DataTemplate), GetType(BusyIndicator))
    Public Shared ReadOnly DisplayAfterProperty As DependencyProperty =
        DependencyProperty.Register("DisplayAfter", GetType(TimeSpan), GetType(BusyIndicator), New PropertyMetadata(TimeSpan.FromMilliseconds(100)))
    Private Shared ReadOnly IsBusyIndicationVisiblePropertyKey As DependencyPropertyKey =
        DependencyProperty.RegisterReadOnly("IsBusyIndicationVisible", GetType(Boolean), GetType(BusyIndicator), New PropertyMetadata(False))
    Public Shared ReadOnly IsBusyIndicationVisibleProperty As DependencyProperty = IsBusyIndicationVisiblePropertyKey.DependencyProperty

    Private _displayAfterTimer As DispatcherTimer

    Shared Sub New()
        DefaultStyleKeyProperty.OverrideMetadata(GetType(BusyIndicator), New FrameworkPropertyMetadata(GetType(BusyIndicator)))
    End Sub

    Public Property IsBusy As Boolean
        Get
            Return CBool(GetValue(IsBusyProperty))
        End Get
        Set(value As Boolean)
            SetValue(IsBusyProperty, value)
        End Set
    End Property

    Public Property BusyContent As Object
        Get
            Return GetValue(BusyContentProperty)
        End Get
        Set(value As Object)
            SetValue(BusyContentProperty, value)
        End Set
    End Property

    Public Property BusyContentTemplate As DataTemplate
        Get
            Return CType(GetValue(BusyContentTemplateProperty), DataTemplate)
        End Get
        Set(value As DataTemplate)
            SetValue(BusyContentTemplateProperty, value)
        End Set
    End Property

    ''' <summary>
    ''' How long IsBusy must stay True before the busy content shows.
    ''' </summary>
    Public Property DisplayAfter As TimeSpan
        Get
            Return CType(GetValue(DisplayAfterProperty), TimeSpan)
        End Get
        Set(value As TimeSpan)
            SetValue(DisplayAfterProperty, value)
        End Set
    End Property

    Public ReadOnly Property IsBusyIndicationVisible As Boolean
        Get
            Return CBool(GetValue(IsBusyIndicationVisibleProperty))
        End Get
    End Property

    Private Shared Sub OnIsBusyChanged(d As DependencyObject, e As DependencyPropertyChangedEventArgs)
        Dim indicator = CType(d, BusyIndicator)
        If indicator._displayAfterTimer IsNot Nothing Then
            indicator._displayAfterTimer.Stop()
            indicator._displayAfterTimer = Nothing
        End If
        If Not indicator.IsBusy Then
            indicator.SetValue(IsBusyIndicationVisiblePropertyKey, False)
        ElseIf indicator.DisplayAfter <= TimeSpan.Zero Then
            indicator.SetValue(IsBusyIndicationVisiblePropertyKey, True)
        Else
            indicator._displayAfterTimer = New DispatcherTimer(indicator.DisplayAfter, DispatcherPriority.Normal,
                Sub(sender, args)
                    CType(sender, DispatcherTimer).Stop()
                    If indicator.IsBusy Then indicator.SetValue(IsBusyIndicationVisiblePropertyKey, True)
                End Sub, indicator.Dispatcher)
        End If
    End Sub

End Class
