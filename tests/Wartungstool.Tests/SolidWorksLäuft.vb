<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Starts the SLDWORKS stand-in for all tests and makes the example drive of stubs/ their drive C:.
''' Form1's default instance belongs to the thread, so the tests run one after another on one thread.
''' </summary>
Public Class SolidWorksLäuft
    Implements IDisposable

    Private SolidWorks As Process

    Public Sub New()
        Directory.SetCurrentDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "C"))
        Starten()
    End Sub

    Public Sub Starten()
        SolidWorks = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SLDWORKS")) With {.UseShellExecute = False})
    End Sub

    Public Sub Beenden()
        SolidWorks.Kill()
        SolidWorks.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Beenden()
    End Sub
End Class

<CollectionDefinition("SolidWorks")>
Public Class SolidWorksSammlung
    Implements ICollectionFixture(Of SolidWorksLäuft)
End Class

Module Testhilfe
    ''' <summary>The Form1 the modules use, emptied as after a start.</summary>
    Function LeeresForm1() As Form1
        LeeresForm1 = Global.Wartungstool.My.MyProject.Forms.Form1
        LeeresForm1.TreeView1.Nodes.Clear()
        LeeresForm1.ListView1.Items.Clear()
        LeeresForm1._BG_Struktur.Clear()
        ' The parts-list tables follow the typed tables Artikel, Typ and Bilder.
        For Each tabelle In LeeresForm1._BG_Struktur.Tables.Cast(Of DataTable).Skip(3).ToList()
            LeeresForm1._BG_Struktur.Tables.Remove(tabelle)
        Next
    End Function

    ''' <summary>Opens a document in the SolidWorks stand-in as the active one.</summary>
    Function Öffnen(pfad As String) As SldWorks.ModelDoc2
        Dim fehler, warnungen As Integer
        Öffnen = New SldWorks.SldWorks().OpenDoc6(pfad, 0, 1, "", fehler, warnungen)
        Assert.NotNull(Öffnen)
    End Function

    ''' <summary>Closes every document in the SolidWorks stand-in.</summary>
    Sub AlleSchließen()
        Dim solidWorks As New SldWorks.SldWorks()
        Do While solidWorks.ActiveDoc IsNot Nothing
            solidWorks.CloseDoc(solidWorks.ActiveDoc.GetTitle())
        Loop
    End Sub

    ''' <summary>What the routines reported in red in ListView1.</summary>
    Function RotGemeldet(form As Form1) As IEnumerable(Of String)
        Return form.ListView1.Items.Cast(Of ListViewItem).Where(Function(i) i.ForeColor = Color.Red).Select(Function(i) i.Text)
    End Function

    ''' <summary>Scans the example assembly as the button "BG durchsuchen" does.</summary>
    Function AnlageDurchsuchen() As Form1
        AnlageDurchsuchen = LeeresForm1()
        Öffnen("C:\PDM\Anlage\Anlage.sldasm")
        BG_Einlesen.BGdurchsuchen()
    End Function
End Module
