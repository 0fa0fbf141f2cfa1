' Stand-in for Finisar's SQLite provider (Finisar.SQLite), which is not to be had here: the
' members that PHPDuke calls, handing the work on to Mono's SQLite provider (Mono.Data.Sqlite).
Imports MonoSqlite = Mono.Data.Sqlite

Namespace Global.Finisar.SQLite

    Public Class SQLiteConnection
        Implements IDisposable

        Friend ReadOnly Inner As MonoSqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Inner = New MonoSqlite.SqliteConnection(connectionString)
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SQLiteCommand
        Implements IDisposable

        Private ReadOnly Inner As New MonoSqlite.SqliteCommand
        Private mConnection As SQLiteConnection

        Public Property CommandText() As String
            Get
                Return Inner.CommandText
            End Get
            Set(ByVal value As String)
                Inner.CommandText = value
            End Set
        End Property

        Public Property Connection() As SQLiteConnection
            Get
                Return mConnection
            End Get
            Set(ByVal value As SQLiteConnection)
                mConnection = value
                Inner.Connection = value.Inner
            End Set
        End Property

        ''' <summary>
        ''' This returns Mono's SqliteParameterCollection itself, so parameters added to it are
        ''' Mono.Data.Sqlite types rather than the Finisar.SQLite parameter collection.
        ''' </summary>
        Public ReadOnly Property Parameters() As MonoSqlite.SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Inner.ExecuteScalar()
        End Function

        Public Function ExecuteReader() As SQLiteDataReader
            Return New SQLiteDataReader(Inner.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SQLiteDataReader
        Implements IDisposable

        Private ReadOnly Inner As MonoSqlite.SqliteDataReader

        Friend Sub New(ByVal reader As MonoSqlite.SqliteDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal i As Integer) As Object
            Get
                Return Inner(i)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
