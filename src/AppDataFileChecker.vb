' Points Utilities2.ExportPath at the parent folder of the per-user local app data path, shows it
' in a message box, then checks whether each of four .sav files exists in that data path.
Imports System.IO

Module AppDataFileChecker

    Sub CheckLocalDataFiles()
        SetAppDataDirectory()

        MsgBox(Utilities2.ExportPath)

        Dim De(4) As String
        De(1) = "activated.sav"
        De(2) = "loggedin.sav"
        De(3) = "onlinemode.sav"
        De(4) = "premium.sav"

        For i = 1 To UBound(De)

            If File.Exists(Application.LocalUserAppDataPath & "/" & De(i)) = False Then


            End If

        Next
    End Sub
    Sub SetAppDataDirectory()
        Utilities2.ExportPath = IO.Directory.GetParent(Application.LocalUserAppDataPath).ToString
    End Sub

End Module
