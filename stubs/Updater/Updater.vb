' Stand-in for the separate updater program that iContacts starts as Updater.exe beside
' iContacts.exe before it ends. It downloads and installs nothing: it only reports that it
' was started.
Module Updater
    Sub Main()
        Microsoft.VisualBasic.MsgBox("Updater.exe was started by iContacts.", Microsoft.VisualBasic.MsgBoxStyle.Information, "Updater")
    End Sub
End Module
