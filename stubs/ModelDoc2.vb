' Stand-in for SolidWorks documents, not the real API. A document is a small XML model file with
' the SolidWorks ending (.sldprt part, .sldasm assembly, .slddrw drawing):
'   <Modell StücklisteZeigtUnterteile="false">                 active configuration: children in the BOM
'     <Eigenschaft Name="PDMID" Wert="1000" />                 custom property
'     <Feature Typ="Reference" Name="Welle-1" Pfad="C:\PDM\Teile\Welle.sldprt"
'              Unterdrückt="true" NichtInStückliste="true" Konfiguration="Standard" />   component
'     <Feature Typ="LocalLPattern"> <Feature Typ="ReferencePattern" ... /> </Feature>
'   </Modell>

Namespace SldWorks

    Public Class ModelDoc2
        Private ReadOnly Pfad As String
        Private ReadOnly Features As New List(Of Feature)
        Public ReadOnly Property Extension As ModelDocExtension
        Public ReadOnly Property ConfigurationManager As ConfigurationManager

        Friend Sub New(pfad As String, modell As XElement)
            Me.Pfad = pfad
            For Each element In modell.<Feature>
                Features.Add(New Feature(element, Features))
            Next
            Extension = New ModelDocExtension(New CustomPropertyManager(modell.<Eigenschaft>.ToDictionary(Function(e) e.@Name, Function(e) e.@Wert)))
            ConfigurationManager = New ConfigurationManager(New Configuration(modell.@StücklisteZeigtUnterteile = "true"))
        End Sub

        Public Shadows Function [GetType]() As Integer
            Return Array.IndexOf({".sldprt", ".sldasm", ".slddrw"}, IO.Path.GetExtension(Pfad).ToLowerInvariant()) + 1
        End Function

        Public Function GetPathName() As String
            Return Pfad
        End Function

        Public Function GetTitle() As String
            Return Pfad.Substring(Pfad.LastIndexOfAny({"\"c, "/"c}) + 1)
        End Function

        Public Function FirstFeature() As Feature
            Return Features.FirstOrDefault()
        End Function

        ' Views belong to the renderer, which is not rebuilt here.
        Public Sub ShowNamedView2(VName As String, ViewId As Integer)
        End Sub

        ''' <summary>
        ''' The body is empty, so unlike SolidWorks this stub never changes the view.
        ''' </summary>
        Public Sub ViewZoomtofit2()
        End Sub
    End Class

    Public Class ModelDocExtension
        Private ReadOnly Eigenschaften As CustomPropertyManager
        Private ReadOnly Einstellungen As New Dictionary(Of Integer, Double)

        Friend Sub New(eigenschaften As CustomPropertyManager)
            Me.Eigenschaften = eigenschaften
        End Sub

        ''' <summary>
        ''' ConfigName is ignored: every name gives the one property set of the file, while
        ''' SolidWorks keeps separate properties per configuration.
        ''' </summary>
        Public ReadOnly Property CustomPropertyManager(ConfigName As String) As CustomPropertyManager
            Get
                Return Eigenschaften
            End Get
        End Property

        ''' <summary>
        ''' UserPreferenceOption is ignored here, unlike SolidWorks, which uses it to pick the scope
        ''' of the setting.
        ''' </summary>
        Public Function SetUserPreferenceDouble(UserPreferenceValue As Integer, UserPreferenceOption As Integer, Value As Double) As Boolean
            Einstellungen(UserPreferenceValue) = Value
            Return True
        End Function

        Public Function GetUserPreferenceDouble(UserPreferenceValue As Integer, UserPreferenceOption As Integer) As Double
            Einstellungen.TryGetValue(UserPreferenceValue, GetUserPreferenceDouble)
        End Function
    End Class

    Public Class CustomPropertyManager
        Private ReadOnly Werte As Dictionary(Of String, String)

        Friend Sub New(werte As Dictionary(Of String, String))
            Me.Werte = werte
        End Sub

        Public Function Get4(FieldName As String, UseCached As Boolean, ByRef ValOut As String, ByRef ResolvedValOut As String) As Boolean
            Get4 = Werte.TryGetValue(FieldName, ValOut)
            If Not Get4 Then ValOut = ""
            ResolvedValOut = ValOut
        End Function
    End Class

    Public Class ConfigurationManager
        Public ReadOnly Property ActiveConfiguration As Configuration

        Friend Sub New(aktiv As Configuration)
            ActiveConfiguration = aktiv
        End Sub
    End Class

    Public Class Configuration
        Public ReadOnly Property ShowChildComponentsInBOM As Boolean

        Friend Sub New(zeigtUnterteile As Boolean)
            ShowChildComponentsInBOM = zeigtUnterteile
        End Sub
    End Class

End Namespace
