' Stand-in for the Access database engine (ACE OLE DB provider): its DAO engine object
' "DAO.DBEngine.120", which CreateObject makes. CompactDatabase compacts the SQLite file.
Imports System.Runtime.InteropServices

Namespace Global.DAO

    <ProgId("DAO.DBEngine.120")> _
    Public Class DBEngine

        ' Writes a compacted copy of the source database to the destination file, which must not
        ' exist yet.
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String)
            Using cnn As New System.Data.OleDb.OleDbConnection("Data Source=" & SrcName)
                cnn.Open()
                Dim cmd As New System.Data.OleDb.OleDbCommand("VACUUM INTO ?", cnn)
                cmd.Parameters.AddWithValue("@Destination", DstName.Replace("\", "/"))
                cmd.ExecuteNonQuery()
            End Using
        End Sub

    End Class

End Namespace
