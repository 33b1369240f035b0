<Collection("SolidWorks")>
Public Class StücklistenTests

    Private Shared Function Positionen(tabelle As DataTable) As IEnumerable(Of String)
        ' Turns each row into one string such as "1002 Pos 4 x2", so order, position number and
        ' count are compared in one sequence.
        Return tabelle.Rows.Cast(Of DataRow).Select(Function(r) $"{r("PDMID")} Pos {r("Positions_nr")} x{r("Stückzahl")}")
    End Function

    <Fact>
    Sub Stuecklisten_zaehlen_wiederholte_Teile_unter_einer_Position()
        Dim form = AnlageDurchsuchen()

        stckl_Enleisen.stckleinlesen_01()

        ' Welle (1002) and Strebe (1201) are used twice, the Zylinderschraube (5001) once and twice in
        ' the pattern, the suppressed Deckel (1003) not at all.
        Assert.Equal({"1200 Pos 1 x1", "1201 Pos 2 x2", "1001 Pos 3 x1", "1002 Pos 4 x2", "5001 Pos 5 x3", "1100 Pos 6 x1"},
                     Positionen(form._BG_Struktur.Tables("1000")))
        Assert.Equal({"5100 Pos 1 x1", "5002 Pos 2 x1", "1101 Pos 3 x1"}, Positionen(form._BG_Struktur.Tables("1100")))
    End Sub

    <Fact>
    Sub Stueckliste_folgt_dem_Typ_jeder_Komponente()
        Dim form = LeeresForm1()
        Directory.CreateDirectory("Typen")
        Dim Modell = Function(pdmid As Integer, zeigtUnterteile As Boolean, features As String) _
            $"<Modell StücklisteZeigtUnterteile=""{zeigtUnterteile.ToString().ToLower()}""><Eigenschaft Name=""PDMID"" Wert=""{pdmid}"" />{features}</Modell>"
        ' An assembly with its own parts list stays one item; a constructive one is listed with its
        ' children, also inside another and as a pattern instance.
        File.WriteAllText("Typen/Eigen.sldasm", Modell(8200, False, "<Feature Typ=""Reference"" Pfad=""C:\PDM\Teile\Welle.sldprt"" />"))
        File.WriteAllText("Typen/Unter.sldasm", Modell(8110, True, "<Feature Typ=""Reference"" Pfad=""C:\PDM\Teile\Grundplatte.sldprt"" />" &
            "<Feature Typ=""LocalLPattern""><Feature Typ=""ReferencePattern"" Pfad=""C:\PDM\Antrieb\Kupplung.sldprt"" /></Feature>"))
        File.WriteAllText("Typen/Konstruktiv.sldasm", Modell(8100, True, "<Feature Typ=""Reference"" Pfad=""C:\PDM\Gestell\Strebe.sldprt"" />" &
            "<Feature Typ=""Reference"" Pfad=""C:\Typen\Unter.sldasm"" />"))
        File.WriteAllText("Typen/Oben.sldasm", Modell(8000, False, "<Feature Typ=""Reference"" Pfad=""C:\Typen\Eigen.sldasm"" />" &
            "<Feature Typ=""Reference"" Pfad=""C:\PDM\Teile\Welle.sldprt"" />" &
            "<Feature Typ=""Reference"" Pfad=""C:\Typen\Konstruktiv.sldasm"" />" &
            "<Feature Typ=""LocalLPattern""><Feature Typ=""ReferencePattern"" Pfad=""C:\Typen\Konstruktiv.sldasm"" />" &
            "<Feature Typ=""ReferencePattern"" Pfad=""C:\Typen\Eigen.sldasm"" /></Feature>"))
        form._BG_Struktur.addartnr(Nothing, Öffnen("C:\Typen\Oben.sldasm"), New TreeNode())

        stckl_Enleisen.stckleinlesen_01()

        ' Trace for Oben (8000). Eigen appears directly and in the pattern, giving 8200 x2; its
        ' Welle is not counted because Eigen has its own list, so 1002 is x1 from Oben itself.
        ' Konstruktiv appears twice (8100 x2), and each time its Strebe and Unter are added (1201
        ' x2, 8110 x2). Each Unter adds its Grundplatte and one pattern Kupplung (1001 x2, 1101
        ' x2).
        Assert.Equal({"8200 Pos 1 x2", "1002 Pos 2 x1", "8100 Pos 3 x2", "1201 Pos 4 x2", "8110 Pos 5 x2", "1001 Pos 6 x2", "1101 Pos 7 x2"},
                     Positionen(form._BG_Struktur.Tables("8000")))
    End Sub

    <Fact>
    Sub Datei_die_sich_nicht_oeffnet_wird_gemeldet_und_uebersprungen()
        Dim form = AnlageDurchsuchen()
        ' Only the stored file path of 1100 is changed. Its row in the Anlage list was already
        ' found by the scan, so table 1000 keeps its 6 rows.
        form._BG_Struktur.Artikel.Single(Function(r) r.PDMID = 1100).Dateipfad = "C:\PDM\Antrieb\Fehlt.sldasm"

        stckl_Enleisen.stckleinlesen_01()
        Assert.Equal(6, form._BG_Struktur.Tables("1000").Rows.Count)
        ' The missing file cannot be opened, so the table of 1100 stays empty instead of failing
        ' the whole run.
        Assert.Equal(0, form._BG_Struktur.Tables("1100").Rows.Count)

        ' The folder is removed first, so the File.Exists checks only see pictures from this run.
        If Directory.Exists("Nichtgeoeffnet") Then Directory.Delete("Nichtgeoeffnet", True)
        form.TextBox4.Text = "C:\Nichtgeoeffnet\"
        Bilder_Rendern.renderparts()
        Assert.True(File.Exists("Nichtgeoeffnet/1000_01.png"))
        Assert.False(File.Exists("Nichtgeoeffnet/1100_01.png"))

        ' The active document is gone from disk when the scan opens it again.
        File.WriteAllText("Weg.sldasm", "<Modell />")
        Öffnen("C:\Weg.sldasm")
        File.Delete("Weg.sldasm")
        BG_Einlesen.BGdurchsuchen()

        ' Fehlt is reported twice, once by the parts lists and once by the rendering. These
        ' entries are still in ListView1 after the new scan, which adds the report for Weg.
        Assert.Equal({"Nicht geöffnet: C:\PDM\Antrieb\Fehlt.sldasm", "Nicht geöffnet: C:\PDM\Antrieb\Fehlt.sldasm", "Nicht geöffnet: C:\Weg.sldasm"},
                     RotGemeldet(form))
    End Sub

    <Fact>
    Sub Fehlerhafte_Referenz_wird_gemeldet()
        Directory.CreateDirectory("Fehler")
        ' This constructive assembly refers to a file that does not exist.
        File.WriteAllText("Fehler/Konstruktiv.sldasm", "<Modell StücklisteZeigtUnterteile=""true""><Feature Typ=""Reference"" Pfad=""C:\Fehler\Fehlt.sldprt"" /></Modell>")
        ' In a constructive sub-assembly and as a pattern instance.
        Dim fälle = {"<Feature Typ=""Reference"" Pfad=""C:\Fehler\Konstruktiv.sldasm"" />",
                     "<Feature Typ=""LocalLPattern""><Feature Typ=""ReferencePattern"" Pfad=""C:\Fehler\Fehlt.sldprt"" /></Feature>"}
        For i = 0 To fälle.Length - 1
            ' Each case starts from an emptied form, so the red entries only hold this case's
            ' report.
            Dim form = LeeresForm1()
            File.WriteAllText($"Fehler/Oben{i}.sldasm", $"<Modell><Eigenschaft Name=""PDMID"" Wert=""{7000 + i}"" />{fälle(i)}</Modell>")
            form._BG_Struktur.addartnr(Nothing, Öffnen($"C:\Fehler\Oben{i}.sldasm"), New TreeNode())

            stckl_Enleisen.stckleinlesen_01()

            ' Each case gives exactly one report, whether the bad reference sits inside a
            ' constructive sub-assembly or is a pattern instance.
            Assert.Equal({"Fehlerhafte Referenz"}, RotGemeldet(form))
        Next
    End Sub

    <Fact>
    Sub Oberflaechenbehandlung_und_Version_kommen_aus_ihren_Eigenschaften()
        Dim form = LeeresForm1()
        Dim welle = Öffnen("C:\PDM\Teile\Welle.sldprt")
        ' The table "1000" is created by hand, so fillbom has a list to write the Welle into
        ' without a scan.
        form._BG_Struktur.addnewBOM("1000")
        Dim liste = form._BG_Struktur.Tables("1000")

        form._BG_Struktur.addartnr(Nothing, welle, New TreeNode())
        form._BG_Struktur.fillbom(Nothing, welle, liste)

        For Each zeile As DataRow In {form._BG_Struktur.Artikel.Rows(0), liste.Rows(0)}
            ' The Artikel row and the parts-list row both take their values from the Welle's own
            ' properties. Version stays the text "03" with its leading zero.
            Assert.Equal("brüniert", zeile("Oberflächenbehandlung"))
            Assert.Equal("03", zeile("Version"))
        Next
    End Sub

    <Fact>
    Sub Speichern_schreibt_alle_Tabellen_die_zurueckgelesen_werden()
        Dim form = AnlageDurchsuchen()
        stckl_Enleisen.stckleinlesen_01()
        ' Removing the old file makes sure ReadXml reads what savedataset has just written;
        ' File.Delete does not fail when the file is missing.
        File.Delete("AQUADat.xml")

        form._BG_Struktur.savedataset()

        ' A fresh typed dataset reads the file. InferSchema rebuilds the untyped tables "1000" and
        ' "1100" from the XML.
        Dim gelesen As New _BG_Struktur()
        gelesen.ReadXml("AQUADat.xml", XmlReadMode.InferSchema)
        Assert.Equal(form._BG_Struktur.Artikel.Select(Function(r) r.PDMID), gelesen.Artikel.Select(Function(r) r.PDMID))
        Assert.Equal(2, gelesen.Typ.Count)
        ' Inferred columns come back as text; Positionen turns both sides into strings, so they
        ' still compare equal.
        Assert.Equal(Positionen(form._BG_Struktur.Tables("1000")), Positionen(gelesen.Tables("1000")))
        Assert.Equal(Positionen(form._BG_Struktur.Tables("1100")), Positionen(gelesen.Tables("1100")))
    End Sub
End Class
