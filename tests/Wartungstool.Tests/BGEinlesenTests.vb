<Collection("SolidWorks")>
Public Class BGEinlesenTests
    ''' <summary>
    ''' The shared fixture; it is kept so that one test can stop and restart the SLDWORKS process.
    ''' </summary>
    Private ReadOnly SolidWorks As SolidWorksLäuft

    Sub New(solidWorks As SolidWorksLäuft)
        Me.SolidWorks = solidWorks
    End Sub

    <Fact>
    Sub Durchsuchen_liest_Baum_Liste_Artikel_und_Stuecklistentabellen()
        Dim form = AnlageDurchsuchen()

        ' The root node is the active Anlage assembly. Its children are listed in feature order,
        ' so a part used twice gives two nodes.
        Dim wurzel = form.TreeView1.Nodes(0)
        Assert.Equal("1000", wurzel.Text)
        Assert.Equal(Color.Green, wurzel.BackColor)
        ' The suppressed component is shown by its component name "Deckel-1". The pattern feature
        ' appears as its own node "LocalLPattern", and the pattern's instances hang below it (node
        ' 6, two times 5001).
        Assert.Equal({"1200", "1001", "1002", "1002", "5001", "Deckel-1", "LocalLPattern", "1100"},
                     wurzel.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        ' Goldenrod marks the constructive Gestell (1200), whose children are shown under it.
        ' Green marks the root and the Antrieb (1100).
        Assert.Equal(Color.Goldenrod, wurzel.Nodes(0).BackColor)
        Assert.Equal({"1201", "1201"}, wurzel.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal({"5001", "5001"}, wurzel.Nodes(6).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal(Color.Green, wurzel.Nodes(7).BackColor)
        Assert.Equal({"5100", "5002", "1101"}, wurzel.Nodes(7).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))

        ' Twelve entries are expected, with the Gestell path as the first.
        Assert.Equal(12, form.ListView1.Items.Count)
        Assert.Equal("C:\PDM\Gestell\Gestell.sldasm", form.ListView1.Items(0).Text)

        Dim artikel = form._BG_Struktur.Artikel
        ' The suppressed Deckel (1003) is left out.
        Assert.Equal({1000, 1200, 1201, 1001, 1002, 5001, 1100, 5100, 5002, 1101}, artikel.Select(Function(r) r.PDMID))
        Dim gestell = artikel.Single(Function(r) r.PDMID = 1200)
        Assert.True(gestell.Konstruktive_BG)
        Assert.False(gestell.Zeichnung)
        Dim schraube = artikel.Single(Function(r) r.PDMID = 5001)
        Assert.True(schraube.Kaufteil)
        ' Main and sub category follow the folders below the bought-in folder; the Direkt test
        ' below leaves Unterkategorie empty for a file with no second folder level.
        Assert.Equal("Schrauben", schraube.Hauptkategorie)
        Assert.Equal("M6", schraube.Unterkategorie)
        Assert.False(artikel.Single(Function(r) r.PDMID = 1002).Kaufteil)
        ' Two bought-in parts in Schrauben\M6 give one pair.
        Assert.Equal({"Schrauben/M6", "Motoren/Getriebemotoren"}, form._BG_Struktur.Typ.Select(Function(r) r.Hauptkategorie & "/" & r.Unterkategorie))

        ' A parts-list table for each assembly that hides its children, none for the constructive one.
        Assert.NotNull(form._BG_Struktur.Tables("1000"))
        Assert.NotNull(form._BG_Struktur.Tables("1100"))
        ' The constructive 1200 has no table of its own.
        Assert.Null(form._BG_Struktur.Tables("1200"))
        Assert.Equal("5", form.Label5.Text)
    End Sub

    <Fact>
    Sub Zweiter_Durchsuchen_liest_seine_eigene_Wurzel()
        AnlageDurchsuchen()
        Dim form = LeeresForm1()
        Öffnen("C:\PDM\Antrieb\Antrieb.sldasm")

        BG_Einlesen.BGdurchsuchen()

        ' The new scan starts from the active Antrieb and keeps nothing from Anlage: only the
        ' Antrieb subtree is in Artikel.
        Assert.Equal("1100", form.TreeView1.Nodes(0).Text)
        Assert.Equal({1100, 5100, 5002, 1101}, form._BG_Struktur.Artikel.Select(Function(r) r.PDMID))
    End Sub

    <Fact>
    Sub Durchsuchen_ohne_SolidWorks_Fenster_zum_Ausblenden()
        Dim form = LeeresForm1()
        Öffnen("C:\PDM\Antrieb\Antrieb.sldasm")
        ' This kills the SLDWORKS process. The Finally block restarts it, so that later tests in
        ' the shared fixture still find SolidWorks running.
        SolidWorks.Beenden()
        Try
            BG_Einlesen.BGdurchsuchen()
        Finally
            SolidWorks.Starten()
        End Try

        ' The document opened before the kill is still read.
        Assert.Equal("1100", form.TreeView1.Nodes(0).Text)
    End Sub

    <Fact>
    Sub Artikel_ohne_PDMID_bekommt_die_naechste_Zaehlernummer()
        Dim form = LeeresForm1()
        Directory.CreateDirectory("Regeln")
        File.WriteAllText("Regeln/OhneNummer.sldprt", "<Modell />")
        form._BG_Struktur.zähler = 41

        form._BG_Struktur.addartnr(Nothing, Öffnen("C:\Regeln\OhneNummer.sldprt"), New TreeNode())

        ' The counter is raised before it is used: 41 gives the PDMID 42.
        Assert.Equal(42, form._BG_Struktur.Artikel(0).PDMID)
    End Sub

    <Fact>
    Sub Gekaufte_Baugruppe_bekommt_keine_Stueckliste()
        Dim form = LeeresForm1()
        Directory.CreateDirectory("PDM/Kaufteile/Motoren/Servo")
        ' This is an assembly with a PDMID but no features, placed below the bought-in folder.
        File.WriteAllText("PDM/Kaufteile/Motoren/Servo/Servo.sldasm", "<Modell><Eigenschaft Name=""PDMID"" Wert=""5900"" /></Modell>")
        Dim knoten As New TreeNode()

        form._BG_Struktur.addartnr(Nothing, Öffnen("C:\PDM\Kaufteile\Motoren\Servo\Servo.sldasm"), knoten)

        ' As a bought-in part it gets the same green as the scanned assemblies, yet no parts-list
        ' table "5900", although it is an assembly.
        Assert.Equal(Color.Green, knoten.BackColor)
        Assert.True(form._BG_Struktur.Artikel(0).Kaufteil)
        Assert.Null(form._BG_Struktur.Tables("5900"))
    End Sub

    <Fact>
    Sub Kaufteil_direkt_im_Kaufteilordner_hat_keine_Unterkategorie()
        Dim form = LeeresForm1()
        File.WriteAllText("PDM/Kaufteile/Direkt.sldprt", "<Modell><Eigenschaft Name=""PDMID"" Wert=""5950"" /></Modell>")

        form._BG_Struktur.addartnr(Nothing, Öffnen("C:\PDM\Kaufteile\Direkt.sldprt"), New TreeNode())

        Assert.True(form._BG_Struktur.Artikel(0).Kaufteil)
        ' The file sits directly in the bought-in folder, with no second folder level, so the sub
        ' category stays an empty string.
        Assert.Equal("", form._BG_Struktur.Artikel(0).Unterkategorie)
    End Sub
End Class
