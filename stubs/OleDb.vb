' Stand-in for the Microsoft Access database engine (the ACE OLE DB provider), which is Windows-only.
' It holds only the members that frmDrive calls and hands the work on to Mono.Data.Sqlite: the file
' that the connection string's Data Source names is opened as an SQLite database.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Implements IDisposable

        Friend ReadOnly SqliteAdapter As SqliteDataAdapter

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Dim connection As New DbConnectionStringBuilder()
            connection.ConnectionString = selectConnectionString
            ' The Access engine reads \ as a folder separator, so it is one here too.
            Dim file As New SqliteConnectionStringBuilder()
            file.DataSource = CStr(connection("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
            SqliteAdapter = New SqliteDataAdapter(selectCommandText, file.ConnectionString)
        End Sub

        Public Function Fill(dataTable As DataTable) As Integer
            Return SqliteAdapter.Fill(dataTable)
        End Function

        Public Function Update(dataTable As DataTable) As Integer
            Return SqliteAdapter.Update(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SqliteAdapter.Dispose()
        End Sub
    End Class

    Public Class OleDbCommandBuilder

        ' The SQLite builder hooks the adapter, so that its Update makes the insert, update and delete commands.
        Public Sub New(adapter As OleDbDataAdapter)
            Dim builder As New SqliteCommandBuilder(adapter.SqliteAdapter)
        End Sub
    End Class

End Namespace
