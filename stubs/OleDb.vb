' Stand-in for the System.Data.OleDb members that pclock calls, over Mono.Data.Sqlite: Microsoft
' Jet's OLE DB provider is not on Mono. The connection opens, as SQLite, the file that the
' connection string's data source names; commands bind "?" parameters by position as Jet does,
' and Jet's "now" becomes the current local time in the form the provider stores dates in.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As New SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Takes a Jet connection string and keeps only its data source.</summary>
        Public WriteOnly Property ConnectionString As String
            Set(ByVal value As String)
                Dim builder As New Common.DbConnectionStringBuilder()
                builder.ConnectionString = value
                Connection.ConnectionString = "Data Source=" & CStr(builder("data source")).Replace("\", "/")
            End Set
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        ''' <summary>Jet SQL as SQLite runs it: "now" is the current local date and time.</summary>
        Friend Shared Function JetCommand(ByVal sql As String, ByVal connection As OleDbConnection) As SqliteCommand
            sql = Text.RegularExpressions.Regex.Replace(sql, "\bnow\b(?!\s*\()", "'" & Now.ToString("yyyy-MM-dd HH:mm:ss.FFFFFFF") & "'", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Return New SqliteCommand(sql, connection.Connection)
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly Command As SqliteCommand
        Public ReadOnly Parameters As OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Command = OleDbConnection.JetCommand(sql, connection)
            Parameters = New OleDbParameterCollection(Command)
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        ''' <summary>Jet ignores the name: the value goes to the next "?" in the text.</summary>
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Command.Parameters.Add(New SqliteParameter() With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private WithEvents Adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Adapter = New SqliteDataAdapter(OleDbConnection.JetCommand(sql, connection))
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Return Adapter.Fill(dataSet, tableName)
        End Function

        Public Function Fill(ByVal table As DataTable) As Integer
            Return Adapter.Fill(table)
        End Function

        ''' <summary>
        ''' Writes the table's inserts, edits and deletes, keyed on its primary key. An inserted row takes
        ''' the autonumber that the database gave it, so that later edits and deletes of it find it.
        ''' </summary>
        Public Function Update(ByVal table As DataTable) As Integer
            Dim builder As New SqliteCommandBuilder(Adapter)
            Return Adapter.Update(table)
        End Function

        Private Sub TakeNewId(ByVal sender As Object, ByVal e As Common.RowUpdatedEventArgs) Handles Adapter.RowUpdated
            If e.StatementType = StatementType.Insert Then e.Row(e.Row.Table.PrimaryKey(0)) = New SqliteCommand("select last_insert_rowid()", e.Command.Connection).ExecuteScalar()
        End Sub
    End Class
End Namespace
