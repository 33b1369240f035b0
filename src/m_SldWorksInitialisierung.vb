' Binds the caller's ByRef SolidWorks variable to an instance that is already running, using
' GetObject, and returns True once the variable is set. A failing GetObject is caught on its own,
' so the Nothing check decides the outcome. Any other exception is shown with its stack trace and
' message and yields False.
Imports SldWorks

Public Class m_SldWorksInitialisierung

    Public Shared Function Solidworksbelegen(ByRef SwApp As SldWorks.SldWorks) As Boolean
        Dim eingabe As String

        Try
            Try
                ' When this fails, SwApp keeps the value it was passed, so a non-Nothing argument
                ' still counts as success.
                SwApp = GetObject(Class:="SldWorks.Application")
            Catch ece As Exception
            End Try
            ' With no running instance, the message is shown and False returned.
            If (SwApp Is Nothing) Then

                eingabe = "2"
                System.Windows.Forms.MessageBox.Show("Starten Sie SolidWorks", "SolidWorks Starten", System.Windows.Forms.MessageBoxButtons.OK)

                Select Case eingabe
                    Case "1"
                        Solidworksbelegen = Solidworksbelegen(SwApp)
                        Exit Function
                    Case "2"
                        Solidworksbelegen = False
                        Exit Function
                End Select

                SwApp.Visible = False
                SwApp.UserControlBackground = False
            End If
            Solidworksbelegen = True
        Catch ex3 As Exception
            Debug.Assert(False)
            MsgBox("Fehler:" & ex3.StackTrace & " wo:" & ex3.Message)
            Solidworksbelegen = False
        End Try
    End Function

End Class
