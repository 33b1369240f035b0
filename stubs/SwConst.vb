' Stand-in for the SolidWorks constants (SwConst), not the real API: only the members Wartungstool
' uses, with values of the stand-in's own.

Namespace SwConst

    Public Enum swUserPreferenceIntegerValue_e
        swResolveLightweight
        swPerformanceAssemRebuildOnLoad
        swCheckForOutOfDateLightweightComponents
    End Enum

    Public Enum swUserPreferenceToggle_e
        swAutoLoadPartsLightweight
        swPerformanceAlwaysResolveSubassemblies
        swLargeAsmModeEnabled
        swSaveNewComponentsToExternalFile
    End Enum

    Public Enum swPromptAlwaysNever_e
        swResponseAlways
    End Enum

End Namespace
