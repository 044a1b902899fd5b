' Stand-in for System.Data.OleDb, which Mono does not implement and which would need the Jet engine:
' only the members that Form1 calls, handing on to SQLite through Mono.Data.Sqlite. The Data Source of
' the Jet connection string names the database file, which is a SQLite file here; the password is not
' used. A missing file fails to open, as with Jet.
Namespace OleDb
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
            Dim jet As New DbConnectionStringBuilder() With {.ConnectionString = ConnectionString}
            Sqlite.ConnectionString = New SqliteConnectionStringBuilder() With {.DataSource = CStr(jet("Data Source")), .FailIfMissing = True}.ConnectionString
            Sqlite.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Friend ReadOnly Sqlite As SqliteCommand
        Private ownConnection As OleDbConnection

        Public Sub New(sql As String)
            Sqlite = New SqliteCommand(sql)
        End Sub

        Public Sub New(sql As String, connection As OleDbConnection)
            Me.New(sql)
            Me.Connection = connection
        End Sub

        Public Property Connection As OleDbConnection
            Get
                Return ownConnection
            End Get
            Set(value As OleDbConnection)
                ownConnection = value
                Sqlite.Connection = value.Sqlite
            End Set
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Sqlite.ExecuteNonQuery()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New(command As OleDbCommand)
            Sqlite = New SqliteDataAdapter(command.Sqlite)
        End Sub

        Public Function Fill(dataSet As DataSet, tableName As String) As Integer
            Return Sqlite.Fill(dataSet, tableName)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub
    End Class
End Namespace
