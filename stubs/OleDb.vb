' Stand-in for the Jet OLE DB provider, which cannot be had off Windows (Mono's own System.Data.OleDb
' is not implemented). Only the members Form1 calls; the work is handed on to SQLite through
' Mono.Data.Sqlite. The Access file named by Data Source becomes an SQLite file under the working
' directory (C:\Temp\Brain.mdb is Temp/Brain.mdb), created from the schema beside the program
' (Brain.sql) when missing.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As New SqliteConnection()

        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Sub Open()
            Dim source As String = Regex.Match(ConnectionString, "Data Source=([^;]*)").Groups(1).Value
            Dim file As String = Regex.Replace(source, "^[A-Za-z]:", "").Replace("\"c, "/"c).TrimStart("/"c)
            Dim isNew As Boolean = Not IO.File.Exists(file)
            If isNew Then Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
            Sqlite.ConnectionString = "Data Source=" & file
            Sqlite.Open()
            If isNew Then
                Dim schema As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.ChangeExtension(Path.GetFileName(file), ".sql"))
                Using create As New SqliteCommand(IO.File.ReadAllText(schema), Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub

    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ''' <summary>Jet binds the ? markers by position, so the name is ignored.</summary>
        Public Sub AddWithValue(name As String, value As Object)
            Add(value)
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        ''' <summary>
        ''' Jet ignores a field list between DELETE and FROM, and takes a WHERE criterion that is a
        ''' column alone as true where the column holds a value; SQLite needs both spelled out.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim sql As String = Regex.Replace(CommandText, "^\s*DELETE\s.*?\bFROM\s", "DELETE FROM ", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bWHERE\s+(\w+)\s*$", "WHERE IFNULL($1, '') <> ''", RegexOptions.IgnoreCase)
            Dim command As New SqliteCommand(sql, Connection.Sqlite)
            For Each value As Object In Parameters
                command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Public Class OleDbDataReader

        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property

    End Class

    Public Class OleDbDataAdapter

        Private ReadOnly command As OleDbCommand

        Public Sub New(command As OleDbCommand)
            Me.command = command
        End Sub

        ''' <summary>Opens and closes the connection itself when it is closed, as the real one does.</summary>
        Public Function Fill(table As DataTable) As Integer
            Dim wasClosed As Boolean = command.Connection.Sqlite.State = ConnectionState.Closed
            If wasClosed Then command.Connection.Open()
            Try
                Using adapter As New SqliteDataAdapter(command.ToSqlite())
                    Return adapter.Fill(table)
                End Using
            Finally
                If wasClosed Then command.Connection.Close()
            End Try
        End Function

    End Class

End Namespace
