Imports System.Reflection
Imports Mono.Data.Sqlite

''' <summary>
''' Drives the program as a user would. Each test starts on a fresh database that the program
''' makes from MisaVia.sql, and a timer answers the modal message boxes and dialogs while they
''' are up, since a test cannot click them from outside their modal loop.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    ' "caption: text" of each message box shown, in order.
    Protected ReadOnly Messages As New List(Of String)
    ' The answer every message box gets; Yes answers the questions before a deletion.
    Protected Answer As DialogResult = DialogResult.Yes
    Private ReadOnly Dialogs As New Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Ticker As New Timer With {.Interval = 20}
    Private Failure As Exception

    Protected Sub New()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder)
        Global.MisaVia.My.MyApplication.CreateDatabase()
        AddHandler Ticker.Tick, AddressOf Tick
        Ticker.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        ' Closes every form. Each Exit, the program's own too, leaves a quit message that would end
        ' the next test's dialogs at once; each DoEvents takes one.
        Application.Exit()
        For i As Integer = 1 To 5
            Application.DoEvents()
        Next
        If Failure IsNot Nothing Then Throw Failure
    End Sub

    ''' <summary>What to do with the next of the program's own modal dialogs (frmLOV, frmStaff, ...).</summary>
    Protected Sub OnDialog(Of T As Form)(ByVal action As Action(Of T))
        Dialogs.Enqueue(Sub(form) action(CType(form, T)))
    End Sub

    ''' <summary>Answers the next frmLOV: types the search, if any, and selects the first row listed.</summary>
    Protected Sub ChooseInLOV(Optional ByVal search As String = "")
        OnDialog(Of frmLOV)(Sub(lov)
                                If search <> "" Then lov.txtSearchString.Text = search
                                lov.btnSelect.PerformClick()
                            End Sub)
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' Mono fires no timer again while its handler runs, so a new one answers what opens while
        ' this one waits inside a dialog.
        Dim timer As Timer = CType(sender, Timer)
        timer.Stop()
        Using nested As New Timer With {.Interval = 20}
            AddHandler nested.Tick, AddressOf Tick
            nested.Start()
            For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
                If form.Visible AndAlso form.Modal AndAlso Handled.Add(form) Then
                    Try
                        If form.GetType().Name = "MessageBoxForm" Then
                            Messages.Add(form.Text & ": " & CStr(form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)))
                            form.DialogResult = Answer
                        Else
                            Dialogs.Dequeue()(form)
                        End If
                    Catch ex As Exception
                        Failure = If(Failure, ex)
                        form.Close()
                    End Try
                End If
            Next
        End Using
        timer.Start()
    End Sub

    ''' <summary>Logs in through frmLogin, as the program starts, and returns the main window it opens.</summary>
    Protected Function LogIn(Optional ByVal staffID As String = "Admin", Optional ByVal password As String = "Admin") As frmMisaVia
        Dim start As New frmLogin
        start.Show()
        start.txtStaffID.Text = staffID
        start.txtPass.Text = password
        start.btnLogin.PerformClick()
        Return Application.OpenForms.OfType(Of frmMisaVia)().LastOrDefault()
    End Function

    ''' <summary>Logs in as staff of a new group that holds every right but the ones named.</summary>
    Protected Function LogInWithout(ByVal ParamArray rights As String()) As frmMisaVia
        Execute("INSERT INTO tb_StaffGroup VALUES ('Limited', 'Limited', " & String.Join(", ", Enumerable.Repeat("'Yes'", 17)) & ", '2026-01-01', 'Admin')")
        For Each right As String In rights
            Execute("UPDATE tb_StaffGroup SET " & right & " = 'No' WHERE f_StaffGroupID = 'Limited'")
        Next
        Execute("INSERT INTO tb_Staff VALUES ('Clerk', 'Clerk', 'Clerk', 1, 'Limited', 'No', '2026-01-01', 'Admin')")
        Return LogIn("Clerk", "Clerk")
    End Function

    ''' <summary>Clicks each button and expects each to be refused for want of the right.</summary>
    Protected Sub AssertRefused(ByVal ParamArray buttons As Button())
        For Each button As Button In buttons
            button.PerformClick()
        Next
        Assert.Equal(Enumerable.Repeat("Access denied: You do not have the right to do this task.", buttons.Length), Messages)
    End Sub

    ''' <summary>
    ''' Clicks each button while the table is renamed away, so that its statement fails, then
    ''' searches with the table back: the search is logged only if the failure closed the connection.
    ''' </summary>
    Protected Sub AssertFailuresCloseTheConnection(ByVal table As String, ByVal search As Button, ByVal searchLog As String, ByVal ParamArray buttons As Button())
        For Each button As Button In buttons
            Execute("ALTER TABLE " & table & " RENAME TO tb_Away")
            button.PerformClick()
            Execute("ALTER TABLE tb_Away RENAME TO " & table)
            search.PerformClick()
        Next
        Assert.Equal(CStr(buttons.Length), Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = '" & searchLog & "'"))
    End Sub

    Protected Shared Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using connection As New SqliteConnection(Global.MisaVia.My.MySettings.Default.dpdb_con)
            Call New SqliteDataAdapter(sql, connection).Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>The query's rows, the values of a row joined by ", " and the rows by " | ".</summary>
    Protected Shared Function Rows(ByVal sql As String) As String
        Return String.Join(" | ", Query(sql).Rows.Cast(Of DataRow)().Select(Function(row) String.Join(", ", row.ItemArray)))
    End Function

    Protected Shared Function Scalar(ByVal sql As String) As String
        Dim table As DataTable = Query(sql)
        Return If(table.Rows.Count = 0, Nothing, Convert.ToString(table.Rows(0)(0)))
    End Function

    Protected Shared Sub Execute(ByVal sql As String)
        Query(sql)
    End Sub

End Class
