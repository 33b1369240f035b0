' Stand-in for the feature tree of a SolidWorks document and its components, not the real API; read
' from the <Feature> elements of a model file (see ModelDoc2.vb).

Namespace SldWorks

    Public Class Feature
        Private ReadOnly Typ As String
        Private ReadOnly Geschwister As List(Of Feature)
        Private ReadOnly Unterfeatures As New List(Of Feature)
        Private ReadOnly Komponente As Component2

        Friend Sub New(element As XElement, geschwister As List(Of Feature))
            Typ = element.@Typ
            Me.Geschwister = geschwister
            For Each unter In element.<Feature>
                Unterfeatures.Add(New Feature(unter, Unterfeatures))
            Next
            If Typ = "Reference" OrElse Typ = "ReferencePattern" Then Komponente = New Component2(element)
        End Sub

        Public Function GetTypeName2() As String
            Return Typ
        End Function

        Public Function GetNextFeature() As Feature
            Dim nächstes = Geschwister.IndexOf(Me) + 1
            Return If(nächstes < Geschwister.Count, Geschwister(nächstes), Nothing)
        End Function

        Public Function GetNextSubFeature() As Feature
            Return GetNextFeature()
        End Function

        Public Function GetFirstSubFeature() As Feature
            Return Unterfeatures.FirstOrDefault()
        End Function

        ' The component of a "Reference" or "ReferencePattern" feature.
        Public Function GetSpecificFeature2() As Object
            ' For any feature type other than Reference or ReferencePattern this stub gives
            ' Nothing, while SolidWorks returns that feature's own specific object.
            Return Komponente
        End Function
    End Class

    Public Class Component2
        Private ReadOnly Pfad As String
        Private ReadOnly Unterdrückt As Boolean
        Public ReadOnly Property Name2 As String
        Public ReadOnly Property ExcludeFromBOM As Boolean
        Public ReadOnly Property ReferencedConfiguration As String

        Friend Sub New(element As XElement)
            Pfad = element.@Pfad
            Name2 = element.@Name
            Unterdrückt = element.@Unterdrückt = "true"
            ExcludeFromBOM = element.@NichtInStückliste = "true"
            ReferencedConfiguration = element.@Konfiguration
        End Sub

        Public Function GetPathName() As String
            Return Pfad
        End Function

        Public Function IsSuppressed() As Boolean
            Return Unterdrückt
        End Function

        Public Function GetModelDoc() As ModelDoc2
            Return SldWorks.Laden(Pfad)
        End Function

        Public Function FirstFeature() As Feature
            Return GetModelDoc()?.FirstFeature()
        End Function
    End Class

End Namespace
