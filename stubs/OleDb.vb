' Stand-in for the Jet OLE DB provider (System.Data.OleDb) and JRO.JetEngine, which Mono lacks.
' It declares only the members the program calls and hands the work to Mono.Data.Sqlite: the
' "Data Source" of the connection string names the file, and the .max files are SQLite databases.

Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module OleDbStandIn
        ''' <summary>The "Data Source" of a Jet connection string, as a path for this system.</summary>
        Friend Function Data_Source(ByVal sConnectionString As String) As String
            For Each sPart As String In sConnectionString.Split(";"c)
                Dim iLoc As Integer = sPart.IndexOf("="c)
                If iLoc > 0 AndAlso sPart.Substring(0, iLoc).Trim.ToLower = "data source" Then
                    Return sPart.Substring(iLoc + 1).Trim.Replace("\"c, IO.Path.DirectorySeparatorChar)
                End If
            Next
            Return ""
        End Function
    End Module

    Public Class OleDbConnection
        Friend ReadOnly SqlConnection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            SqlConnection = New SqliteConnection("Data Source=" & Data_Source(connectionString) & ";FailIfMissing=True")
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return SqlConnection.State
            End Get
        End Property

        Public Sub Open()
            SqlConnection.Open()
        End Sub

        Public Sub Close()
            SqlConnection.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly MyCommand As SqliteCommand

        Friend Sub New(ByVal Command As SqliteCommand)
            MyCommand = Command
        End Sub

        ''' <summary>OLE DB binds by position, so the name is dropped and the value fills the next ?.</summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            MyCommand.Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly MyCommand As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            MyCommand = New SqliteCommand(cmdText, connection.SqlConnection)
            Parameters = New OleDbParameterCollection(MyCommand)
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(MyCommand.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly MyReader As SqliteDataReader

        Friend Sub New(ByVal Reader As SqliteDataReader)
            MyReader = Reader
        End Sub

        Public Function Read() As Boolean
            Return MyReader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return MyReader(name)
            End Get
        End Property

        Public Sub Close()
            MyReader.Close()
        End Sub
    End Class

End Namespace

Namespace Global.JRO

    Public Class JetEngine
        ''' <summary>Writes a compacted copy of the source database to the destination file.</summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim MySource As New System.Data.OleDb.OleDbConnection(SourceConnection)
            MySource.Open()
            Using MyVacuum As New SqliteCommand("VACUUM INTO ?", MySource.SqlConnection)
                MyVacuum.Parameters.Add(New SqliteParameter With {.Value = System.Data.OleDb.Data_Source(Destconnection)})
                MyVacuum.ExecuteNonQuery()
            End Using
            MySource.Close()
        End Sub
    End Class

End Namespace
