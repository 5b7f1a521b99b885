Imports System.IO
''' <summary>
''' Decides where the program's Access databases live and records the connection string to them.
''' When GetOSVersion reports "Vista/Win2008Server" or "Unknown", it uses a folder under the Public
''' profile's Documents, creating it and copying the license and inspection databases there from the
''' startup folder if they are missing. Otherwise it uses the startup folder itself. In both cases
''' it then builds the ACE OLEDB connection string for PIGData1.accdb.
''' </summary>
Module modGNConfigLoad
    'PURPOSE: Loads the Application's configuration information into the global variables.
    Public Sub LoadAppConfig()

        'Are we running on at least Vista or 2008 Server?
        If GetOSVersion() = "Vista/Win2008Server" Or GetOSVersion() = "Unknown" Then
            'Get public folder
            frmMain.g_PIGDatabasePath = Environment.GetEnvironmentVariable("Public") & "\Documents\Property Inspector General"
            If Directory.Exists(frmMain.g_PIGDatabasePath) = False Then
                Directory.CreateDirectory(frmMain.g_PIGDatabasePath)
            End If
            'Check for license database
            If Not System.IO.File.Exists(frmMain.g_PIGDatabasePath & "\xlic10.accdb") Then
                Try
                    ' A copy is made only when the target is absent, so an existing database is
                    ' never replaced.
                    File.Copy(Application.StartupPath & "\xlic10.accdb", frmMain.g_PIGDatabasePath & "\xlic10.accdb")
                    System.IO.File.SetAttributes(frmMain.g_PIGDatabasePath & "\xlic10.accdb", System.IO.FileAttributes.Hidden)
                Catch ex As Exception
                    ' The error is only shown, so setup continues and the connection string below
                    ' still points at the missing file.
                    MsgBox("Error setting up license database file. " & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")

                End Try
            End If

            If Not System.IO.File.Exists(frmMain.g_PIGDatabasePath & "\PIGData1.accdb") Then
                Try
                    File.Copy(Application.StartupPath & "\PIGData1.accdb", frmMain.g_PIGDatabasePath & "\PIGData1.accdb")

                Catch ex As Exception
                    MsgBox("Error setting up Inspection Database file. " & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Error")

                End Try
            End If


        Else
            'XP or earlier.  Use the application folder.
            frmMain.g_PIGDatabasePath = Application.StartupPath


        End If
        frmMain.g_PIGConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & frmMain.g_PIGDatabasePath & "\PIGData1.accdb"
        ' modReports builds its data adapters from this setting, not from the global.
        My.Settings("PIGData1ConnectionString") = frmMain.g_PIGConnectionString



    End Sub

   
End Module
