' Stand-in for the SolidWorks ray trace renderer, not the real API: no renderer is rebuilt here, so
' RenderToFile writes a blank PNG picture of the asked size.
Imports System.Drawing

Namespace SldWorks

    Public Class RayTraceRenderer
        Public ReadOnly Property RayTraceRendererOptions As New RayTraceRendererOptions

        Public Function RenderToFile(FileName As String, Width As Integer, Height As Integer) As Boolean
            Dim datei = SldWorks.Laufwerk(FileName)
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(datei))
            Using bild As New Bitmap(Width, Height)
                bild.Save(datei, Imaging.ImageFormat.Png)
            End Using
            Return True
        End Function

        Public Function CloseRayTraceRender() As Boolean
            Return True
        End Function
    End Class

    Public Class RayTraceRendererOptions
        Public Property ImageFormat As Integer
        Public Property PreviewRenderQuality As Integer
        Public Property FinalRenderQuality As Integer
        Public Property BloomEnabled As Boolean
        Public Property BloomThreshold As Integer
        Public Property BloomRadius As Integer
        Public Property ContourEnabled As Boolean
        Public Property ShadedContour As Boolean
        Public Property ContourLineThickness As Double
        Public Property ContourLineColor As Integer
    End Class

End Namespace
