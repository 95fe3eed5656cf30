' Prompts for a database login, using the stored settings as defaults, and keeps the accepted
' values in My.Settings.
Imports GarmeNexBizObject
Imports System.Data.SqlClient
Public Module mdGeneric
    Public Sub Login()
        With New CPUFramework.frmCPULogin
            Dim loggedinOK = .ShowForm(My.Settings.dbServer, My.Settings.dbdatabase, My.Settings.dbusername, My.Settings.dbPassword)
            ' End stops the whole application at once, so callers never run on after a failed
            ' login.
            If loggedinOK = False Then
                End
            Else
                My.Settings.dbServer = .ServerName
                My.Settings.dbdatabase = .Database
                My.Settings.dbusername = .UserName
                My.Settings.dbPassword = .Password
            End If
        End With
    End Sub
End Module
