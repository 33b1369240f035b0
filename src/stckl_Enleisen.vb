Imports Microsoft.VisualBasic
Imports SwConst

Module stckl_Enleisen
    Private swApp As SldWorks.SldWorks
    Private merker1 As Boolean = False
    Private component
    Private feature
    Private part
    Private glbconfname
    Private gefunden As Boolean = False
    ''' <summary>
    ''' y holds a component's path, y2 its name2 and y1 "1" or "2", while getype01 holds the current
    ''' feature's type name; refconfig receives the referenced configuration in suchen02.
    ''' </summary>
    Private refconfig, t, y, y1, y2, getype01 As String
    Private merker2 As Boolean
    Private swmodel As SldWorks.ModelDoc2
    ''' <summary>
    ''' Both fields are read once, when the module is first used, so they keep referring to the
    ''' DataSet and table that Form1._BG_Struktur held at that moment.
    ''' </summary>
    Dim allbom As DataSet = Form1._BG_Struktur
    Dim arttable As System.Data.DataTable = Form1._BG_Struktur.Tables("Artikel")
    Public Sub stckleinlesen_01()


        For i As Integer = 0 To arttable.Rows.Count - 1
            Dim rowart As DataRow = arttable.Rows(i)
            If rowart("DateiTyp") = "sldasm" And rowart("Kaufteil") = False And rowart("Konstruktive_BG") = False Then

                Form1.VerbindungSW()
                swApp = CreateObject("SldWorks.Application")

                swmodel = swApp.ActiveDoc
                ' fillbom reads ActiveDoc, so the current document, if any, is closed first and the
                ' assembly opened here must become the active one; one that does not open is skipped.
                If swmodel IsNot Nothing Then BGschließen(swmodel.GetTitle())
                If BGöffnen(rowart("Dateipfad"), 2) Is Nothing Then Continue For

                ' Each assembly's BOM is the DataSet table named after its PDMID, so its rows land
                ' in a table of their own.
                Dim stckltable As DataTable = allbom.Tables(CStr(rowart("PDMID")))

                ' Both counters are reset before every walk, so counts from an earlier assembly do
                ' not carry over into this table.
                Form1._BG_Struktur.zähler = 0
                Form1._BG_Struktur.positionsnr = 0

                fillbom(stckltable)


                Fensterminimieren.Fensterminimiren()

            End If

        Next i

    End Sub
    ''' <summary>
    ''' Closes the document with the given title; any error is swallowed, so the caller goes on to
    ''' open the next assembly.
    ''' </summary>
    Public Sub BGschließen(ByVal modname As String)
        Try
            swApp = CreateObject("SldWorks.Application")
            swmodel = swApp.ActiveDoc
            swApp.CloseDoc(modname)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the opened document, or Nothing, listed in red in ListView1, when it does not open.
    ''' </summary>
    Public Function BGöffnen(ByVal modname As String, ByVal typenr As Integer)
        Dim lerror As Integer
        Dim lwarning As Integer

        Try
            swApp = Nothing
            swApp = CreateObject("SldWorks.Application")

            ' typenr is passed on as the OpenDoc6 document type (2 from stckleinlesen_01), with
            ' options 1 and no configuration name; an exception leaves the result Nothing.
            part = swApp.OpenDoc6(modname, typenr, 1, "", lerror, lwarning)

            BGöffnen = part

        Catch ex As Exception

        End Try
        If BGöffnen Is Nothing Then Form1.ListView1.Items.Add("Nicht geöffnet: " & modname).ForeColor = Color.Red
    End Function


    ''' <summary>
    ''' Walks the active document's top-level features from FirstFeature through getnextfeature.
    ''' Only component references, patterns and mirror features act; every other feature is passed
    ''' over.
    ''' </summary>
    Private Sub fillbom(ByVal stckltable As DataTable)

        swApp = CreateObject("SldWorks.Application")
        part = swApp.ActiveDoc
        feature = part.FirstFeature
        swmodel = swApp.ActiveDoc

        Dim d As Object

        Do While (Not feature Is Nothing)
            getype01 = feature.gettypename2
            Select Case getype01

                Case "Reference"

                    component = feature.GetSpecificFeature2

                    y = component.Getpathname
                    y2 = component.name2
                    ' y1 is the component's type (1 part, 2 assembly), read from its file ending,
                    ' since a suppressed component has no model.
                    y1 = IIf(LCase(y) Like "*.sldasm", "2", "1")
                    ' A part is added as one entry. An assembly is added too, and when its active
                    ' configuration shows child components in the BOM, suchen01a walks its own
                    ' features into the same table.
                    Select Case y1
                        Case "1"
                            Form1._BG_Struktur.fillbom(component, swmodel, stckltable)
                        Case "2"
                            Form1._BG_Struktur.fillbom(component, swmodel, stckltable)
                            ' swmodel now holds the subassembly's document and stays that way for
                            ' the following features of this walk.
                            swmodel = component.getmodeldoc
                            If swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = True Then
                                d = component.firstfeature
                                suchen01a(d, stckltable)
                            End If
                    End Select

                Case Else

                    ' Like "*Pattern" matches any type name ending in Pattern. ReferencePattern,
                    ' LPattern and FlatPattern fall into empty cases and add nothing; any other
                    ' such name reaches Case Else.
                    If getype01 Like "*Pattern" Then

                        Select Case getype01

                            Case "ReferencePattern"
                            Case "LPattern"
                            Case "FlatPattern"

                            Case Else

                                y = feature.gettypename2
                                ' Pattern and mirror entries list their instances, the
                                ' subfeatures of the pattern.
                                d = feature.getfirstsubfeature
                                suchen02(d, stckltable)

                        End Select

                    ElseIf getype01 = "MirrorCompFeat" Then

                        y = feature.gettypename2
                        d = feature.getfirstsubfeature
                        suchen02(d, stckltable)

                    End If

            End Select
            feature = feature.getnextfeature
        Loop

    End Sub

    ''' <summary>
    ''' Walks one subassembly's features the way fillbom walks the top level and recurses into
    ''' nested subassemblies, so a tree of any depth is added to one table.
    ''' </summary>
    Private Sub suchen01a(ByVal subfeature As Object, ByVal stckltable As DataTable)
        ' Any error ends this level's walk with a red "Fehlerhafte Referenz" in ListView1; the
        ' caller then continues with its next feature.
        Try
            Dim a As Object


            Do While (Not subfeature Is Nothing)

                getype01 = subfeature.gettypename2
                Select Case getype01

                    Case "Reference"

                        component = subfeature.GetSpecificFeature2

                        y = component.Getpathname
                        y2 = component.name2
                        y1 = IIf(LCase(y) Like "*.sldasm", "2", "1")

                        ' Each reference's path is listed in ListView1 and the form is redrawn, so
                        ' progress shows during a long walk.
                        Form1.ListView1.Items.Add(y)
                        Form1.Refresh()


                        Select Case y1
                            Case "1"
                                Form1._BG_Struktur.fillbom(component, swmodel, stckltable)
                            Case "2"
                                Form1._BG_Struktur.fillbom(component, swmodel, stckltable)
                                swmodel = component.getmodeldoc
                                If swmodel.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = True Then
                                    a = component.firstfeature
                                    suchen01a(a, stckltable)
                                End If


                        End Select

                    Case Else

                        If getype01 Like "*Pattern" Then

                            Select Case getype01

                                Case "ReferencePattern"
                                Case "LPattern"
                                Case "FlatPattern"

                                Case Else

                                    y = feature.gettypename2
                                    a = subfeature.getfirstsubfeature
                                    suchen02(a, stckltable)

                            End Select

                        ElseIf getype01 = "MirrorCompFeat" Then

                            y = feature.gettypename2
                            a = subfeature.getfirstsubfeature
                            suchen02(a, stckltable)

                        End If

                End Select
                subfeature = subfeature.getnextfeature

            Loop
        Catch ex As Exception
            Form1.ListView1.Items.Add("Fehlerhafte Referenz").ForeColor = Color.Red
        End Try
    End Sub
    ''' <summary>
    ''' Walks the subfeatures of a pattern or mirror feature with getnextsubfeature. Only
    ''' ReferencePattern entries are added, and suchen01a walks the features of assembly instances
    ''' that show children in the BOM.
    ''' </summary>
    Private Sub suchen02(ByVal subfeature As Object, ByVal stckltable As DataTable)
        ' An error outside the inner handler ends this walk without any ListView1 entry.
        Try
            Dim a As Object

            Do While (Not subfeature Is Nothing)

                getype01 = subfeature.gettypename2

                Select Case subfeature.GetTypeName2

                    Case "ReferencePattern"

                        ' The inner handler lets one failing pattern entry be skipped, shown in
                        ' red in ListView1, without ending the walk.
                        Try
                            component = subfeature.GetSpecificFeature2

                            y = component.Getpathname

                            y2 = component.name2
                            y1 = IIf(LCase(y) Like "*.sldasm", "2", "1")
                            refconfig = component.ReferencedConfiguration

                            Form1._BG_Struktur.fillbom(component, swmodel, stckltable)


                            ' y1 holds "2" for an assembly; because of AndAlso, getmodeldoc is
                            ' read only for assemblies.
                            If y1 = 2 AndAlso component.getmodeldoc.ConfigurationManager.ActiveConfiguration.ShowChildComponentsInBOM = True Then
                                a = component.firstfeature
                                suchen01a(a, stckltable)
                            End If
                        Catch ex As Exception
                            Form1.ListView1.Items.Add("Fehlerhafte Referenz").ForeColor = Color.Red
                        End Try


                End Select
                subfeature = subfeature.getnextsubfeature
            Loop
        Catch ex As Exception

        End Try
    End Sub
End Module
