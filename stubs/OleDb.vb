' Stand-in for System.Data.OleDb: Mono's own throws NotImplementedException and the Jet provider is
' Windows-only. Each class hands its work to Mono.Data.Sqlite, on the SQLite file that the
' connection string's Data Source names. Only the members modCommon calls are here.
Namespace System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As New Mono.Data.Sqlite.SqliteConnection

        ''' <summary>
        ''' An OLE DB connection string; only its Data Source is used.
        ''' </summary>
        Public Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal value As String)
                mConnectionString = value
                Dim builder As New Common.DbConnectionStringBuilder With {.ConnectionString = value}
                Sqlite.ConnectionString = New Mono.Data.Sqlite.SqliteConnectionStringBuilder With {.DataSource = CStr(builder("Data Source"))}.ConnectionString
            End Set
        End Property
        Private mConnectionString As String
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As Mono.Data.Sqlite.SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Sqlite = New Mono.Data.Sqlite.SqliteDataAdapter(selectCommandText, selectConnection.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Sqlite.Update(dataSet, srcTable)
        End Function
    End Class

    ''' <summary>
    ''' Gives the adapter its insert, update and delete commands.
    ''' </summary>
    Public Class OleDbCommandBuilder
        Private ReadOnly Sqlite As Mono.Data.Sqlite.SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Sqlite = New Mono.Data.Sqlite.SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

End Namespace
