Imports System.Data.OleDb

Public Class frmStaff

    Private Sub SetParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values As Object())

        ' Clearing first lets one command object be reused for each statement. OleDb binds "?"
        ' placeholders by position, so values must come in the same order as the placeholders in
        ' the SQL. A Nothing value is sent as an empty string rather than as a null.
        cmd.Parameters.Clear()
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, ""))
        Next

    End Sub

    Private Function NewInitialPassword() As String

        ' There are 32 symbols, and they leave out I, O, 0 and 1. Since 256 is an exact multiple
        ' of 32, "b Mod 32" gives every symbol an equal chance.
        Const chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        ' Bytes(9) holds ten bytes, so every password is ten characters long.
        Dim bytes(9) As Byte
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            rng.GetBytes(bytes)
        End Using
        Dim sb As New System.Text.StringBuilder()
        For Each b As Byte In bytes
            sb.Append(chars(b Mod chars.Length))
        Next
        Return sb.ToString()

    End Function

    ''' <summary>
    ''' The staff ID box is left as it is, so that a search can clear the details and still show
    ''' which ID was not found. The Locked box is also not reset here.
    ''' </summary>
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click

        txtName.Text = ""
        txtDepartment.Text = ""
        txtStaffGroup.Text = ""
        txtUserRecorder.Text = ""
        dateRecorded.Value = Now
        txtStaffID.Focus()

    End Sub

    ''' <summary>
    ''' The myLOV_ fields are shared values that set up frmLOV before the modal dialog opens. After
    ''' it closes, myLOV_ID is read back as the chosen key.
    ''' </summary>
    Private Sub btnLOV_Staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Staff.Click

        ' Resetting the ID means that if the dialog does not set it, the ID box gets "". The
        ' search that follows then reports that there is no staff ID and clears the form.
        myLOV_ID = ""
        myLOV_Table = "tb_Staff"
        myLOV_Fields = "f_StaffID as [Staff ID], f_Name as [Name], f_DepartmentID as [Department ID]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the staff..."
        myLOV_Title = "Staff Search"
        Dim mylovform As New frmLOV
        mylovform.ShowDialog()
        Me.txtStaffID.Text = myLOV_ID
        ' The search runs at once, so picking a staff member fills the rest of the form.
        btnSearch_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Same pattern as the staff lookup, but only the department ID box is filled and no search
    ''' follows.
    ''' </summary>
    Private Sub btnLOV_Department_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Department.Click

        myLOV_ID = ""
        myLOV_Table = "tb_Department"
        myLOV_Fields = "f_DepartmentID as [Department ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of department..."
        myLOV_Title = "Department Search"
        Dim mylovform As New frmLOV
        mylovform.ShowDialog()
        Me.txtDepartment.Text = myLOV_ID

    End Sub

    ''' <summary>
    ''' Same pattern again; the key searched on here is f_Description rather than f_Name.
    ''' </summary>
    Private Sub btnLOV_StaffGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_StaffGroup.Click

        myLOV_ID = ""
        myLOV_Table = "tb_StaffGroup"
        myLOV_Fields = "f_StaffGroupID as [Staff Group ID], f_Description as [Description], f_UserID as [By]"
        myLOV_Key = "f_Description"
        myLOV_Search_Label = "Start entering description of Staff Group..."
        myLOV_Title = "Staff Group Search"
        Dim mylovform As New frmLOV
        mylovform.ShowDialog()
        Me.txtStaffGroup.Text = myLOV_ID

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub frmStaff_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every query below goes through prConnection, so the connection string must be set before
        ' any button is used.
        prConnection.ConnectionString = My.Settings.dpdb_con
        ' The recorder box starts as the signed-in user's ID, held in staffID.
        Me.txtUserRecorder.Text = staffID

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Try
            If Me.txtStaffID.Text = "" Then
                MsgBox("There is no staff ID to find.", MsgBoxStyle.Information, "Find staff")
                btnClearForm_Click(sender, e)
                Exit Sub
            Else

                ' Reset drops tables from the last search, so Tables(0) holds only this result.
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Staff WHERE f_StaffID = ?"
                SetParameters(prDataAdapter.SelectCommand, txtStaffID.Text)
                ' Fill opens and closes the connection itself when it is closed, so no explicit
                ' Open is needed here.
                prDataAdapter.Fill(prDataSet)

                Dim dt As DataTable
                dt = prDataSet.Tables(0)

                ' Any row count other than exactly one is treated as not found.
                If dt.Rows.Count = 1 Then
                    ' Columns are read by position, not by name. The column order of tb_Staff must
                    ' keep name at 1, department at 3, group at 4, locked at 5, date at 6 and user
                    ' at 7.
                    Me.txtName.Text = Convert.ToString(dt.Rows(0)(1))
                    Me.txtDepartment.Text = Convert.ToInt16(dt.Rows(0)(3))
                    Me.txtStaffGroup.Text = Convert.ToString(dt.Rows(0)(4))
                    ' The lock flag is stored as the text "Yes" or "No", matching what Create and
                    ' Update write. Any other value unchecks the box.
                    If Convert.ToString(dt.Rows(0)(5)) = "Yes" Then
                        Me.chkLocked.Checked = True
                    Else
                        Me.chkLocked.Checked = False
                    End If
                    Me.dateRecorded.Value = Convert.ToDateTime(dt.Rows(0)(6))
                    Me.txtUserRecorder.Text = Convert.ToString(dt.Rows(0)(7))

                Else
                    btnClearForm_Click(sender, e)
                    MsgBox("Staff with ID " + txtStaffID.Text + " does not exist.", MsgBoxStyle.Exclamation, "Search staff")
                End If

                ' The search is logged whether or not a row was found. The log gets the searched
                ' ID, the time, and the acting user.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('staff search' , ? , '0.0' , ? , ?)"
                SetParameters(prDataAdapter.InsertCommand, txtStaffID.Text, CStr(Now), staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
            End If
        Catch ex As Exception
            ' Close is harmless on a connection that is already closed, so it can run whichever
            ' step failed.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        ' Only the exact value "No" blocks the action; any other privilege value lets it go ahead.
        If priv_staff = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        Else

            Try

                If chkLocked.Checked = True Then
                    staffLocked = "Yes"
                Else
                    staffLocked = "No"
                End If

                ' The plain password exists only in memory. Only the output of HashPassword is
                ' stored, and the plain text is shown to the user once below.
                Dim initialPassword As String = NewInitialPassword()

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Staff(f_StaffID,f_Name,f_Pass,f_DepartmentID,f_StaffGroupID,f_Locked,f_Date,f_UserID)VALUES(? , ?, ?, ?, ?, ?, ?, ?)"
                ' There are eight values for the eight placeholders, in column order. f_UserID
                ' takes the signed-in staffID, not the recorder text box.
                SetParameters(prDataAdapter.InsertCommand, txtStaffID.Text, txtName.Text, HashPassword(initialPassword), txtDepartment.Text, txtStaffGroup.Text, _
                    staffLocked, CStr(dateRecorded.Value), staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

                ' If the insert above throws, this message and the log entry are skipped. Control
                ' then goes to Catch, which shows the error instead.
                MsgBox("Successful! The initial password is " + initialPassword, MsgBoxStyle.Information, "Create staff")

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('staff creation' , ? , '0.0' , ? , ?)"
                SetParameters(prDataAdapter.InsertCommand, txtStaffID.Text, CStr(Now), staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

            Catch ex As Exception
                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try

        End If

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If priv_staff = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        Else


            Try

                If chkLocked.Checked = True Then
                    staffLocked = "Yes"
                Else
                    staffLocked = "No"
                End If

                ' Of the seven placeholders, the staff ID comes last because it fills the WHERE
                ' clause. The values list below must keep it last.
                prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Staff SET f_Name= ? , f_DepartmentID= ? , f_StaffGroupID=? , f_Locked=? , f_Date=? , f_UserID= ?  WHERE f_StaffID= ?"
                SetParameters(prDataAdapter.UpdateCommand, txtName.Text, txtDepartment.Text, txtStaffGroup.Text, staffLocked, CStr(dateRecorded.Value), staffID, txtStaffID.Text)
                prConnection.Open()
                ' A count of zero means no row had that ID. Throwing sends control to Catch, which
                ' closes the still-open connection, reports the message, and skips the success
                ' message and the log entry.
                If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Staff with ID " + txtStaffID.Text + " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Update staff")

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('staff update' , ? , '0.0' , ? , ?)"
                SetParameters(prDataAdapter.InsertCommand, txtStaffID.Text, CStr(Now), staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

            Catch ex As Exception
                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try

        End If

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If priv_staff = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        Else

            Try
                ' Choosing No skips everything, so nothing is deleted or logged.
                If MsgBox("Do you delete this staff?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                    prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_Staff WHERE f_StaffID=?"
                    SetParameters(prDataAdapter.DeleteCommand, txtStaffID.Text)
                    prConnection.Open()
                    ' As in Update, a missing ID turns into an error message and no log entry is
                    ' written.
                    If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Staff with ID " + txtStaffID.Text + " does not exist.")
                    prConnection.Close()
                    MsgBox("Successful!", MsgBoxStyle.Information, "Delete staff")

                    prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('staff deletion' , ? , '0.0' , ? , ?)"
                    SetParameters(prDataAdapter.InsertCommand, txtStaffID.Text, CStr(Now), staffID)
                    prConnection.Open()
                    prDataAdapter.InsertCommand.ExecuteNonQuery()
                    prConnection.Close()
                End If

            Catch ex As Exception
                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try
        End If

    End Sub

End Class
