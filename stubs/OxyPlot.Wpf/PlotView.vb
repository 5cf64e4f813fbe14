' Stand-in for OxyPlot.Wpf.PlotView: the control that holds a plot model (Model). It draws nothing.

Public Class PlotView
    Inherits Control

    Public Shared ReadOnly ModelProperty As DependencyProperty =
        DependencyProperty.Register("Model", GetType(Global.OxyPlot.PlotModel), GetType(PlotView))

    Public Property Model As Global.OxyPlot.PlotModel
        Get
            Return CType(GetValue(ModelProperty), Global.OxyPlot.PlotModel)
        End Get
        Set(value As Global.OxyPlot.PlotModel)
            SetValue(ModelProperty, value)
        End Set
    End Property

End Class
