' Stand-in for System.Data.OleDb.OleDbConnection: Mono has no OleDb and Jet runs on Windows alone,
' so the file named by Data Source= in the Jet connection string is opened as a SQLite database
' (Mono.Data.Sqlite).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private ReadOnly sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim partes As New Common.DbConnectionStringBuilder()
            partes.ConnectionString = connectionString
            DataSource = partes("Data Source")
            sqlite = New SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public ReadOnly Property DataSource As String

        Public Sub Open()
            sqlite.Open()
        End Sub

        Public Sub Close()
            sqlite.Close()
        End Sub

        ''' <summary>A command for the SQL text; Jet's "DELETE * FROM" runs as "DELETE FROM".</summary>
        Friend Function Comando(ByVal sql As String) As SqliteCommand
            Return New SqliteCommand(Text.RegularExpressions.Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM",
                                     Text.RegularExpressions.RegexOptions.IgnoreCase), sqlite)
        End Function
    End Class

End Namespace
