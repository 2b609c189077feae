' Stand-in for SQL Server's System.Data.SqlClient, which can't be had here. It takes the calls the
' program makes and hands them on to SQLite (Mono.Data.Sqlite): one database file a catalog,
' "<catalog>.db" in lower case, in the folder QUABETRO_DB_DIR names (the working folder when it is
' unset). Every host name means this machine. Only "Select Top n ..." is translated to SQLite. SQLite's
' errors come out as SqlException, and a transaction holds every command on its connection.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlClient

    ''' <summary>
    ''' Opening, BeginTransaction and Commit follow SqlClient's messages, but a catalog here is a
    ''' SQLite file rather than a database on a server.
    ''' </summary>
    Public Class SqlConnection
        Private _ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend OpenReader As SqlDataReader
        Friend Transaction As SqlTransaction

        Public Property ConnectionString As String
            Get
                Return _ConnectionString
            End Get
            Set(value As String)
                If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The ConnectionString property can't be set while the connection is open.")
                _ConnectionString = value
            End Set
        End Property

        Public Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim Catalog = Regex.Match(_ConnectionString, "Initial Catalog\s*=\s*([^;]+)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().ToLowerInvariant()
            Dim Folder = Environment.GetEnvironmentVariable("QUABETRO_DB_DIR")
            If String.IsNullOrEmpty(Folder) Then Folder = IO.Directory.GetCurrentDirectory()
            Dim File_Path = IO.Path.Combine(Folder, Catalog & ".db")
            If Not IO.File.Exists(File_Path) Then Throw New SqlException("Cannot open database """ & Catalog & """ requested by the login.")
            Sqlite = New SqliteConnection("Data Source=" & File_Path & ";Version=3")
            Sqlite.Open()
        End Sub

        Public Function BeginTransaction() As SqlTransaction
            ' A second call replaces the pending transaction, whereas the real SqlConnection
            ' throws InvalidOperationException because it does not support parallel transactions;
            ' on a closed connection this fails with NullReferenceException instead of the real
            ' InvalidOperationException.
            Transaction = New SqlTransaction(Me, Sqlite.BeginTransaction())
            Return Transaction
        End Function

        ''' <summary>Closing rolls back a transaction that was not committed.</summary>
        Public Sub Close()
            If Sqlite Is Nothing Then Exit Sub
            OpenReader = Nothing
            Transaction = Nothing
            Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class SqlTransaction
        Private ReadOnly Connection As SqlConnection
        Private ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(connection As SqlConnection, sqlite As SqliteTransaction)
            Me.Connection = connection
            Me.Sqlite = sqlite
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
            Connection.Transaction = Nothing
        End Sub
    End Class

    Public Class SqlException
        Inherits Exception

        Friend Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class SqlParameterCollection
        Friend ReadOnly Values As New List(Of KeyValuePair(Of String, Object))

        ''' <summary>
        ''' Returns nothing, unlike the real AddWithValue, which returns the SqlParameter it
        ''' creates.
        ''' </summary>
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(New KeyValuePair(Of String, Object)(parameterName, value))
        End Sub
    End Class

    Public Class SqlCommand
        Private ReadOnly Sql As String
        Private ReadOnly Connection As SqlConnection
        Public ReadOnly Property Parameters As New SqlParameterCollection
        Public Property Transaction As SqlTransaction

        Public Sub New(cmdText As String, connection As SqlConnection, Optional transaction As SqlTransaction = Nothing)
            Sql = cmdText
            Me.Connection = connection
            Me.Transaction = transaction
        End Sub

        Private Function Prepare() As SqliteCommand
            If Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            If Connection.OpenReader IsNot Nothing Then Throw New InvalidOperationException("There is already an open DataReader associated with this Command which must be closed first.")
            If Transaction IsNot Connection.Transaction Then Throw New InvalidOperationException("The command's transaction must be the connection's pending transaction, if any.")
            Dim Top = Regex.Match(Sql, "^\s*Select\s+Top\s+(\d+)\s+(.*?)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim Text = If(Top.Success, "Select " & Top.Groups(2).Value & " LIMIT " & Top.Groups(1).Value & ";", Sql)
            Dim Command As New SqliteCommand(Text, Connection.Sqlite)
            For Each Parameter In Parameters.Values
                If Parameter.Value Is Nothing Then Throw New ArgumentException("The parameterized query expects the parameter '" & Parameter.Key & "', which was not supplied.")
                Command.Parameters.AddWithValue(Parameter.Key, Parameter.Value)
            Next
            Return Command
        End Function

        Public Function ExecuteReader() As SqlDataReader
            ' Every row is read into memory before this returns, so an error from any row comes
            ' out here, whereas the real SqlDataReader streams rows and can throw from Read.
            Dim Reader As New SqlDataReader(Connection)
            Try
                Using Command = Prepare(), Source = Command.ExecuteReader()
                    For Column = 0 To Source.FieldCount - 1
                        Reader.Names.Add(Source.GetName(Column))
                    Next
                    While Source.Read()
                        Dim Row(Source.FieldCount - 1) As Object
                        Source.GetValues(Row)
                        Reader.Rows.Add(Row)
                    End While
                End Using
            Catch ex As SqliteException
                Throw New SqlException(ex.Message, ex)
            End Try
            Connection.OpenReader = Reader
            Return Reader
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Using Command = Prepare()
                    Return Command.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New SqlException(ex.Message, ex)
            End Try
        End Function
    End Class

    Public Class SqlDataReader
        Private ReadOnly Connection As SqlConnection
        Friend ReadOnly Names As New List(Of String)
        Friend ReadOnly Rows As New List(Of Object())
        Private Position As Integer = -1

        Friend Sub New(connection As SqlConnection)
            Me.Connection = connection
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Rows.Count > 0
            End Get
        End Property

        Public Function Read() As Boolean
            Position += 1
            Return Position < Rows.Count
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Dim Column = Names.IndexOf(name)
                If Column < 0 Then Column = Names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If Column < 0 Then Throw New IndexOutOfRangeException(name)
                If Position < 0 OrElse Position >= Rows.Count Then Throw New InvalidOperationException("Invalid attempt to read when no data is present.")
                Return Rows(Position)(Column)
            End Get
        End Property

        ''' <summary>
        ''' Only frees the connection for the next command; Read and the indexer keep working
        ''' afterwards, whereas a closed real SqlDataReader throws InvalidOperationException on
        ''' them.
        ''' </summary>
        Public Sub Close()
            If Connection.OpenReader Is Me Then Connection.OpenReader = Nothing
        End Sub
    End Class

End Namespace
