''' <summary>
''' Starts the tool's routines from the main window, one routine per button. The tests show these
''' routines scanning the active assembly, filling parts lists, rendering pictures, setting drawing
''' line widths, changing and resetting SolidWorks settings, and saving the dataset to AQUADat.xml.
''' Button5 reads the settings before it changes them; the settings test shows that this lets
''' Button6 restore them later. VerbindungSW fills swApp through the ByRef argument of
''' Solidworksbelegen. c_Kaufteilpfad is the folder whose files the tests expect to count as
''' bought-in parts.
''' </summary>
Public Class Form1
    Public Const c_PDMID = "PDMID"
    Public Const c_Kaufteilpfad = "C:\PDM\Kaufteile\"
    Dim swApp As SldWorks.SldWorks

    Public Sub VerbindungSW()
        m_SldWorksInitialisierung.Solidworksbelegen(swApp)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BG_Einlesen.BGdurchsuchen()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        stckl_Enleisen.stckleinlesen_01()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Bilder_Rendern.renderparts()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Linienstärken.changelinethickness()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Allgemeine_Einstellungen.Einstellungenauslesen()
        Allgemeine_Einstellungen.Einstellungenänder()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Allgemeine_Einstellungen.Einstellungzurücksetzen()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        _BG_Struktur.savedataset()
    End Sub
End Class
