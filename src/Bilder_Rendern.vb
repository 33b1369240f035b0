Module Bilder_Rendern
    Dim swApp As SldWorks.SldWorks
    Dim swModel As SldWorks.ModelDoc2
    Dim swRayTraceRenderer As SldWorks.RayTraceRenderer
    Dim swRayTraceRenderOptions As SldWorks.RayTraceRendererOptions
    Dim allbom As System.Data.DataSet = Form1._BG_Struktur
    Dim arttable As System.Data.DataTable = Form1._BG_Struktur.Tables("Artikel")
    Dim errors As Long
    Dim warnings As Long
    Dim fileName As String
    Dim status As Boolean

    Public Sub rendermodel(PDMID As String, view As String, viewnr As Integer)

        swApp = CreateObject("SldWorks.Application")

        'The active model must be a part or assembly document
        swModel = swApp.ActiveDoc

        'Select the view
        swModel.ShowNamedView2(view, viewnr)
        swModel.ViewZoomtofit2()
        'Get the Ray Trace Renderer
        swRayTraceRenderer = swApp.GetRayTraceRenderer(1)
        swRayTraceRenderOptions = swRayTraceRenderer.RayTraceRendererOptions

        swRayTraceRenderOptions.ImageFormat = 8

        ' Set the Desired Quality
        swRayTraceRenderOptions.PreviewRenderQuality = 1
        swRayTraceRenderOptions.FinalRenderQuality = 3

        ' Specify whether to create a bloom effect for the image.
        swRayTraceRenderOptions.BloomEnabled = False
        swRayTraceRenderOptions.BloomThreshold = 70
        swRayTraceRenderOptions.BloomRadius = 4


        '
        ' Set contour parameters
        '
        swRayTraceRenderOptions.ContourEnabled = True

        ' Set ShadedContours to False (default) to obtain only the outline contour.
        ' Set ShadedContours to True to obtain shaded contours throughout the design.
        swRayTraceRenderOptions.ShadedContour = False
        swRayTraceRenderOptions.ContourLineThickness = 3

        ' Set the color to an RGB value within the appropriate range
        ' If the desired color is (red:155, green:255, blue:155),
        ' convert to an integer by (blue * 65536) + (green * 256) + red,
        swRayTraceRenderOptions.ContourLineColor = 255

        ' Save the rendered image to a file.
        status = swRayTraceRenderer.RenderToFile(Form1.TextBox4.Text & PDMID & "_0" & viewnr & ".png", 800, 600)
        swRayTraceRenderOptions.FinalRenderQuality = 3

        ' The renderer is closed after every view, and the next call gets it again.
        status = swRayTraceRenderer.CloseRayTraceRender()
    End Sub

    Public Sub renderparts()

        For x = 0 To arttable.Rows.Count - 1
            With arttable.Rows(x)
                ' Only rows whose Konstruktive_BG is False are rendered.
                If .Item("Konstruktive_BG") = False Then

                    Form1.VerbindungSW()
                    swApp = CreateObject("SldWorks.Application")
                    swModel = swApp.ActiveDoc
                    ' The active document, if any, is closed before the article is opened.
                    If swModel IsNot Nothing Then stckl_Enleisen.BGschließen(swModel.GetTitle())

                    ' Only the exact lowercase values "sldprt" and "sldasm" open a file. Any other
                    ' value opens nothing, and the renders go to whichever document is active. An
                    ' article whose file does not open is not rendered.
                    Select Case CStr(.Item("DateiTyp"))
                        Case "sldprt"
                            If stckl_Enleisen.BGöffnen(.Item("Dateipfad"), 1) Is Nothing Then Continue For
                        Case "sldasm"
                            If stckl_Enleisen.BGöffnen(.Item("Dateipfad"), 2) Is Nothing Then Continue For

                    End Select
                    Fensterminimiren()
                    ' Each view number also becomes the file suffix: _01, _04, _07.
                    rendermodel(.Item("PDMID"), "*Vorderseite", 1)
                    rendermodel(.Item("PDMID"), "*Rechts", 4)
                    rendermodel(.Item("PDMID"), "*Isometrisch", 7)

                End If
            End With
        Next


    End Sub


End Module
