' Stand-in for the SolidWorks application object (SldWorks.Application), not the real API: it opens,
' closes and walks the small XML model files of the stand-in (see ModelDoc2.vb).
Imports System.IO
Imports System.Runtime.InteropServices

Namespace SldWorks

    <ProgId("SldWorks.Application")>
    Public Class SldWorks
        ' CreateObject makes a new instance on every call, so all state of the running SolidWorks
        ' is Shared.
        Private Shared ReadOnly Geladen As New Dictionary(Of String, ModelDoc2)
        Private Shared ReadOnly Geöffnet As New List(Of ModelDoc2)
        Private Shared ReadOnly Ganzzahlen As New Dictionary(Of Integer, Integer)
        Private Shared ReadOnly Schalter As New Dictionary(Of Integer, Boolean)
        Public Property Visible As Boolean
        Public Property UserControlBackground As Boolean

        ' Started as SLDWORKS 'C:\...\X.sldasm', SolidWorks shows that document first.
        Shared Sub New()
            For Each prozess In Process.GetProcessesByName("SLDWORKS")
                Dim argumente = File.ReadAllText("/proc/" & prozess.Id & "/cmdline").Split(ChrW(0))
                If argumente.Length > 1 AndAlso argumente(1) <> "" Then Öffnen(argumente(1))
            Next
        End Sub

        Public ReadOnly Property ActiveDoc As ModelDoc2
            Get
                Return Geöffnet.LastOrDefault()
            End Get
        End Property

        Public Function OpenDoc6(FileName As String, Type As Integer, Options As Integer, Configuration As String, ByRef Errors As Integer, ByRef Warnings As Integer) As ModelDoc2
            OpenDoc6 = Öffnen(FileName)
            If OpenDoc6 Is Nothing Then Errors = 2 ' Datei nicht gefunden
        End Function

        Public Sub CloseDoc(Name As String)
            For Each dokument In Geöffnet.Where(Function(d) String.Equals(d.GetTitle(), Name, StringComparison.OrdinalIgnoreCase)).ToList()
                Geöffnet.Remove(dokument)
                Geladen.Remove(Laufwerk(dokument.GetPathName()))
            Next
        End Sub

        Public Function GetUserPreferenceIntegerValue(UserPreferenceValue As Integer) As Integer
            Ganzzahlen.TryGetValue(UserPreferenceValue, GetUserPreferenceIntegerValue)
        End Function

        Public Function SetUserPreferenceIntegerValue(UserPreferenceValue As Integer, Value As Integer) As Boolean
            Ganzzahlen(UserPreferenceValue) = Value
            Return True
        End Function

        Public Function GetUserPreferenceToggle(UserPreferenceValue As Integer) As Boolean
            Schalter.TryGetValue(UserPreferenceValue, GetUserPreferenceToggle)
        End Function

        Public Sub SetUserPreferenceToggle(UserPreferenceValue As Integer, OnFlag As Boolean)
            Schalter(UserPreferenceValue) = OnFlag
        End Sub

        Public Function GetRayTraceRenderer(Type As Integer) As RayTraceRenderer
            Return New RayTraceRenderer()
        End Function

        ' Opens and activates a document; Nothing when its file is missing.
        Private Shared Function Öffnen(pfad As String) As ModelDoc2
            Öffnen = Laden(pfad)
            If Öffnen Is Nothing Then Exit Function
            Geöffnet.Remove(Öffnen)
            Geöffnet.Add(Öffnen)
        End Function

        ' The same document object for the same file while it is loaded.
        Friend Shared Function Laden(pfad As String) As ModelDoc2
            Dim datei = Laufwerk(pfad)
            If Not Geladen.ContainsKey(datei) Then
                If Not File.Exists(datei) Then Return Nothing
                Geladen(datei) = New ModelDoc2(pfad, XElement.Load(datei))
            End If
            Return Geladen(datei)
        End Function

        ' Drive C:\ is the current folder of the process; a path without a drive is used as it is.
        Friend Shared Function Laufwerk(pfad As String) As String
            If pfad.StartsWith("C:\", StringComparison.OrdinalIgnoreCase) Then pfad = pfad.Substring(3)
            Return Path.GetFullPath(pfad.Replace("\"c, "/"c))
        End Function
    End Class

    ' Stand-in for GetObject: the running SolidWorks while a process named SLDWORKS runs.
    Public Module Verbindung
        Public Function GetObject(Optional PathName As String = Nothing, Optional [Class] As String = Nothing) As Object
            If Process.GetProcessesByName("SLDWORKS").Length = 0 Then Throw New Exception("Cannot create ActiveX component.")
            Return New SldWorks()
        End Function
    End Module

End Namespace
