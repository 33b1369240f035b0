Imports System.Runtime.InteropServices
Imports System.Diagnostics

Module Fensterminimieren
    Private Declare Auto Function ShowWindow _
    Lib "user32.dll" (ByVal hwnd As System.IntPtr,
    ByVal nCmdShow As Int32) _
    As Integer
    Dim swapp, swmodel, Feature As Object
    Dim zaehler, swclose, xa As Integer
    Dim partpath, modname As String
    Dim procCounter As Object = New PerformanceCounter("Process", "% Processor Time", "SLDWorks")
    Const SW_HIDE As Integer = 0
    Const SW_SHOW As Integer = 5
    Const SW_RESTORE As Integer = 9

    '''' elektrisches Minimieren
    Public Sub Fensterminimiren()

        ' If no SLDWORKS process is running, there is no window to hide. With several instances,
        ' only the first one found is hidden.
        Dim pro() As Process
        Dim zeiger As System.IntPtr
        pro = Process.GetProcessesByName("SLDWORKS")
        If pro.Length = 0 Then Exit Sub
        zeiger = pro(0).MainWindowHandle
        ' SW_HIDE hides the window completely rather than minimizing it.
        ShowWindow(zeiger, SW_HIDE)
    End Sub
End Module
