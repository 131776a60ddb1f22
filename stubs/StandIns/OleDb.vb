' Stand-in for the Jet OLE DB provider (System.Data.OleDb, which Mono does not implement):
' the members the program calls, handed on to SQLite through Mono.Data.Sqlite.
' The database file is made from the schema beside it (same name, .sql) when it is missing.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Friend ReadOnly Sqlite As New SqliteConnection
    Private DataFile As String
    Private Text As String

    Public Property ConnectionString As String
        Get
            Return Text
        End Get
        Set(value As String)
            Text = value
            ' The Provider key is ignored here; only Data Source is read.
            Dim parts As New DbConnectionStringBuilder With {.ConnectionString = value}
            DataFile = CStr(parts("Data Source")).Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite.ConnectionString = "Data Source=" & DataFile
        End Set
    End Property

    Public ReadOnly Property State As ConnectionState
        Get
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        ' A missing database file is created here from its schema, where the Jet provider would
        ' fail to open it.
        Dim isNew As Boolean = Not File.Exists(DataFile)
        Sqlite.Open()
        If isNew Then
            Using schema As New SqliteCommand(File.ReadAllText(Path.ChangeExtension(DataFile, ".sql")), Sqlite)
                schema.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub
End Class

Public Class OleDbDataAdapter
    Friend ReadOnly Sqlite As SqliteDataAdapter

    Public Sub New()
        Sqlite = New SqliteDataAdapter
    End Sub

    Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
        Sqlite = New SqliteDataAdapter(selectCommandText, selectConnection.Sqlite)
    End Sub

    Public ReadOnly Property SelectCommand As SqliteCommand
        Get
            Return Sqlite.SelectCommand
        End Get
    End Property

    Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
        Return Sqlite.Fill(dataSet, srcTable)
    End Function

    Public Function Update(dataSet As DataSet, srcTable As String) As Integer
        Return Sqlite.Update(dataSet, srcTable)
    End Function
End Class

Public Class OleDbCommandBuilder
    Private ReadOnly Sqlite As SqliteCommandBuilder

    Public Sub New(adapter As OleDbDataAdapter)
        Sqlite = New SqliteCommandBuilder(adapter.Sqlite)
    End Sub
End Class

Public Class OleDbCommand
    Public Property CommandText As String
    Public Property Connection As OleDbConnection

    Public Function ExecuteNonQuery() As Integer
        Using command As New SqliteCommand(CommandText, Connection.Sqlite)
            Return command.ExecuteNonQuery()
        End Using
    End Function
End Class
