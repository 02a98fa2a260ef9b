''' <summary>
''' Serves as the main MDI window: each menu item opens a form, either as a child inside this window
''' via MdiParent or as a modal dialog, and each toolbar button just calls the matching menu
''' handler. On load it sets the connection string, reads the office record into shared variables
''' such as OfficeName, and builds the title and status bar from them. The connection string must be
''' set before PopulateOffice runs its query. The Office dialog can change OfficeName, so the title
''' is rebuilt after it closes.
''' </summary>
Public Class frmMisaVia

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' ShowDialog blocks this window until the About form closes.
        Dim myform As New frmAbout
        myform.ShowDialog()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes this form as well, and FormClosing then sees ApplicationExitCall
        ' and does not call Exit again.
        Application.Exit()
    End Sub
    Private Sub CustomersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomersToolStripMenuItem.Click
        ' A new instance is made on each click, so several copies of the same child form can be
        ' open at once.
        Dim myform As New frmCustomer
        myform.MdiParent = Me
        myform.Show()
    End Sub
    Private Sub btnCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        ' Reusing the menu handler keeps the button and the menu opening the form the same way.
        CustomersToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub btnSpecification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpecification.Click
        SpecificationsToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub SpecificationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpecificationsToolStripMenuItem.Click
        Dim myform As New frmSpecification
        myform.MdiParent = Me
        myform.Show()
    End Sub

    Private Sub ParametersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParametersToolStripMenuItem.Click
        Dim myform As New frmOptions
        myform.MdiParent = Me
        myform.Show()
    End Sub

    Private Sub BusinessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BusinessToolStripMenuItem.Click
        Dim myform As New frmBusiness
        myform.MdiParent = Me
        myform.Show()
    End Sub

    Private Sub btnBusiness_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBusiness.Click
        BusinessToolStripMenuItem_Click(sender, e)
    End Sub

    Private Sub RepairsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepairsToolStripMenuItem.Click
        Dim myform As New frmRepairs
        myform.MdiParent = Me
        myform.Show()
    End Sub

    Private Sub btnRepairs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRepairs.Click
        RepairsToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub OfficeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeToolStripMenuItem.Click
        ' The form is modal, so the title update below runs only after the Office form is closed;
        ' the status bar text set at load is not refreshed here.
        Dim myform As New frmOffice
        myform.ShowDialog()
        Me.Text = "[ " + OfficeName + " ] - MisaVia®"
    End Sub
#Region "FUNCTIONS"
    ''' <summary>
    ''' Copies the first row of tb_Office into the shared office fields by column position 0 to 5,
    ''' so changing the table's column order changes which field gets which value. If the table is
    ''' empty, Rows(0) throws, the message is shown, and the fields keep their earlier values.
    ''' </summary>
    Private Sub PopulateOffice()
        Try
            ' Reset clears tables from earlier fills, so Tables(0) is this query's result.
            prDataSet.Reset()
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Office"
            prDataAdapter.Fill(prDataSet)

            Dim myTable As DataTable
            myTable = prDataSet.Tables.Item(0)
            ' Convert.ToString turns a DBNull column into an empty string.
            OfficeName = Convert.ToString(myTable.Rows(0).Item(0))
            CEO = Convert.ToString(myTable.Rows(0).Item(1))
            Address = Convert.ToString(myTable.Rows(0).Item(2))
            Email = Convert.ToString(myTable.Rows(0).Item(3))
            Telephone = Convert.ToString(myTable.Rows(0).Item(4))
            Website = Convert.ToString(myTable.Rows(0).Item(5))
        Catch ex As Exception
            ' Errors are only reported, so the form still loads with whatever OfficeName holds.
            MsgBox(ex.Message, MsgBoxStyle.Information, "Error")
        End Try
    End Sub
#End Region
    Private Sub frmMisaVia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Application.Exit closes this form too; Mono would then call it again without end.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub

    Private Sub frmMisaVia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be in place before PopulateOffice queries the database.
        prConnection.ConnectionString = My.Settings.dpdb_con
        PopulateOffice()
        ' For example, OfficeName "North" gives the title "[ North ] - MisaVia®".
        Me.Text = "[ " + OfficeName + " ] - MisaVia®"
        ' The status bar repeats the title and then shows staffID and staffGroup, for example "...
        ' | Logged in staff: 7 [Admin]".
        ToolStripStatusLabel1.Text = Me.Text + "   |   Logged in staff: " + staffID + " [" + staffGroup + "]"
    End Sub

    Private Sub ReassignDetailsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReassignDetailsToolStripMenuItem.Click
        Dim myform As New frmRAD
        myform.MdiParent = Me
        myform.Show()
    End Sub

    Private Sub UsersToolStripMenuUsers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UsersToolStripMenuUsers.Click
        ' The staff, password and staff group forms are modal, unlike the child forms.
        Dim myform As New frmStaff
        myform.ShowDialog()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        Dim myform As New frmChangePass
        myform.ShowDialog()
    End Sub

    Private Sub UserGroupsToolStripMenuUserGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UserGroupsToolStripMenuUserGroup.Click
        Dim myform As New frmStaffGroup
        myform.ShowDialog()
    End Sub

    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReportsToolStripMenuItem.Click
        Dim myform As New frmReport
        myform.MdiParent = Me
        myform.Show()
    End Sub
End Class
