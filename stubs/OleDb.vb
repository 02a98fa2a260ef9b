' STAND-IN for System.Data.OleDb, which Mono does not implement, and for the Access database
' behind it. It holds only the members that the forms call and hands the work on to SQLite
' through Mono.Data.Sqlite. Being declared in the project's own source, it wins over the
' framework's classes of the same name.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits System.ComponentModel.Component

        Friend ReadOnly Connection As New SqliteConnection()

        Public Property ConnectionString() As String
            Get
                Return Connection.ConnectionString
            End Get
            Set(ByVal value As String)
                Connection.ConnectionString = value
            End Set
        End Property

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits System.ComponentModel.Component

        Friend ReadOnly Command As New SqliteCommand()
        Private commandConnection As OleDbConnection

        Public Property Connection() As OleDbConnection
            Get
                Return commandConnection
            End Get
            Set(ByVal value As OleDbConnection)
                commandConnection = value
                Command.Connection = value.Connection
            End Set
        End Property

        Public Property CommandText() As String
            Get
                Return Command.CommandText
            End Get
            Set(ByVal value As String)
                Command.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters() As New OleDbParameterCollection

        ' SQLite binds the "?" markers by position only when the names differ, so each value gets
        ' a name of its own here.
        Friend Function Prepared() As SqliteCommand
            Command.Parameters.Clear()
            For i As Integer = 0 To Parameters.Values.Count - 1
                Command.Parameters.AddWithValue("@p" & i, Parameters.Values(i))
            Next
            Return Command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        ' OLE DB binds the values to the "?" markers in the order they are added; the name is not used.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits System.ComponentModel.Component

        Public Property SelectCommand() As OleDbCommand
        Public Property InsertCommand() As OleDbCommand
        Public Property UpdateCommand() As OleDbCommand
        Public Property DeleteCommand() As OleDbCommand

        ' Like OLE DB's, Fill opens a closed connection for the query and closes it again.
        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return New SqliteDataAdapter(SelectCommand.Prepared()).Fill(dataSet)
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand.Prepared()).Fill(dataTable)
        End Function
    End Class

End Namespace
