' Test helper: a fresh data folder (the environment variable Public points at a temporary folder)
' holding the databases the build made, and plain reads and writes of those databases.
Imports Mono.Data.Sqlite

Public Module DataFolder
    Public Property Folder As String

    Public Sub MakeFresh()
        Dim pub = Path.Combine(Path.GetTempPath(), "pig-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("Public", pub)
        Folder = Path.Combine(pub, "Documents", "Property Inspector General")
        Directory.CreateDirectory(Folder)
        For Each db In {"PIGData1.accdb", "xlic10.accdb"}
            File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, db), Path.Combine(Folder, db))
        Next
    End Sub

    ' Runs sql on a database of the data folder and gives the first column of the first row.
    Public Function Query(db As String, sql As String) As Object
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Folder, db))
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
