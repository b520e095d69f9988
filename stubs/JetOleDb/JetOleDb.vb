' Stand-in for ADOX and the Jet OLE DB provider, which are not to be had here (and Mono's
' System.Data.OleDb is not implemented): only the members that Frm_検索 calls. The work database
' is an SQLite file, and the SQL is handed on to it through Mono.Data.Sqlite as it is given.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace ADOX

    Public Class Catalog
        ' Makes the empty database file that the connection string's Data Source names.
        Public Sub Create(ByVal ConnectString As String)
            IO.File.Create(System.Data.OleDb.OleDbConnection.DataSource(ConnectString)).Dispose()
        End Sub
    End Class

End Namespace

Namespace System.Data.OleDb

    Public Enum OleDbType
        Currency = 6
        [Date] = 7
        [Double] = 5
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Friend ReadOnly 接続 As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            接続 = New SqliteConnection("Data Source=" & DataSource(connectionString))
        End Sub

        Friend Shared Function DataSource(ByVal connectionString As String) As String
            Return CStr(New DbConnectionStringBuilder() With {.ConnectionString = connectionString}("Data Source"))
        End Function

        Public Sub Open()
            接続.Open()
        End Sub

        Public Sub Close()
            接続.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly 接続 As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Friend Sub New(ByVal connection As OleDbConnection)
            接続 = connection
        End Sub

        ' The ? placeholders are bound in the order the parameters were added.
        Private Function SQLコマンド() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, 接続.接続)
            For Each p In Parameters
                cmd.Parameters.Add(New SqliteParameter With {.Value = p.Value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd = SQLコマンド()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(SQLコマンド().ExecuteReader())
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly 読取 As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            読取 = reader
        End Sub

        Public Function Read() As Boolean
            Return 読取.Read()
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return 読取.GetString(ordinal)
        End Function

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return 読取.GetValue(ordinal)
        End Function

        Public Sub Close()
            読取.Close()
        End Sub
    End Class

End Namespace
