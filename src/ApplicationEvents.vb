Imports System.Data.OleDb

Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            CreateDatabase()
        End Sub

        ''' <summary>
        ''' The database file named by dpdb_con is made from MisaVia.sql, beside the program, when it
        ''' does not exist yet. |DataDirectory| is the program's folder unless the domain names another.
        ''' </summary>
        Friend Shared Sub CreateDatabase()
            Dim folder As String = CStr(If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory))
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = My.Settings.dpdb_con
            If IO.File.Exists(CStr(builder("Data Source")).Replace("|DataDirectory|", folder)) Then Exit Sub

            Dim prConnection As New OleDbConnection
            Dim prCommand As New OleDbCommand
            prConnection.ConnectionString = My.Settings.dpdb_con
            prCommand.Connection = prConnection
            prCommand.CommandText = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MisaVia.sql"))
            prConnection.Open()
            prCommand.ExecuteNonQuery()
            prConnection.Close()
        End Sub

    End Class

End Namespace
