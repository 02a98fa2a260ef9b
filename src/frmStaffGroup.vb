' Maintains staff group records in tb_StaffGroup and writes audit rows to tb_Log after searches,
' creations, updates and deletes. Each record holds a description, a set of flag columns, a
' recorded date and a recording user; ClearForm and creation set every flag to "No". All database
' work goes through one shared connection and data adapter. The text and parameters of the
' adapter's select, insert, update and delete commands are replaced before each use. Create,
' update and delete are refused when priv_staffgroup is "No". Creation and the list-of-values
' button both finish by running the search handler, which reloads the form from the table and adds
' a search log row.
Imports System.Data.OleDb
Public Class frmStaffGroup

    ''' <summary>
    ''' Puts the form back to the defaults a new group gets: a placeholder description, every flag
    ''' box set to "No", the current user as recorder and the current time. The ID box is left as it
    ''' is.
    ''' </summary>
    Private Sub ClearForm()
        txtDescription.Text = "Staff group description"
        cmbsvctype.Text = "No"
        cmbcp.Text = "No"
        cmbmodel.Text = "No"
        cmbFault.Text = "No"
        cmbwtystatus.Text = "No"
        cmbcustomer.Text = "No"
        cmbstaff.Text = "No"
        cmbtechnicalremark.Text = "No"
        cmbrepairstatus.Text = "No"
        cmbreplacementpart.Text = "No"
        cmbspecification.Text = "No"
        cmbrepair.Text = "No"
        cmbbusiness.Text = "No"
        cmbreassigned.Text = "No"
        cmbstaffgroup.Text = "No"
        cmbdepartment.Text = "No"
        cmblog.Text = "No"
        txtUserRecorder.Text = staffID
        dateRecorded.Value = Now
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmStaffGroup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The connection string has to be set here, before any handler opens prConnection.
        prConnection.ConnectionString = My.Settings.dpdb_con
        txtUserRecorder.Text = staffID
    End Sub

    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Dim dt As DataTable

        Try
            ' An empty ID resets the form and returns before any query runs or any log row is
            ' written.
            If cmbStaffGroupID.Text = "" Then
                MsgBox("There is no staff group ID to find.", MsgBoxStyle.Information, "Find staff group")
                Call ClearForm()
                Exit Sub
            End If

            ' Reset drops the tables from earlier fills, so Tables(0) below holds only this
            ' query's result.
            prDataSet.Reset()
            ' OleDb binds ? placeholders by position, so the parameter name is only a label.
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_StaffGroup WHERE f_StaffGroupID = ?"
            prDataAdapter.SelectCommand.Parameters.Clear()
            prDataAdapter.SelectCommand.Parameters.AddWithValue("@StaffGroupID", cmbStaffGroupID.Text)
            prDataAdapter.Fill(prDataSet)
            dt = prDataSet.Tables(0)

            ' Any result other than exactly one row, including zero, is treated as not found.
            ' Fields are read by ordinal, so this mapping depends on the table's column order: 1
            ' is the description, 2 to 18 the flags, 19 the date and 20 the recording user.
            ' Ordinal 0 is not read.
            If dt.Rows.Count = 1 Then
                txtDescription.Text = Convert.ToString(dt.Rows(0).Item(1))
                cmbsvctype.Text = Convert.ToString(dt.Rows(0).Item(2))
                cmbcp.Text = Convert.ToString(dt.Rows(0).Item(3))
                cmbmodel.Text = Convert.ToString(dt.Rows(0).Item(4))
                cmbFault.Text = Convert.ToString(dt.Rows(0).Item(5))
                cmbwtystatus.Text = Convert.ToString(dt.Rows(0).Item(6))
                cmbcustomer.Text = Convert.ToString(dt.Rows(0).Item(7))
                cmbstaff.Text = Convert.ToString(dt.Rows(0).Item(8))
                cmbtechnicalremark.Text = Convert.ToString(dt.Rows(0).Item(9))
                cmbrepairstatus.Text = Convert.ToString(dt.Rows(0).Item(10))
                cmbreplacementpart.Text = Convert.ToString(dt.Rows(0).Item(11))
                cmbspecification.Text = Convert.ToString(dt.Rows(0).Item(12))
                cmbrepair.Text = Convert.ToString(dt.Rows(0).Item(13))
                cmbbusiness.Text = Convert.ToString(dt.Rows(0).Item(14))
                cmbreassigned.Text = Convert.ToString(dt.Rows(0).Item(15))
                cmbstaffgroup.Text = Convert.ToString(dt.Rows(0).Item(16))
                cmbdepartment.Text = Convert.ToString(dt.Rows(0).Item(17))
                cmblog.Text = Convert.ToString(dt.Rows(0).Item(18))
                ' Create and update pass this date as a CStr string. ToDateTime parses it back,
                ' and a value that does not parse is reported by the Catch.
                dateRecorded.Value = Convert.ToDateTime(dt.Rows(0).Item(19))
                txtUserRecorder.Text = Convert.ToString(dt.Rows(0).Item(20))
            Else
                Call ClearForm()
                MsgBox("Staff group with ID " & cmbStaffGroupID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search staff group")
            End If

            ' The search is logged whether or not the group was found. The description column
            ' carries the searched ID, and the amount is fixed at '0.0'.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES" & _
            "('staff group search' , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", cmbStaffGroupID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
            ' Fill opened and closed the connection on its own, but ExecuteNonQuery needs the
            ' connection opened explicitly.
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

        Catch ex As Exception
            ' Closing here covers a failure between Open and Close, so the shared connection is
            ' not left open for the next handler.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub btnCreate_Click(sender As System.Object, e As System.EventArgs) Handles btnCreate.Click
        ' Only the exact value "No" denies the action; any other value lets it go ahead.
        If priv_staffgroup = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If

        Try
            ' A new group gets the typed ID and description, and every flag column is set to "No"
            ' whatever the combo boxes show. The four placeholders bind in this order: ID,
            ' description, date, user.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_StaffGroup" & _
            "(f_StaffGroupID,f_Description,f_svcType,f_cp,f_model,f_fault,f_wtystatus,f_customer,f_staff,f_technicalremark,f_repairstatus,f_replacementpart,f_specification,f_repairs,f_business,f_reassigned,f_staffgroup,f_department,f_log,f_Date,f_UserID)VALUES" & _
            "(? , ?, 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', 'No', ?, ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffGroupID", cmbStaffGroupID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", txtDescription.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(dateRecorded.Value))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@UserID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
            ' The success message appears before the log insert, so a failure while logging is
            ' reported after the group already exists.
            MsgBox("Successful! Staff Group created.", MsgBoxStyle.Information, "Staff Group")


            ' The creation log row records the new group's ID and the current time, not the date
            ' shown on the form.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES" & _
             "('staff group creation' , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", cmbStaffGroupID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

            ' Reloading through the search handler shows the stored row with its "No" flags. It
            ' also writes a second log row, for a search, after the creation row. If the insert
            ' above throws, the Catch runs and this reload is skipped.
            Call btnSearch_Click(sender, e)

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try


    End Sub

    ''' <summary>
    ''' Saves the form's current values over an existing group, keyed by the ID box.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click
        If priv_staffgroup = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If
        Try
            ' Every column except the ID is overwritten from the form. The recording user becomes
            ' the current staffID rather than the user shown in txtUserRecorder.
            prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_StaffGroup SET " & _
            "f_Description= ? , " & _
            "f_svcType= ? , " & _
            "f_CP= ? , " & _
            "f_Model=? , " & _
            "f_Fault=? , " & _
            "f_WtyStatus= ? , " & _
            "f_Customer= ? , " & _
            "f_Staff=? , " & _
            "f_TechnicalRemark=? , " & _
            "f_RepairStatus= ? , " & _
            "f_ReplacementPart= ? , " & _
            "f_Specification=? , " & _
            "f_Repairs=? , " & _
            "f_Business= ? , " & _
            "f_Reassigned= ? , " & _
            "f_StaffGroup=? , " & _
            "f_Department=? , " & _
            "f_Log= ? , " & _
            "f_Date=? , " & _
            "f_UserID= ?  " & _
            "WHERE f_StaffGroupID= ?"
            ' These calls must follow the order of the ? marks above, with the ID last for the
            ' WHERE clause. Reordering them would write values into the wrong columns.
            With prDataAdapter.UpdateCommand.Parameters
                .Clear()
                .AddWithValue("@Description", txtDescription.Text)
                .AddWithValue("@svcType", cmbsvctype.Text)
                .AddWithValue("@CP", cmbcp.Text)
                .AddWithValue("@Model", cmbmodel.Text)
                .AddWithValue("@Fault", cmbFault.Text)
                .AddWithValue("@WtyStatus", cmbwtystatus.Text)
                .AddWithValue("@Customer", cmbcustomer.Text)
                .AddWithValue("@Staff", cmbstaff.Text)
                .AddWithValue("@TechnicalRemark", cmbtechnicalremark.Text)
                .AddWithValue("@RepairStatus", cmbrepairstatus.Text)
                .AddWithValue("@ReplacementPart", cmbreplacementpart.Text)
                .AddWithValue("@Specification", cmbspecification.Text)
                .AddWithValue("@Repairs", cmbrepair.Text)
                .AddWithValue("@Business", cmbbusiness.Text)
                .AddWithValue("@Reassigned", cmbreassigned.Text)
                .AddWithValue("@StaffGroup", cmbstaffgroup.Text)
                .AddWithValue("@Department", cmbdepartment.Text)
                .AddWithValue("@Log", cmblog.Text)
                .AddWithValue("@Date", CStr(dateRecorded.Value))
                .AddWithValue("@UserID", staffID)
                .AddWithValue("@StaffGroupID", cmbStaffGroupID.Text)
            End With

            prConnection.Open()
            ' Zero affected rows means no group has this ID. The thrown exception goes to the
            ' Catch, which also closes the connection that is still open at this point.
            If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Staff group with ID " & cmbStaffGroupID.Text & " does not exist.")
            prConnection.Close()
            MsgBox("Successful!", MsgBoxStyle.Information, "Update staff")

            ' The update is logged only after it has affected at least one row.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES" & _
                 "('staff group updated' , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", cmbStaffGroupID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the group named in the ID box after the user confirms. The form fields are left as
    ''' they are.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        If priv_staffgroup = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If

        Try

            ' Declining the prompt leaves the table unchanged and writes no log row.
            If MsgBox("Do you delete this staff group?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_StaffGroup WHERE f_StaffGroupID=?"
                prDataAdapter.DeleteCommand.Parameters.Clear()
                prDataAdapter.DeleteCommand.Parameters.AddWithValue("@StaffGroupID", cmbStaffGroupID.Text)
                prConnection.Open()
                ' As in update, zero affected rows is turned into an exception, so the delete log
                ' row is written only when a row was actually removed.
                If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Staff group with ID " & cmbStaffGroupID.Text & " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Delete staff group")

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES" & _
                    "('staff group deleted' , ? , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", cmbStaffGroupID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
            End If

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the shared myLOV_ variables that configure frmLOV, shows that form modally and then
    ''' reads myLOV_ID back. myLOV_ID is emptied first. If the dialog leaves it unchanged, the ID
    ''' box becomes empty and the search that follows reports that there is no ID to find.
    ''' </summary>
    Private Sub btnLOV_StaffGroupID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_StaffGroupID.Click
        myLOV_ID = ""
        myLOV_Table = "tb_StaffGroup"
        myLOV_Fields = "f_StaffGroupID as [Staff Group], f_Description as [Description], f_UserID as [By]"
        myLOV_Key = "f_Description"
        myLOV_Search_Label = "Start entering the ID of the staff group..."
        myLOV_Title = "Staff group Search"
        Dim newLOV As New frmLOV
        newLOV.ShowDialog()
        ' Setting the ID text fires cmbStaffGroupID_TextChanged before the search runs, so the
        ' placeholder description is briefly shown and then replaced when a row is found.
        cmbStaffGroupID.Text = myLOV_ID

        Call btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Any change to the ID, whether typed or set in code, overwrites the description with the ID
    ''' followed by " description". For example, ID GRP1 gives "GRP1 description". Creating a group
    ''' straight after typing its ID stores this text unless the user edits the description
    ''' afterwards.
    ''' </summary>
    Private Sub cmbStaffGroupID_TextChanged(sender As System.Object, e As System.EventArgs) Handles cmbStaffGroupID.TextChanged
        txtDescription.Text = cmbStaffGroupID.Text & " description"
    End Sub
End Class
