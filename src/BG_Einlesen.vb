''' <summary>
''' Reads the structure of the active SolidWorks document into Form1.TreeView1 and
''' Form1._BG_Struktur. BGdurchsuchen closes and reopens the document, then walks its feature list.
''' Reference features become child nodes that are passed to addartnr, and their paths are listed in
''' Form1.ListView1. For a type 2 document, suchen01a recurses into each referenced component's
''' features, while suchen02 walks the subfeatures of pattern and mirror features and hands
''' references back to suchen01a. All three routines share the module fields, so component, y, y1,
''' y2 and getype01 are overwritten by every nested call.
''' </summary>
Module BG_Einlesen

    ''' <summary>
    ''' These COM references are shared by every routine here, so after a recursive call returns,
    ''' component holds the last reference read deeper down.
    ''' </summary>
    Dim swapp, part, feature, component As Object ' Verweis auf Part und letztes FeatureTeil und Feature
    Dim swmodel As SldWorks.ModelDoc2
    Dim glbconfname As Object 'Konfiguration
    Dim gefunden As Boolean = False ' Abschluss Durchsuchen
    ''' <summary>
    ''' y holds the referenced file path, y2 the component name, and y1 the type of the reopened top
    ''' document as text, checked against "1" or "2".
    ''' </summary>
    Dim a, t, y, y1, y2, getype01 As String ' Referenziertes Teil 
    Dim b As Boolean = False
    Dim c As Boolean
    Public Sub BGdurchsuchen()
        Fensterminimiren()
        swapp = CreateObject("SldWorks.Application")
        part = swapp.ActiveDoc
        If part Is Nothing Then Exit Sub
        feature = part.FirstFeature
        swmodel = swapp.activedoc
        Dim swModelpath As String
        Dim treepath As TreeView
        treepath = Form1.TreeView1
        swModelpath = swmodel.GetPathName
        y1 = swmodel.GetType
        ' The document is closed by its title and reopened from its path with the same type, and
        ' the one-second pause comes between the close and the reopen.
        stckl_Enleisen.BGschließen(swmodel.GetTitle)
        System.Threading.Thread.Sleep(1000) 'Zeit in der die Datei früher noch geschlossen wird
        swmodel = stckl_Enleisen.BGöffnen(swModelpath, y1)
        ' If the reopen returns nothing, the walk stops before any tree node is added.
        If swmodel Is Nothing Then Exit Sub

        part = swapp.ActiveDoc
        feature = part.FirstFeature
        Fensterminimiren()
        'TreeNodes erzeugen und Benennen, um das letzte FeatureTeil abzuspeichern
        Dim node0, node1, tn3 As TreeNode

        ' Each run adds another root node, and earlier trees in TreeView1 are not cleared here.
        node0 = treepath.Nodes.Add(swmodel.GetTitle)    'TreeNode 0 //Hauptteil mit allen SubNodes

        ' The root article is read from swmodel itself, with no component.
        Form1._BG_Struktur.addartnr(Nothing, swmodel, node0)
        While feature IsNot Nothing
            getype01 = feature.gettypename2
            If getype01 = "Reference" Then ' RefNode "Feature : Reference"
                component = feature.GetSpecificFeature2
                y = component.Getpathname
                y2 = component.name2
                ' y1 is read from the top document, not from the component, so every reference
                ' takes the same branch. Type 1 only adds a node, and type 2 also descends into
                ' the component's features.
                y1 = swmodel.GetType
                Form1.ListView1.Items.Add(y)
                Form1.Refresh()
                If y1 = "1" Then
                    node1 = node0.Nodes.Add(y2)
                    Form1._BG_Struktur.addartnr(component, swmodel, node1)
                Else
                    If y1 = "2" Then
                        node1 = node0.Nodes.Add(y2)
                        Form1._BG_Struktur.addartnr(component, swmodel, node1)

                        Dim subfeature As Object
                        subfeature = component.firstfeature
                        suchen01a(subfeature, node1, tn3)
                    End If
                End If
                ' Verschachtelte Konzenpte
            ElseIf getype01 Like "*Pattern" Then ' Reference Pattern
                ' The three named pattern types are skipped without a node. Any other type name
                ' ending in Pattern gets a node named after the type, and its subfeatures go to
                ' suchen02.
                Select Case getype01
                    Case "ReferencePattern"
                    Case "LPattern"
                    Case "FlatPattern"

                    Case Else
                        'Else Condition für alle weiteren "Patterns"
                        y = feature.gettypename2
                        node1 = node0.Nodes.Add(y)
                        ' component here is whatever the most recent reference assignment left, or
                        ' Nothing if no reference has been read yet.
                        Form1._BG_Struktur.addartnr(component, swmodel, node1)
                        Dim subfeature As Object
                        subfeature = feature.getfirstsubfeature
                        suchen02(subfeature, node1, tn3)


                End Select

            ElseIf getype01 = "MirrorCompFeat" Then

                y = feature.gettypename2
                node1 = node0.Nodes.Add(y)
                Form1._BG_Struktur.addartnr(component, swmodel, node1)
                Dim subfeature As Object
                subfeature = feature.getfirstsubfeature
                suchen02(subfeature, node1, tn3)


            End If

            feature = feature.getnextfeature ' nächster intern  "Befehl" wird angesprungen
        End While

    End Sub
    ''' <summary>
    ''' This walks one reference level and recurses into each type 2 component. Any exception
    ''' ends this level with a red "Fehlerhafte Referenz" node; nodes already added stay in the tree.
    ''' </summary>
    Private Sub suchen01a(ByVal subfeature As Object, ByVal tn1 As TreeNode, ByVal tn2 As TreeNode) ' Sucht in einem Verweis-Teil nach weiteren Verweisen und vergibt Nodes
        Dim node4, node7 As TreeNode
        Try

            While subfeature IsNot Nothing
                getype01 = subfeature.gettypename2
                If getype01 = "Reference" Then ' RefNode "Feature : Reference"

                    component = subfeature.GetSpecificFeature2
                    y = component.Getpathname
                    y2 = component.name2
                    y1 = swmodel.GetType
                    Form1.ListView1.Items.Add(y)
                    Form1.Refresh()
                    If y1 = "1" Then
                        node4 = tn1.Nodes.Add(y2)
                        Form1._BG_Struktur.addartnr(component, swmodel, node4)
                    Else
                        If y1 = "2" Then
                            ' tn2 is reused as the node for the current type 2 reference, so the
                            ' recursive call receives that node as both parent and second
                            ' argument.
                            tn2 = tn1.Nodes.Add(y2)
                            Form1._BG_Struktur.addartnr(component, swmodel, tn2)

                            Dim subfeature2 As Object
                            subfeature2 = component.firstfeature
                            suchen01a(subfeature2, tn2, tn2)
                        End If
                    End If
                ElseIf getype01 Like "*Pattern" Then ' Reference Pattern
                    ' Pattern handling matches the top level: the three named types add nothing,
                    ' and other pattern types get a node and a suchen02 walk.
                    Select Case getype01
                        Case "ReferencePattern"
                        Case "LPattern"
                        Case "FlatPattern"

                        Case Else
                            'Else Condition für alle weiteren "Patterns"
                            y = subfeature.gettypename2
                            tn2 = tn1.Nodes.Add(y)
                            Form1._BG_Struktur.addartnr(component, swmodel, tn2)
                            Dim subfeature2 As Object
                            subfeature2 = subfeature.getfirstsubfeature
                            suchen02(subfeature2, tn2, node7)

                    End Select

                End If
                subfeature = subfeature.getnextfeature
            End While
        Catch ex As Exception
            Dim node8 As TreeNode
            node8 = tn1.Nodes.Add("Fehlerhafte Referenz")
            node8.ForeColor = Color.Red
        End Try
    End Sub
    ''' <summary>
    ''' Only subfeatures whose type is exactly ReferencePattern are handled, and every other
    ''' subfeature is skipped. A failure while reading one reference adds a red "Fehlerhafte
    ''' Referenz" node and the loop continues. A failure outside that inner block ends the walk with
    ''' no marker.
    ''' </summary>
    Private Sub suchen02(ByVal subfeature As Object, ByVal tn As TreeNode, ByVal tn3 As TreeNode) ' Sucht in einem Pattern nach weiteren Verweisen und vergibt Nodes 

        Try
            While subfeature IsNot Nothing
                getype01 = subfeature.gettypename2
                Select Case subfeature.GetTypeName2 'prüft Typ
                    Case Is = "ReferencePattern" ' RefNode "Feature : Reference"


                        Try
                            component = subfeature.GetSpecificFeature2

                            y = component.Getpathname
                            y2 = component.name2
                            y1 = swmodel.GetType
                            a = component.ReferencedConfiguration
                            Dim node6 As TreeNode
                            node6 = tn.Nodes.Add(y2)
                            Form1._BG_Struktur.addartnr(component, swmodel, node6)

                            ' y1 is a String compared with the number 2 through Visual Basic
                            ' conversion, so only a type 2 top document descends into the
                            ' referenced component.
                            If y1 = 2 Then
                                Dim subfeature3 As Object
                                subfeature3 = component.firstfeature
                                suchen01a(subfeature3, node6, tn3)

                            End If
                        Catch ex As Exception
                            Dim node6 As TreeNode
                            node6 = tn.Nodes.Add("Fehlerhafte Referenz")
                            node6.ForeColor = Color.Red

                        End Try

                End Select

                ' Subfeatures are stepped with getnextsubfeature, while the feature walks above
                ' use getnextfeature.
                subfeature = subfeature.getnextsubfeature
            End While

        Catch ex As Exception

        End Try
    End Sub


End Module
