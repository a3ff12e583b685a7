' Stand-in for the Jet OLE DB provider (System.Data.OleDb) off Windows, where there is no Jet engine.
' It keeps the database that the connection string's Data Source names as an SQLite file and hands
' the SQL on to SQLite through Mono.Data.Sqlite. Parameters bind by position to ?, as in OLE DB.
' Only the members that the program calls are here.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            'Jet takes Windows paths, SQLite this machine's
            Dim file As String = builder("Data Source").ToString().Replace("\"c, IO.Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & file)
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        'OLE DB binds by position: the name is not used
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly Sql As String
        Private ReadOnly Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Sql = cmdText
            Me.Connection = connection
        End Sub

        Private Function Command() As SqliteCommand
            Dim cmd As New SqliteCommand(Sql, Connection.Sqlite)
            For Each value In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Command().ExecuteReader())
        End Function

        Public Function ExecuteScalar() As Object
            Return Command().ExecuteScalar()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            Me.Reader = reader
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Reader(name)
            End Get
        End Property

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Reader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class
End Namespace
