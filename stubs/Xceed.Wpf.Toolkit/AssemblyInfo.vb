' Stand-in for Xceed.Wpf.Toolkit: maps the toolkit's XAML namespace to namespace Xceed.Wpf.Toolkit, and points
' WPF at Themes/Generic.xaml for the default styles.

Imports System.Windows.Markup

<Assembly: XmlnsDefinition("http://schemas.xceed.com/wpf/xaml/toolkit", "Xceed.Wpf.Toolkit")>
<Assembly: ThemeInfo(ResourceDictionaryLocation.None, ResourceDictionaryLocation.SourceAssembly)>
