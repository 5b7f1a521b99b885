' Stand-in for the Access database engine (ACE OLE DB provider): System.Data.OleDb.OleDbCommand.
' Runs the Access SQL the programs give on SQLite: "?" placeholders bound by position (parameter
' names are decoration), "DELETE * FROM", names beginning with digits such as 000DBVersion.
Imports System.Data
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly mParameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""

        Public Shadows Property Connection As OleDbConnection

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return Connection
            End Get
            Set(ByVal value As DbConnection)
                Connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As DbTransaction

        Public Overrides Property CommandType As CommandType = CommandType.Text

        Public Overrides Property CommandTimeout As Integer = 30

        Public Overrides Property DesignTimeVisible As Boolean = True

        ''' <summary>
        ''' This defaults to None here. The real OleDbCommand defaults to Both.
        ''' </summary>
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.None

        ''' <summary>
        ''' Cancel and Prepare do nothing here. The real OleDbCommand passes both on to the
        ''' provider, and its Prepare throws InvalidOperationException when the connection is not
        ''' open.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = ToSqlite()
                Return OleDbDataReader.AccessValue(cmd.ExecuteScalar())
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return CType(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim cmd As SqliteCommand = ToSqlite()
            Dim reader As New OleDbDataReader(cmd, cmd.ExecuteReader(behavior))
            Connection.Readers.Add(reader)
            Return reader
        End Function

        ' The command in SQLite's terms: quoted text, "quoted", `quoted` and [bracketed] parts are
        ' kept as they are; outside them each ? becomes @pN (N = its position), bound to parameter N,
        ' and a name beginning with digits is bracketed.
        Private Function ToSqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.Inner Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim iCount As Integer = 0
            Dim sSql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            sSql = Regex.Replace(sSql, "'[^']*'|""[^""]*""|`[^`]*`|\[[^\]]*\]|\?|\b\d+[A-Za-z_]\w*", _
                Function(m As Match) As String
                    If m.Value = "?" Then
                        iCount += 1
                        Return "@p" & (iCount - 1)
                    ElseIf Char.IsDigit(m.Value(0)) Then
                        Return "[" & m.Value & "]"
                    End If
                    Return m.Value
                End Function)
            Dim cmd As New SqliteCommand(sSql, Connection.Inner)
            ' Binding goes by position only, up to the smaller of the two counts, so extra
            ' parameters are ignored. Each parameter's OleDbType is never used here, while the
            ' real provider converts the value to that type.
            For i As Integer = 0 To Math.Min(iCount, mParameters.Count) - 1
                cmd.Parameters.AddWithValue("@p" & i, mParameters(i).SqliteValue)
            Next
            Return cmd
        End Function

    End Class

End Namespace
