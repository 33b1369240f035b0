<Collection("SolidWorks")>
Public Class StücklistenTests

    Private Shared Function Positionen(tabelle As DataTable) As IEnumerable(Of String)
        Return tabelle.Rows.Cast(Of DataRow).Select(Function(r) $"{r("PDMID")} Pos {r("Positions_nr")} x{r("Stückzahl")}")
    End Function

    <Fact>
    Sub Stuecklisten_zaehlen_wiederholte_Teile_unter_einer_Position()
        Dim form = AnlageDurchsuchen()

        stckl_Enleisen.stckleinlesen_01()

        ' Welle (1002) and Strebe (1201) are used twice, the suppressed Deckel (1003) not at all.
        Assert.Equal({"1200 Pos 1 x1", "1201 Pos 2 x2", "1001 Pos 3 x1", "1002 Pos 4 x2", "5001 Pos 5 x1", "1100 Pos 6 x1"},
                     Positionen(form._BG_Struktur.Tables("1000")))
        Assert.Equal({"5100 Pos 1 x1", "5002 Pos 2 x1", "1101 Pos 3 x1"}, Positionen(form._BG_Struktur.Tables("1100")))
    End Sub

    <Fact>
    Sub Oberflaechenbehandlung_und_Version_kommen_aus_ihren_Eigenschaften()
        Dim form = LeeresForm1()
        Dim welle = Öffnen("C:\PDM\Teile\Welle.sldprt")
        form._BG_Struktur.addnewBOM("1000")
        Dim liste = form._BG_Struktur.Tables("1000")

        form._BG_Struktur.addartnr(Nothing, welle, New TreeNode())
        form._BG_Struktur.fillbom(Nothing, welle, liste)

        For Each zeile As DataRow In {form._BG_Struktur.Artikel.Rows(0), liste.Rows(0)}
            Assert.Equal("brüniert", zeile("Oberflächenbehandlung"))
            Assert.Equal("03", zeile("Version"))
        Next
    End Sub

    <Fact>
    Sub Speichern_schreibt_alle_Tabellen_die_zurueckgelesen_werden()
        Dim form = AnlageDurchsuchen()
        stckl_Enleisen.stckleinlesen_01()
        File.Delete("AQUADat.xml")

        form._BG_Struktur.savedataset()

        Dim gelesen As New _BG_Struktur()
        gelesen.ReadXml("AQUADat.xml", XmlReadMode.InferSchema)
        Assert.Equal(form._BG_Struktur.Artikel.Select(Function(r) r.PDMID), gelesen.Artikel.Select(Function(r) r.PDMID))
        Assert.Equal(2, gelesen.Typ.Count)
        Assert.Equal(Positionen(form._BG_Struktur.Tables("1000")), Positionen(gelesen.Tables("1000")))
        Assert.Equal(Positionen(form._BG_Struktur.Tables("1100")), Positionen(gelesen.Tables("1100")))
    End Sub
End Class
