' Stand-in for the Access OLE DB provider, which cannot be had outside Windows (Mono: "OleDb is not
' implemented"). It replaces only the System.Data.OleDb members that the program calls and hands
' every statement on to SQLite through Mono.Data.Sqlite. The program compiles it in on systems
' other than Windows; a type of the same name in the program takes precedence over System.Data's.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private mcnSqlite As SqliteConnection

        ''' <summary>
        ''' Opens the SQLite file named by Data Source; the program's backslashes become slashes. As
        ''' with Access, a missing file is not created.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            mcnSqlite = New SqliteConnection("Data Source=" & CStr(builder("Data Source")).Replace("\", "/") & ";FailIfMissing=True")
        End Sub

        Friend ReadOnly Property Sqlite() As SqliteConnection
            Get
                Return mcnSqlite
            End Get
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return mcnSqlite.State
            End Get
        End Property

        Public Sub Open()
            mcnSqlite.Open()
        End Sub

        Public Sub Close()
            mcnSqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            mcnSqlite.Dispose()
        End Sub

    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Private mcmdSqlite As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            mcmdSqlite = New SqliteCommand(cmdText, connection.Sqlite)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(mcmdSqlite.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return mcmdSqlite.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            mcmdSqlite.Dispose()
        End Sub

    End Class

    Public Class OleDbDataReader

        Private mdrSqlite As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mdrSqlite = reader
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mdrSqlite(name)
            End Get
        End Property

        Public Function Read() As Boolean
            Return mdrSqlite.Read()
        End Function

        Public Sub Close()
            mdrSqlite.Close()
        End Sub

    End Class

End Namespace
