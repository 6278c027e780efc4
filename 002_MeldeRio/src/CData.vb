Imports System.Data.Common
Imports Mono.Data.Sqlite
Imports MySql.Data.MySqlClient

''' <summary>
''' Runs the forms' SQL. New() works on the company database through the open MysqlConnX; New(path)
''' opens a program's local data file, an SQLite database, and fails when the file is missing.
''' </summary>
Public Class CData
    Private ReadOnly conn As DbConnection
    Private ReadOnly factory As DbProviderFactory
    Private ReadOnly localFile As Boolean

    Public Sub New()
        conn = MysqlConnX
        factory = MySqlClientFactory.Instance
    End Sub

    ''' <summary>
    ''' The forms write the path with "\"; it is turned into this platform's separator.
    ''' </summary>
    Public Sub New(ByVal path As String)
        conn = New SqliteConnection("Data Source=" & path.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True")
        conn.Open()
        factory = SqliteFactory.Instance
        localFile = True
    End Sub

    Public Function QueryDatabase(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using adapter As DbDataAdapter = factory.CreateDataAdapter()
            adapter.SelectCommand = NewCommand(sql)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Runs a command; when it fails, AllDoneOK becomes False.
    ''' </summary>
    Public Sub DatabaseCommand(ByVal sql As String)
        Try
            NewCommand(sql).ExecuteNonQuery()
        Catch ex As Exception
            AllDoneOK = False
        End Try
    End Sub

    ''' <summary>
    ''' The balance update: a command like any other.
    ''' </summary>
    Public Sub DatabaseCommandBal(ByVal sql As String)
        DatabaseCommand(sql)
    End Sub

    Private Function NewCommand(ByVal sql As String) As DbCommand
        Dim command As DbCommand = conn.CreateCommand()
        command.CommandText = If(localFile, AccessDatesAsText(sql), sql)
        Return command
    End Function

    ''' <summary>
    ''' The local files' SQL writes dates as Access literals, #...#, which SQLite lacks: each # that
    ''' stands outside quoted text becomes a quote, so the date is stored as text. A doubled quote
    ''' inside a text turns the quoted state twice and leaves it as it was.
    ''' </summary>
    Private Shared Function AccessDatesAsText(ByVal sql As String) As String
        Dim result As New System.Text.StringBuilder(sql.Length)
        Dim quoted As Boolean
        For Each c As Char In sql
            If c = "'"c Then quoted = Not quoted
            result.Append(If(c = "#"c AndAlso Not quoted, "'"c, c))
        Next
        Return result.ToString()
    End Function
End Class
