' Three routines share the module-level SOLIDWORKS handle, and each one first rebinds it with
' CreateObject. Einstellungenauslesen copies four toggles and three integer preferences into named
' values of one registry key. Einstellungenänder overwrites those same seven preferences with
' constants. Einstellungzurücksetzen passes each stored value back to the matching setter under
' the same name. The value names must match one-to-one between the reading and restoring routines,
' so renaming one on only one side breaks the round trip.
Imports Microsoft
Imports Microsoft.Win32
Imports SwConst
Imports SwConst.swUserPreferenceIntegerValue_e
Imports SwConst.swUserPreferenceToggle_e

''' <summary>
''' Saves SOLIDWORKS assembly-loading preferences under HKCU\Software\DrateTor, applies fixed values
''' for maintenance, and restores the saved ones. Call Einstellungenauslesen before
''' Einstellungenänder, or the fixed values are what get saved.
''' </summary>
Module Allgemeine_Einstellungen
    ' Konstanten
    Public Const c_Bezeichnung_01 As String = "CADtitle2_home_language"
    Public Const c_Bezeichnung_02 As String = "CADtitle1_home_language"
    Public Const c_Konstrukteur As String = "Name"
    Public Const c_Oberflächenbehandlung As String = "Oberflächenbehandlung"
    Public Const c_Version As String = "SAPVersion"
    Public Const c_Freigabeam As String = "Datum"
    Public Const c_Gewicht As String = "Gewicht"
    Public Const c_Material As String = "Werkstoff"
    ''' <summary>
    ''' Shared late-bound handle; every routine assigns it again before use, so no call depends on
    ''' an earlier one having set it.
    ''' </summary>
    Dim swapp As Object
    Dim part As Object
    Dim boolstatus As Boolean

    Public Sub Einstellungenänder()
        swapp = CreateObject("SldWorks.Application")
        Part = swapp.activeDoc
        ' The integer preferences are set before the toggles; Einstellungzurücksetzen restores
        ' them in the same order.
        boolstatus = swapp.SetUserPreferenceIntegerValue(swResolveLightweight, 1)
        boolstatus = swapp.SetUserPreferenceIntegerValue(swPerformanceAssemRebuildOnLoad, swPromptAlwaysNever_e.swResponseAlways)
        boolstatus = swapp.SetUserPreferenceIntegerValue(swCheckForOutOfDateLightweightComponents, 2)


        swapp.SetUserPreferenceToggle(swAutoLoadPartsLightweight, False)
        swapp.SetUserPreferenceToggle(swPerformanceAlwaysResolveSubassemblies, True)
        swapp.SetUserPreferenceToggle(swLargeAsmModeEnabled, False)

        swapp.SetUserPreferenceToggle(swSaveNewComponentsToExternalFile, True)

    End Sub
    Public Sub Einstellungenauslesen()
        Swapp = CreateObject("SldWorks.Application")
        Part = swapp.activeDoc

        Dim registryKey As RegistryKey
        ' CreateSubKey opens the key if it exists and creates it otherwise, and returns it
        ' writable, so this also works on the first run.
        registryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\DrateTor\")


        ' The toggles come back as Boolean objects, and SetValue stores non-integer objects as
        ' strings, so these values hold the text True or False.
        registryKey.SetValue("SWALPL", swapp.GetUserPreferenceToggle(swAutoLoadPartsLightweight))
        registryKey.SetValue("SWPARS", swapp.GetUserPreferenceToggle(swPerformanceAlwaysResolveSubassemblies))
        registryKey.SetValue("SWLAME", swapp.GetUserPreferenceToggle(swLargeAsmModeEnabled))
        registryKey.SetValue("SWSNCTEF", swapp.GetUserPreferenceToggle(swSaveNewComponentsToExternalFile))


        ' The integer results are stored as DWORD values, so GetValue later returns them as
        ' Integer.
        registryKey.SetValue("SWRL", swapp.GetUserPreferenceIntegerValue(swResolveLightweight))
        registryKey.SetValue("SWPAROL", swapp.GetUserPreferenceIntegerValue(swPerformanceAssemRebuildOnLoad))
        registryKey.SetValue("SWCFODLC", swapp.GetUserPreferenceIntegerValue(swCheckForOutOfDateLightweightComponents))

        registryKey.Close()

    End Sub


    ''' <summary>
    ''' Also after a restart of the program, when the saved values are all that is left. If
    ''' nothing was saved, GetValue returns Nothing for each name.
    ''' </summary>
    Public Sub Einstellungzurücksetzen()
        swapp = CreateObject("SldWorks.Application")
        Dim registryKey As RegistryKey
        ' CreateSubKey instead of OpenSubKey means a missing key is created empty rather than
        ' coming back as Nothing.
        registryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\DrateTor\")
        boolstatus = swapp.SetUserPreferenceIntegerValue(swResolveLightweight, registryKey.GetValue("SWRL"))
        boolstatus = swapp.SetUserPreferenceIntegerValue(swPerformanceAssemRebuildOnLoad, registryKey.GetValue("SWPAROL"))
        boolstatus = swapp.SetUserPreferenceIntegerValue(swCheckForOutOfDateLightweightComponents, registryKey.GetValue("SWCFODLC"))


        ' GetValue returns the string written by Einstellungenauslesen, not a Boolean, and it is
        ' passed on as it is through late binding.
        swapp.SetUserPreferenceToggle(swAutoLoadPartsLightweight, registryKey.GetValue("SWALPL"))
        swapp.SetUserPreferenceToggle(swPerformanceAlwaysResolveSubassemblies, registryKey.GetValue("SWPARS"))
        swapp.SetUserPreferenceToggle(swLargeAsmModeEnabled, registryKey.GetValue("SWLAME"))

        swapp.SetUserPreferenceToggle(swSaveNewComponentsToExternalFile, registryKey.GetValue("SWSNCTEF"))

        registryKey.Close()
    End Sub
End Module
