Imports System.IO
Module modGNConfigLoad
    'PURPOSE: Points the licensing tool at the data folder of Property Inspector General
    '         (the folder its own LoadAppConfig sets up) and at the two databases there.
    Public Sub LoadAppConfig()
        frmMain.g_PIGDatabasePath = Environment.GetEnvironmentVariable("Public") & "\Documents\Property Inspector General"
        Directory.CreateDirectory(frmMain.g_PIGDatabasePath)
        For Each strFile As String In New String() {"xlic10.accdb", "PIGData1.accdb"}
            If Not File.Exists(frmMain.g_PIGDatabasePath & "\" & strFile) Then
                File.Copy(Application.StartupPath & "\" & strFile, frmMain.g_PIGDatabasePath & "\" & strFile)
            End If
        Next
        frmMain.g_PIGConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_PIGDatabasePath & "\PIGData1.accdb"
        frmMain.g_xlic10ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_PIGDatabasePath & "\xlic10.accdb"
    End Sub
End Module
