' Stand-in for the Access database engine (ACE OLE DB provider): System.Data.OleDb.OleDbConnection.
' The database file named by "Data Source" is a SQLite file, opened through Mono.Data.Sqlite.
Imports System.Collections.Generic
Imports System.Data
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Friend Inner As SqliteConnection
        Friend ReadOnly Readers As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String = ""

        ' The file named by "Data Source", with backslashes turned into slashes. Provider and
        ' "Jet OLEDB:Database Password" are accepted and ignored.
        Public Overrides ReadOnly Property DataSource() As String
            Get
                For Each sPart As String In ConnectionString.Split(";"c)
                    Dim i As Integer = sPart.IndexOf("="c)
                    If i > 0 AndAlso String.Compare(sPart.Substring(0, i).Trim, "Data Source", True) = 0 Then
                        Return sPart.Substring(i + 1).Trim.Replace("\", "/")
                    End If
                Next
                Return ""
            End Get
        End Property

        Public Overrides Sub Open()
            ' Like Access, a missing file is an error rather than a new empty database.
            Inner = New SqliteConnection("Data Source=" & DataSource & ";FailIfMissing=True")
            Inner.Open()
        End Sub

        ' Readers still open on the connection are closed with it, as Access does, so that the
        ' file is released.
        Public Overrides Sub Close()
            For Each reader As OleDbDataReader In Readers
                reader.Close()
            Next
            Readers.Clear()
            If Inner IsNot Nothing Then
                Inner.Close()
                Inner.Dispose()
                Inner = Nothing
            End If
        End Sub

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return Inner.ServerVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
