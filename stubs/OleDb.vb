' STAND-IN: a small replacement for the Microsoft Jet OLE DB provider, which can't be had here
' (under Mono every System.Data.OleDb class throws "OleDb is not implemented"). It declares only
' the classes and members that the program calls, so that its System.Data.OleDb code binds to
' these, and hands every query on to SQLite through Mono.Data.Sqlite. What it does itself is only
' what Jet does and SQLite doesn't: it takes the file from the connection string's Data Source
' (backslashes turned into the path separator), binds the "?" parameters by position and runs
' Jet's "select top N ..." as "... limit N". The Jet database password is not checked.
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim source As String = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Sqlite = New SqliteConnection("Data Source=" & source.Replace("\"c, Path.DirectorySeparatorChar) & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend ReadOnly Sqlite As New SqliteCommand()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Dim top As Match = Regex.Match(cmdText, "^\s*select\s+top\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If top.Success Then cmdText = "select " & top.Groups(2).Value & " limit " & top.Groups(1).Value
            Sqlite.CommandText = cmdText
            Sqlite.Connection = connection.Sqlite
        End Sub

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Sqlite)
            End Get
        End Property

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Sqlite.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.command = command
        End Sub

        ''' <summary>Like Jet, binds by position: the name is not used.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return reader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return reader(ordinal)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand() As OleDbCommand
        Public ReadOnly Property TableMappings() As New DataTableMappingCollection()

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using adapter As New SqliteDataAdapter(SelectCommand.Sqlite)
                For Each mapping As DataTableMapping In TableMappings
                    adapter.TableMappings.Add(mapping.SourceTable, mapping.DataSetTable)
                Next
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
