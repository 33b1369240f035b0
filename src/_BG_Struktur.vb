' Builds the DataSet tables of an assembly structure from the custom properties of SolidWorks
' models. addartnr records each distinct component once in the Artikel table and colours its tree
' node by how the assembly shows children in the BOM; for a non-Kaufteil assembly that hides its
' children, it calls addnewBOM to create a table named after its PDMID. fillbom then fills such a
' table, counting repeated PDMIDs in Stückzahl. Files under c_Kaufteilpfad are flagged Kaufteil,
' and the two folder levels below it become Hauptkategorie and Unterkategorie, also collected in
' the Typ table. The zähler and positionsnr counters are shared between the two fill methods, and
' savedataset writes every table to XML.
Partial Class _BG_Struktur
    Public Sub addartnr(ByVal component As Object, ByVal swmodel As SldWorks.ModelDoc2, ByVal Tn As TreeNode)

        Dim match As Boolean = False
        Dim allreadymatch As Boolean = False

        Dim cpm As SldWorks.CustomPropertyManager
        Dim modext As SldWorks.ModelDocExtension
        Dim Dokumenten_typ As Integer

        Dim val_name As String = Nothing
        Dim val_ As String = Nothing

        ' Überspringen wenn komponente zurück gedrückt
        If component IsNot Nothing Then
            ' component is late-bound, so these members are resolved at run time, and Or evaluates
            ' both checks.
            If component.issuppressed = True Or component.ExcludeFromBOM = True Then
                Exit Sub
            End If
            swmodel = component.getmodeldoc()
        End If

        modext = swmodel.Extension
        cpm = modext.CustomPropertyManager("")

        ' Get4 returns the property text through the ByRef val_; the node text below shows it, or
        ' stays empty when PDMID is not set.
        allreadymatch = cpm.Get4(Form1.c_PDMID, False, val_name, val_)
        Tn.Text = val_
        ' Prüfen ob schon als Artikel vorhanden
        If val_ = "" Then
            match = False
        Else
            ' The string filter is checked again numerically, so once a row is found, a
            ' non-numeric PDMID makes CInt throw.
            For Each rows As DataRow In Form1._BG_Struktur.Artikel.Select("PDMID = '" & val_.Replace("'", "''") & "'")
                If rows.Item("PDMID") = CInt(val_) Then
                    match = True
                End If
            Next
        End If

        ' A component with an empty PDMID never matches above, so each of its occurrences adds a
        ' new Artikel row with a fresh generated number.
        If match = False Then
            Dokumenten_typ = swmodel.GetType()
            Dim row As DataRow
            row = Form1._BG_Struktur.Artikel.NewRow()

            row.BeginEdit()
            match = cpm.Get4(Form1.c_PDMID, False, val_name, val_)
            If val_ = "" Then
                ' zähler is also advanced by fillbom, so generated IDs do not repeat across both
                ' tables; for example, with zähler at 5 this row gets PDMID 6.
                zähler = zähler + 1
                row.Item("PDMID") = zähler
            Else
                row.Item("PDMID") = CInt(val_)
            End If

            row.Item("Dateipfad") = swmodel.GetPathName()
            match = cpm.Get4(c_Bezeichnung_01, False, val_name, val_)
            row.Item("Bezeichnung_01") = val_
            match = cpm.Get4(c_Bezeichnung_02, False, val_name, val_)
            row.Item("Bezeichnung_02") = val_
            match = cpm.Get4(c_Konstrukteur, False, val_name, val_)
            row.Item("Konstrukteur") = val_
            match = cpm.Get4(c_Gewicht, False, val_name, val_)
            row.Item("Gewicht") = 0.0
            match = cpm.Get4(c_Material, False, val_name, val_)
            row.Item("Material") = val_
            match = cpm.Get4(c_Oberflächenbehandlung, False, val_name, val_)
            row.Item("Oberflächenbehandlung") = val_
            match = cpm.Get4(c_Version, False, val_name, val_)
            row.Item("Version") = val_
            match = cpm.Get4(c_Freigabeam, False, val_name, val_)
            If val_ = "" Then
                ' CDate parses with the current culture, so a Freigabeam text must use a format
                ' that culture accepts.
                row.Item("Freigabeam") = CDate("01.01.1900")
            Else
                row.Item("Freigabeam") = CDate(val_)
            End If
            ' kaufteil also registers the category pair in Typ, so this call comes before the
            ' category columns are filled.
            row.Item("Kaufteil") = kaufteil(row.Item("Dateipfad"))
            If row.Item("Kaufteil") = True Then
                row.Item("Hauptkategorie") = addhauprkategorie(row.Item("Dateipfad"))
                row.Item("Unterkategorie") = addUnterkategorie(row.Item("Dateipfad"))
                row.Item("Zeichnung") = False
            Else
                row.Item("Zeichnung") = True
            End If

            row.Item("Konstruktive_BG") = False
            row.Item("Dateityp") = "sldprt"
            ' Type 2 is handled as an assembly: hidden children give a green node and a nested BOM
            ' table, and visible children give a goldenrod node marked Konstruktive_BG without
            ' Zeichnung.
            If Dokumenten_typ = 2 Then
                If swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = False Then

                    Tn.BackColor = Color.Green
                    row.Item("Konstruktive_BG") = False
                    row.Item("Dateityp") = "sldasm"
                    If row.Item("Kaufteil") = False Then
                        ' The PDMID value is converted to String and becomes the name of the new
                        ' table, which fillbom can fill later.
                        addnewBOM(row.Item("PDMID"))
                    End If
                ElseIf swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = True Then


                    Tn.BackColor = Color.Goldenrod ' Konstruktives BG
                    row.Item("Zeichnung") = False
                    row.Item("Konstruktive_BG") = True
                    row.Item("Dateityp") = "sldasm"

                End If
            End If

            row.EndEdit()
            ' The row is added only after every column is set, so a conversion error above leaves
            ' Artikel unchanged.
            Form1._BG_Struktur.Artikel.Rows.Add(row)

        Else
            ' This branch is only reached for a known PDMID, so an existing item only has its node
            ' recoloured and no row is added.
            If match = True Then
                Dokumenten_typ = swmodel.GetType()
                If Dokumenten_typ = 2 Then
                    If swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = False Then
                        Tn.BackColor = Color.Green
                    ElseIf swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = True Then
                        Tn.BackColor = Color.Goldenrod
                    End If
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Reads the same properties as addartnr, but into the given table; a repeated PDMID raises
    ''' Stückzahl instead of adding a row, so a PDMID seen three times ends with Stückzahl 3 and
    ''' keeps its first Positions_nr.
    ''' </summary>
    Public Sub fillbom(ByVal component As Object, ByVal swmodel As SldWorks.ModelDoc2, ByVal stckltable As DataTable)
        Dim match As Boolean = False
        Dim allreadymatch As Boolean = False

        Dim cpm As SldWorks.CustomPropertyManager
        Dim modext As SldWorks.ModelDocExtension
        Dim Dokumenten_typ As Integer

        Dim val_name As String = Nothing
        Dim val_ As String = Nothing

        ' Überspringen wenn komponente zurück gedrückt
        If component IsNot Nothing Then
            ' Suppressed or BOM-excluded components are neither counted nor listed.
            If component.issuppressed = True Or component.ExcludeFromBOM = True Then
                Exit Sub
            End If
            swmodel = component.getmodeldoc()
        End If

        modext = swmodel.Extension
        cpm = modext.CustomPropertyManager("")
        allreadymatch = cpm.Get4(Form1.c_PDMID, False, val_name, val_)
        ' Prüfen ob schon als Artikel vorhanden
        If val_ = "" Then
            match = False
        Else

            ' Unlike addartnr, CInt is applied before the lookup, so a non-numeric PDMID throws
            ' here even when the table is empty.
            For Each rows As DataRow In stckltable.Select("PDMID = '" & CInt(val_) & "'")
                If rows.Item("PDMID") = CInt(val_) Then
                    match = True
                    rows.BeginEdit()
                    ' Tables created by addnewBOM have String columns, so "2" + 1 is added as a
                    ' number and stored back as text "3".
                    rows.Item("Stückzahl") = rows.Item("Stückzahl") + 1
                    rows.EndEdit()
                End If
            Next
        End If

        If match = False Then

            Dokumenten_typ = swmodel.GetType()
            Dim row As DataRow
            row = stckltable.NewRow()
            row.BeginEdit()
            match = cpm.Get4(Form1.c_PDMID, False, val_name, val_)
            ' positionsnr grows only for new rows, so positions follow the order in which items
            ' are first seen; this method never resets it.
            positionsnr = positionsnr + 1
            If val_ = "" Then
                zähler = zähler + 1
                row.Item("PDMID") = zähler
                row.Item("Positions_nr") = positionsnr
                row.Item("Stückzahl") = 1
            Else
                row.Item("PDMID") = CInt(val_)
                row.Item("Positions_nr") = positionsnr
                row.Item("Stückzahl") = 1
            End If

            row.Item("Dateipfad") = swmodel.GetPathName()
            match = cpm.Get4(c_Bezeichnung_01, False, val_name, val_)
            row.Item("Bezeichnung_01") = val_
            match = cpm.Get4(c_Bezeichnung_02, False, val_name, val_)
            row.Item("Bezeichnung_02") = val_
            match = cpm.Get4(c_Konstrukteur, False, val_name, val_)
            row.Item("Konstrukteur") = val_
            match = cpm.Get4(c_Gewicht, False, val_name, val_)
            row.Item("Gewicht") = 0.0
            match = cpm.Get4(c_Material, False, val_name, val_)
            row.Item("Material") = val_
            match = cpm.Get4(c_Oberflächenbehandlung, False, val_name, val_)
            row.Item("Oberflächenbehandlung") = val_
            match = cpm.Get4(c_Version, False, val_name, val_)
            row.Item("Version") = val_
            match = cpm.Get4(c_Freigabeam, False, val_name, val_)
            If val_ = "" Then
                row.Item("Freigabeam") = CDate("01.01.1900")
            Else
                row.Item("Freigabeam") = CDate(val_)
            End If
            row.Item("Kaufteil") = kaufteil(row.Item("Dateipfad"))
            If row.Item("Kaufteil") = True Then
                row.Item("Hauptkategorie") = addhauprkategorie(row.Item("Dateipfad"))
                row.Item("Unterkategorie") = addUnterkategorie(row.Item("Dateipfad"))
                row.Item("Zeichnung") = False
            Else
                row.Item("Zeichnung") = True
            End If

            row.Item("Konstruktive_BG") = False
            row.Item("Dateityp") = "sldprt"
            ' Assemblies are only marked sldasm here; no node colour or nested table is handled.
            If Dokumenten_typ = 2 Then
                row.Item("Dateityp") = "sldasm"
            End If


            row.EndEdit()

            stckltable.Rows.Add(row)


        End If

    End Sub

    ''' <summary>
    ''' Adds a table named after the PDMID only when no table of that name exists; columns get no
    ''' type, so they hold strings, and only PDMID rejects DBNull.
    ''' </summary>
    Public Sub addnewBOM(PDMID As String)

        Dim newBOM As Boolean = False
        Dim dst As DataSet = Form1._BG_Struktur

        For y As Integer = 0 To dst.Tables.Count - 1
            If PDMID = dst.Tables.Item(y).TableName Then
                newBOM = True
            End If
        Next

        If newBOM = False Then
            Dim newtable As DataTable = dst.Tables.Add(PDMID)
            Dim column As DataColumn
            column = newtable.Columns.Add("PDMID")
            column.AllowDBNull = False

            newtable.Columns.Add("Stückzahl")
            newtable.Columns.Add("Positions_nr")
            newtable.Columns.Add("Bezeichnung_01")
            newtable.Columns.Add("Bezeichnung_02")
            newtable.Columns.Add("Konstrukteur")
            newtable.Columns.Add("DateiTyp")
            newtable.Columns.Add("Hauptkategorie")
            newtable.Columns.Add("Unterkategorie")
            newtable.Columns.Add("Preis")
            newtable.Columns.Add("Gewicht")
            newtable.Columns.Add("Material")
            newtable.Columns.Add("Oberflächenbehandlung")
            newtable.Columns.Add("Version")
            newtable.Columns.Add("Freigabeam")
            newtable.Columns.Add("Konstruktive_BG")
            newtable.Columns.Add("Zeichnung")
            newtable.Columns.Add("Dateipfad")
            newtable.Columns.Add("Kaufteil")

        End If
        ' Label5 shows the table count after every call, whether or not a table was added.
        Form1.Label5.Text = dst.Tables.Count
    End Sub


    Public Sub savedataset()
        ' Writes the whole DataSet, including the BOM tables added at run time, to the file held
        ' in _Datafile.
        Form1._BG_Struktur.WriteXml(_Datafile.FullName)
    End Sub

    Private Function kaufteil(filepath As String) As Boolean
        kaufteil = False
        ' Like treats the prefix as a pattern followed by a wildcard, so characters such as ?, #
        ' or [ in c_Kaufteilpfad act as wildcards.
        If filepath Like Form1.c_Kaufteilpfad & "*" Then
            kaufteil = True

            addkategorie(filepath)
        End If

    End Function

    Private Sub addkategorie(filepath As String)
        Dim match As Boolean = False
        Dim tbl As DataTable = Form1._BG_Struktur.Typ
        If filepath Like Form1.c_Kaufteilpfad & "*" Then
            Dim pfad As String = filepath.Replace(Form1.c_Kaufteilpfad, "")

            ' The trailing "\" gives a file directly below the prefix an empty Unterkategorie.
            Dim temp() As String = (pfad & "\").Split("\")

            ' An empty Typ table takes the first pair without a duplicate check.
            If tbl.Rows.Count - 1 < 0 Then

                tbl.Rows.Add(temp(0), temp(1))
            Else


                Dim expression As String
                expression = "Hauptkategorie = '" & temp(0).Replace("'", "''") & "'"
                match = False
                Dim foundRows As DataRow() = tbl.Select(expression)


                ' Pairs are unique by both columns: the same Hauptkategorie with a new
                ' Unterkategorie is still added.
                For Each rows As DataRow In foundRows
                    If rows.Item("Unterkategorie") = temp(1) Then
                        match = True
                    End If
                Next

                If match = False Then
                    Dim row As DataRow
                    row = Typ.NewRow
                    row.BeginEdit()
                    row.Item("Hauptkategorie") = temp(0)
                    row.Item("UnterKategorie") = temp(1)
                    row.EndEdit()
                    Typ.Rows.Add(row)
                End If


            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns the first segment after the prefix, or Nothing for other paths; a file right below
    ''' the prefix returns its own file name.
    ''' </summary>
    Function addhauprkategorie(filepath As String) As String
        If filepath Like Form1.c_Kaufteilpfad & "*" Then
            Dim pfad As String = filepath.Replace(Form1.c_Kaufteilpfad, "")

            Dim temp() As String = pfad.Split("\")
            Return temp(0)
        End If
    End Function

    ''' <summary>
    ''' The appended "\" makes sure there is a second segment, so a file right below the prefix gets
    ''' an empty Unterkategorie instead of an index error; other paths return Nothing.
    ''' </summary>
    Function addUnterkategorie(filepath As String) As String
        If filepath Like Form1.c_Kaufteilpfad & "*" Then
            Dim pfad As String = filepath.Replace(Form1.c_Kaufteilpfad, "")

            Dim temp() As String = (pfad & "\").Split("\")

            Return temp(1)
        End If

    End Function

End Class
