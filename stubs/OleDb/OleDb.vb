' Stand-in for System.Data.OleDb and the Access OLE DB provider, which Mono does not have: only the
' members that the forms call, each handing the real work to SQLite through Mono.Data.Sqlite. The
' connection string's Data Source is then a SQLite file.
Namespace OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return Sqlite.ConnectionString
            End Get
            Set(ByVal value As String)
                Sqlite.ConnectionString = value
            End Set
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand With {.Sqlite = Sqlite.CreateCommand()}
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend Sqlite As New SqliteCommand

        Public Property CommandType As CommandType
            Get
                Return Sqlite.CommandType
            End Get
            Set(ByVal value As CommandType)
                Sqlite.CommandType = value
            End Set
        End Property

        Public Property CommandText As String
            Get
                Return Sqlite.CommandText
            End Get
            Set(ByVal value As String)
                Sqlite.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection With {.Sqlite = Sqlite.Parameters}
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Sqlite.ExecuteScalar()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.Sqlite = Sqlite.ExecuteReader()}
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend Sqlite As SqliteParameterCollection

        ''' <summary>
        ''' Unlike System.Data.OleDb, which ignores parameter names for text commands and binds
        ''' values by order to "?" marks, SQLite here binds each value by its name, so named marks
        ''' in the SQL work. AddWithValue also returns nothing here, where the real method returns
        ''' the new OleDbParameter.
        ''' </summary>
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Sqlite.AddWithValue(parameterName, value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Friend Sqlite As SqliteDataReader

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Sqlite.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return Sqlite.GetName(ordinal)
        End Function

        Public Function Read() As Boolean
            Return Sqlite.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Sqlite(ordinal)
            End Get
        End Property

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(selectCommandText, selectConnection.Sqlite)
        End Sub

        ''' <summary>
        ''' Column types come from SQLite, so an integer column fills as Long, where the Access
        ''' provider gives Integer for a Long Integer field.
        ''' </summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Fill(dataTable)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

End Namespace
