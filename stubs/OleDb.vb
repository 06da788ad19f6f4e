' Stand-in for System.Data.OleDb, which Mono leaves unimplemented, and for the Access (Jet) engine,
' which can't be had off Windows: the members TestDal calls, handed on to SQLite through
' Mono.Data.Sqlite. A database file that is missing is made from Schema.sql beside the program.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly databaseFile As String

        ''' <summary>
        ''' Takes the Data Source of an OLE DB connection string. |DataDirectory| expands as in
        ''' ADO.NET: the AppDomain's DataDirectory, else the program's folder.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Dim dataDirectory As String = If(TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String), AppDomain.CurrentDomain.BaseDirectory)
            databaseFile = builder("Data Source").ToString().Replace("|DataDirectory|", dataDirectory & "\").Replace("\"c, Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & databaseFile)
        End Sub

        Public Sub Open()
            Dim isNew As Boolean = Not File.Exists(databaseFile)
            Sqlite.Open()
            If isNew Then
                Using create As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema.sql")), Sqlite)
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

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Function ExecuteNonQuery() As Integer
            Using command As SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>
        ''' OLE DB binds parameters by position, not by name: the n-th @name in the text takes the
        ''' n-th value added.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(Regex.Replace(CommandText, "@\w+", "?"), Connection.Sqlite)
            For Each value As Object In Parameters
                command.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ''' <summary>
        ''' Only the value is kept, as parameters bind by position.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using command As SqliteCommand = SelectCommand.ToSqlite(), adapter As New SqliteDataAdapter(command)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class
End Namespace
