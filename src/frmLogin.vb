Imports System.Data.OleDb

Public Class frmLogin

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Sets the connection string from settings when the form loads. Both btnLogin_Click and
    ''' GetStaffGroup query through prConnection, so it has to be set before any click.
    ''' </summary>
    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prConnection.ConnectionString = My.Settings.dpdb_con
        txtStaffID.Focus()
    End Sub

    ''' <summary>
    ''' Checks that both fields are filled and looks up the staff row. It copies that row's columns
    ''' into the shared staff variables, then checks the password and the lock flag before opening
    ''' frmMisaVia and logging the login.
    ''' </summary>
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        If txtStaffID.Text = "" Then
            MsgBox("Please enter your Staff ID.", MsgBoxStyle.Information, "Login - Staff ID")
            txtStaffID.Focus()

            Exit Sub
        End If
        If txtPass.Text = "" Then
            MsgBox("Please enter your password.", MsgBoxStyle.Information, "Login - Password")
            txtPass.Focus()

            Exit Sub
        End If

        ' Reset clears tables left by any earlier query, so Tables(0) below holds only this
        ' lookup's result.
        prDataSet.Reset()

        prDataAdapter.SelectCommand.CommandText =
        "SELECT * FROM tb_Staff WHERE f_StaffID = ?"
        ' Clearing stops parameters from piling up over repeated clicks. OleDb binds the ?
        ' placeholders by position, not by name.
        prDataAdapter.SelectCommand.Parameters.Clear()
        prDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtStaffID.Text)
        prDataAdapter.Fill(prDataSet)

        Dim dtblStaff As DataTable = prDataSet.Tables(0)
        ' Exactly one row is required. Zero rows and duplicate IDs both go to the "does not exist"
        ' branch.
        If dtblStaff.Rows.Count = 1 Then

            staffID = txtStaffID.Text
            ' Columns are read by ordinal, so this depends on tb_Staff's column order: 1 name, 2
            ' password, 3 department, 4 group, 5 lock flag.
            staffName = Convert.ToString(dtblStaff.Rows(0).Item(1))
            staffPass = Convert.ToString(dtblStaff.Rows(0).Item(2))
            staffDept = Convert.ToInt16(dtblStaff.Rows(0).Item(3))
            staffGroup = Convert.ToString(dtblStaff.Rows(0).Item(4))
            staffLocked = Convert.ToString(dtblStaff.Rows(0).Item(5))
        Else
            MsgBox("Staff with ID " & txtStaffID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Login")
            txtStaffID.Text = ""
            txtPass.Text = ""
            txtStaffID.Focus()

            Exit Sub
        End If

        If PasswordMatches(txtPass.Text, staffPass) Then
            ' The lock is tested only after a correct password. The flag must equal "Yes" exactly,
            ' so "yes" or "Y" does not count as locked.
            If staffLocked = "Yes" Then
                MsgBox("This Staff has been locked. Please see the administrator.", MsgBoxStyle.Information, "Staff - Locked")
                Exit Sub
            Else
                ' Runs before frmMisaVia is created, so the priv_ values are already filled when
                ' that form opens.
                GetStaffGroup()
                Me.Hide()
                Dim frmMisaVia As New frmMisaVia
                frmMisaVia.Show()
            End If
        Else
            MsgBox("The password is not correct.", MsgBoxStyle.Critical, "Login")
            txtStaffID.Text = ""
            txtPass.Text = ""
            txtStaffID.Focus()
            Exit Sub
        End If

        ' insert record into tb_log
        Try
            ' Reached only after a successful login, because every failure path exits earlier. The
            ' three ? placeholders map in order to f_Description, f_Date and f_StaffID, and the
            ' typed ID and staffID hold the same text.
            prDataAdapter.InsertCommand.CommandText =
            "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Staff login' , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtStaffID.Text)
            ' CStr(Now()) stores the date as text, formatted by the current culture.
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Now()))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID)

            ' The connection is opened by hand because ExecuteNonQuery needs an open connection,
            ' unlike Fill, which opens and closes it itself.
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            ' Closing here as well keeps a failed insert from leaving the connection open for the
            ' next query.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the tb_StaffGroup row whose f_StaffGroupID matches staffGroup and copies columns 1
    ''' through 18, by ordinal, into the priv_ variables.
    ''' </summary>
    Private Sub GetStaffGroup()
        Try

            ' Reusing prDataSet discards the staff row. That is harmless because its values were
            ' already copied into the staff variables.
            prDataSet.Reset()

            prDataAdapter.SelectCommand.CommandText =
        "SELECT * FROM tb_StaffGroup WHERE f_StaffGroupID = ?"
            prDataAdapter.SelectCommand.Parameters.Clear()
            prDataAdapter.SelectCommand.Parameters.AddWithValue("?", staffGroup)
            prDataAdapter.Fill(prDataSet)

            Dim dtblStaffGroup As DataTable = prDataSet.Tables(0)

            ' If no group row matches, Rows(0) throws and the catch shows the message. The priv_
            ' variables keep whatever values they held, and the caller still hides this form and
            ' opens frmMisaVia.
            priv_desc = Convert.ToString(dtblStaffGroup.Rows(0).Item(1))
            priv_svctype = Convert.ToString(dtblStaffGroup.Rows(0).Item(2))
            priv_cp = Convert.ToString(dtblStaffGroup.Rows(0).Item(3))
            priv_model = Convert.ToString(dtblStaffGroup.Rows(0).Item(4))
            priv_fault = Convert.ToString(dtblStaffGroup.Rows(0).Item(5))
            priv_wtystatus = Convert.ToString(dtblStaffGroup.Rows(0).Item(6))
            priv_customer = Convert.ToString(dtblStaffGroup.Rows(0).Item(7))
            priv_staff = Convert.ToString(dtblStaffGroup.Rows(0).Item(8))
            priv_tech = Convert.ToString(dtblStaffGroup.Rows(0).Item(9))
            priv_repairstatus = Convert.ToString(dtblStaffGroup.Rows(0).Item(10))
            priv_repl = Convert.ToString(dtblStaffGroup.Rows(0).Item(11))
            priv_spec = Convert.ToString(dtblStaffGroup.Rows(0).Item(12))
            priv_repairs = Convert.ToString(dtblStaffGroup.Rows(0).Item(13))
            priv_business = Convert.ToString(dtblStaffGroup.Rows(0).Item(14))
            priv_reassigned = Convert.ToString(dtblStaffGroup.Rows(0).Item(15))
            priv_staffgroup = Convert.ToString(dtblStaffGroup.Rows(0).Item(16))
            priv_dept = Convert.ToString(dtblStaffGroup.Rows(0).Item(17))
            priv_log = Convert.ToString(dtblStaffGroup.Rows(0).Item(18))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Clears both fields after the hint, so entry starts from empty boxes with focus on the
        ' staff ID.
        MsgBox("Use Admin as both ID and Password as first time login. Please change the password after login.", MsgBoxStyle.Information, "Login")
        txtStaffID.Text = ""
        txtPass.Text = ""
        txtStaffID.Focus()
    End Sub
End Class
