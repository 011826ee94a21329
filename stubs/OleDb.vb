' Stand-in for the Jet OLE DB provider, which Mono lacks ("OleDb is not implemented"). It holds only
' the System.Data.OleDb members that the program calls and hands its SQL on to SQLite through
' Mono.Data.Sqlite, so the file named by the connection string's data source is an SQLite database.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As SqliteConnection

        ' Only the data source is read; it opens relative to the working directory, as Jet does,
        ' and a missing file fails instead of being made empty.
        Public Sub New(ByVal connectionString As String)
            Dim Builder As New Common.DbConnectionStringBuilder()
            Builder.ConnectionString = connectionString
            Inner = New SqliteConnection("Data Source=" & Builder("data source").ToString & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Inner As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Inner = parameters
        End Sub

        ' SQLite binds ? by position only for a parameter without a name, so the name is dropped.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Inner.Add(New SqliteParameter(CType(Nothing, String), value))
        End Sub
    End Class

    Public Class OleDbCommand
        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Inner = New SqliteCommand(cmdText, connection.Inner)
            Parameters = New OleDbParameterCollection(Inner.Parameters)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Inner.ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Inner As SqliteDataReader
        Private HasRow As Boolean

        Friend Sub New(ByVal reader As SqliteDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            HasRow = Inner.Read()
            Return HasRow
        End Function

        ' As in OLE DB, a field can be read only while Read has found a row.
        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                If Not HasRow Then Throw New InvalidOperationException("The reader has no current row.")
                Return Inner(ordinal)
            End Get
        End Property

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly SelectCommand As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return New SqliteDataAdapter(SelectCommand.Inner).Fill(dataSet, srcTable)
        End Function
    End Class

End Namespace
