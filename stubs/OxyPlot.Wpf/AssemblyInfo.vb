' Stand-in for OxyPlot.Wpf: maps OxyPlot's XAML namespace to namespace OxyPlot.Wpf.

Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://oxyplot.org/wpf", "OxyPlot.Wpf")>
