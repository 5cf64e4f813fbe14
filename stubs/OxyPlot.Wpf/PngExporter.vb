' Stand-in for OxyPlot.Wpf.PngExporter: writes a PNG of the asked size, resolution and background. It draws
' nothing of the plot on it.

Imports System.IO
Imports System.Windows.Media.Imaging

Public NotInheritable Class PngExporter

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Width and height are in device-independent units (1/96 inch); resolution is in dots per inch.
    ''' </summary>
    Public Shared Sub Export(model As Global.OxyPlot.IPlotModel, fileName As String, width As Integer, height As Integer, background As Global.OxyPlot.OxyColor, Optional resolution As Double = 96)
        Dim visual As New DrawingVisual()
        Using dc = visual.RenderOpen()
            dc.DrawRectangle(New SolidColorBrush(Color.FromArgb(background.A, background.R, background.G, background.B)), Nothing, New Rect(0, 0, width, height))
        End Using
        Dim bitmap As New RenderTargetBitmap(CInt(width * resolution / 96), CInt(height * resolution / 96), resolution, resolution, PixelFormats.Pbgra32)
        bitmap.Render(visual)
        Dim encoder As New PngBitmapEncoder()
        encoder.Frames.Add(BitmapFrame.Create(bitmap))
        Using stream = File.Create(fileName)
            encoder.Save(stream)
        End Using
    End Sub

End Class
