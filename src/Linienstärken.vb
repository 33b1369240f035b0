''' <summary>
''' Writes 0.0008 into eight double user preferences, numbered 48 through 55, of the active
''' SolidWorks document when its type reads "3". It reaches SolidWorks through CreateObject and the
''' document through ActiveDoc, then sets each preference through the document's extension with the
''' same second argument 0.
''' </summary>
Module Linienstärken
    Public Sub changelinethickness()

        Dim blnboolstatus As Boolean
        Dim swApp As SldWorks.SldWorks
        Dim swModel As SldWorks.ModelDoc2
        Dim swModelDocExt As SldWorks.ModelDocExtension

        swApp = CreateObject("SldWorks.Application")

        swModel = swApp.ActiveDoc

        ' ActiveDoc is Nothing when no document is open, and nothing is changed then; other
        ' document types are left unchanged.
        If swModel IsNot Nothing AndAlso swModel.GetType() = "3" Then

            swModelDocExt = swModel.Extension
            ' The eight calls are independent: a rejected number does not stop the ones after it,
            ' and each status overwrites the one before.
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(48, 0, 0.0008)

            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(49, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(50, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(51, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(52, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(53, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(54, 0, 0.0008)
            blnboolstatus = swModelDocExt.SetUserPreferenceDouble(55, 0, 0.0008)

        End If

    End Sub
End Module
