<Collection("SolidWorks")>
Public Class WartungTests

    <Fact>
    Sub Bilder_fuer_jeden_nicht_konstruktiven_Artikel()
        Dim form = AnlageDurchsuchen()
        ' Removing the folder first means the file list below holds only this run's pictures.
        If Directory.Exists("Bildertest") Then Directory.Delete("Bildertest", True)
        form.TextBox4.Text = "C:\Bildertest\"

        Bilder_Rendern.renderparts()

        ' Not for the constructive Gestell (1200).
        Dim erwartet = From pdmid In {1000, 1201, 1001, 1002, 5001, 1100, 5100, 5002, 1101}
                       From ansicht In {"01", "04", "07"}
                       Select $"{pdmid}_{ansicht}.png"
        Assert.Equal(erwartet.OrderBy(Function(n) n), Directory.GetFiles("Bildertest").Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Sub Linienstaerken_nur_in_der_Zeichnung()
        Dim zeichnung = Öffnen("C:\PDM\Anlage\Anlage.slddrw")
        Linienstärken.changelinethickness()
        ' Every setting from 48 to 55 must have been set on the active drawing.
        For einstellung = 48 To 55
            Assert.Equal(0.0008, zeichnung.Extension.GetUserPreferenceDouble(einstellung, 0))
        Next

        Dim teil = Öffnen("C:\PDM\Teile\Grundplatte.sldprt")
        Linienstärken.changelinethickness()
        Assert.Equal(0.0, teil.Extension.GetUserPreferenceDouble(48, 0))
    End Sub

    <Fact>
    Sub Auftraege_ohne_offenes_Dokument()
        Dim form = AnlageDurchsuchen()

        ' With no document open, changelinethickness must still return without failing.
        AlleSchließen()
        Linienstärken.changelinethickness()

        stckl_Enleisen.stckleinlesen_01()
        ' The parts lists still come out in full, with 6 rows for 1000, from the Artikel rows of
        ' the earlier scan.
        Assert.Equal(6, form._BG_Struktur.Tables("1000").Rows.Count)

        AlleSchließen()
        If Directory.Exists("Ohnedokument") Then Directory.Delete("Ohnedokument", True)
        form.TextBox4.Text = "C:\Ohnedokument\"
        Bilder_Rendern.renderparts()
        Assert.True(File.Exists("Ohnedokument/1000_01.png"))

        AlleSchließen()
        LeeresForm1()
        BG_Einlesen.BGdurchsuchen()
        ' With no active document the scan adds no node.
        Assert.Equal(0, form.TreeView1.Nodes.Count)
    End Sub

    <Fact>
    Sub Einstellungen_werden_gesichert_geaendert_und_zurueckgesetzt()
        Dim solidWorks As New SldWorks.SldWorks()
        Dim ganzzahlen = {swUserPreferenceIntegerValue_e.swResolveLightweight, swUserPreferenceIntegerValue_e.swPerformanceAssemRebuildOnLoad, swUserPreferenceIntegerValue_e.swCheckForOutOfDateLightweightComponents}
        Dim schalter = {swUserPreferenceToggle_e.swAutoLoadPartsLightweight, swUserPreferenceToggle_e.swPerformanceAlwaysResolveSubassemblies, swUserPreferenceToggle_e.swLargeAsmModeEnabled, swUserPreferenceToggle_e.swSaveNewComponentsToExternalFile}
        Dim Stand = Function() String.Join(" ", ganzzahlen.Select(Function(e) solidWorks.GetUserPreferenceIntegerValue(e)).Concat(
                                                  schalter.Select(Function(e) CInt(solidWorks.GetUserPreferenceToggle(e)))))
        ' Every integer setting is set to 7. The toggles alternate by enum value (0 True, 1 False,
        ' 2 True, 3 False), and CInt(True) is -1, so the starting state reads "7 7 7 -1 0 -1 0".
        For Each e In ganzzahlen
            solidWorks.SetUserPreferenceIntegerValue(e, 7)
        Next
        For Each e In schalter
            solidWorks.SetUserPreferenceToggle(e, e Mod 2 = 0)
        Next

        ' Reading must come before the change, so that the reset at the end has the old values to
        ' restore.
        Allgemeine_Einstellungen.Einstellungenauslesen()
        Allgemeine_Einstellungen.Einstellungenänder()
        ' After the change each toggle is the opposite of its starting value.
        Assert.Equal($"1 {CInt(swPromptAlwaysNever_e.swResponseAlways)} 2 0 -1 0 -1", Stand())

        ' Also after a restart of the program, before it has connected to SolidWorks.
        GetType(Form1).Assembly.GetType("Wartungstool.Allgemeine_Einstellungen").GetField("swapp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Allgemeine_Einstellungen.Einstellungzurücksetzen()
        Assert.Equal("7 7 7 -1 0 -1 0", Stand())
    End Sub

    <Fact>
    Sub Verbindung_gibt_das_laufende_SolidWorks()
        Dim solidWorks As SldWorks.SldWorks = Nothing

        ' Solidworksbelegen fills its ByRef argument and returns True while the fixture's SLDWORKS
        ' process runs.
        Assert.True(m_SldWorksInitialisierung.Solidworksbelegen(solidWorks))
        Assert.NotNull(solidWorks)
    End Sub
End Class
