' STAND-IN, not the real provider: the System.Data.OleDb types that IPSmith uses, with only the
' members it calls. The Access database engine (provider Microsoft.ACE.OLEDB.12.0) runs on Windows
' alone, so in this stand-in the file named by Data Source is a SQLite database (made from
' ipdata.sql beside this file) and the work is handed to SQLite through Mono.Data.Sqlite. The
' provider and the password in the connection string are ignored. Compiled with the project, these
' types take the place of the framework's.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Connection = New SqliteConnection("Data Source=" & CStr(builder("Data Source")) & ";FailIfMissing=True")
        End Sub

        ''' <summary>
        ''' Fails, as the real provider does, when the file is missing or is not a database.
        ''' </summary>
        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public ReadOnly SelectCommand As SqliteCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New SqliteCommand(selectCommandText, selectConnection.Connection)
        End Sub

        ''' <summary>
        ''' Runs the select command into table srcTable of dataSet. OleDb binds parameters by
        ''' position, so the n-th parameter added fills the n-th placeholder of the SQL, whatever
        ''' its name.
        ''' </summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Dim placeholders As MatchCollection = Regex.Matches(SelectCommand.CommandText, "[@:$]\w+")
            For i As Integer = 0 To Math.Min(placeholders.Count, SelectCommand.Parameters.Count) - 1
                SelectCommand.Parameters(i).ParameterName = placeholders(i).Value
            Next
            Using adapter As New SqliteDataAdapter(SelectCommand)
                Return adapter.Fill(dataSet, srcTable)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            SelectCommand.Dispose()
        End Sub
    End Class

End Namespace
