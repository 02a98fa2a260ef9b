''' <summary>
''' Keeps business records in tb_Business using one shared OLE DB connection and data adapter. Every
''' handler reuses the adapter's select, insert, update and delete commands, replacing their text
''' and positional parameters before each run. Create, update and delete are refused when the user's
''' business privilege is "No". Create and delete also set the linked specification's f_Assigned
''' flag, and each completed action, as well as every search, writes a row to tb_Log. Search loads
''' one business row into the controls by column position, then SearchForNames fills the staff name,
''' previous business and customer. The LOV buttons and the re-assignment button pass data to frmLOV
''' and frmRAD through shared variables that are set before the modal dialog opens and read after it
''' closes.
''' </summary>
Public Class frmBusiness
    ' to close the form returning to the main menu (parent)
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' close the form
        Me.Close()
    End Sub
    Private Sub frmBusiness_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before any handler opens prConnection, and the
        ' recorder box starts with the logged-in staff ID.
        prConnection.ConnectionString = My.Settings.dpdb_con
        txtUserRecorder.Text = modPhone.staffID
    End Sub
    ' replace the parameters of the shared command by the given values, in order
    Private Sub SetParameters(ByVal oCommand As System.Data.OleDb.OleDbCommand, ByVal ParamArray values() As Object)
        ' OLE DB binds parameters by position, not by name, so every placeholder is "?" and the
        ' values must come in the order the placeholders appear in the SQL. Clearing first matters
        ' because the same command object is reused for queries with different placeholder counts.
        ' A Nothing value is sent as an empty string, not as a database null, and a call with no
        ' values leaves the command with no parameters.
        oCommand.Parameters.Clear()
        For Each value As Object In values
            oCommand.Parameters.AddWithValue("?", If(value, ""))
        Next
    End Sub
    Private Sub UpdateSpecificationAssigned()
        ' The 'Yes' flag is a literal in the SQL and only the specification ID is bound. This
        ' method opens the connection itself, so it must be called while the connection is closed.
        prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Specification SET f_Assigned='Yes'  WHERE f_SpecificationID= ?;"
        SetParameters(prDataAdapter.UpdateCommand, txtSpecificationID.Text)
        prConnection.Open()
        prDataAdapter.UpdateCommand.ExecuteNonQuery()
        prConnection.Close()
    End Sub
    Private Sub UpdateSpecificationNotAssigned()
        ' Counterpart used after a delete. It takes the specification ID currently shown in the
        ' form, so that box must still hold the deleted business's specification.
        prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Specification SET f_Assigned='No'  WHERE f_SpecificationID= ?;"
        SetParameters(prDataAdapter.UpdateCommand, txtSpecificationID.Text)
        prConnection.Open()
        prDataAdapter.UpdateCommand.ExecuteNonQuery()
        prConnection.Close()
    End Sub
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' Only the exact value "No" blocks the action; any other privilege value, including an
        ' empty one, lets it through.
        If modPhone.priv_business = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If
        Try
            If txtSpecificationID.Text = "" Then
                MsgBox("Please enter the specification of the item.", MsgBoxStyle.Information, "Business ID")
                Exit Sub
            End If
            ' The ID is the upper-cased first character of the specification ID followed by day,
            ' month, year, hour, minute and second, each padded to its width. For specification
            ' "x7" on 1 December 2026 at 09:30:05, it is "X01122026093005". Substring is reached
            ' only after the empty check above.
            txtBusinessID.Text = txtSpecificationID.Text.Substring(0, 1).ToUpper & Now.ToString("ddMMyyyyHHmmss")
            ' The nine placeholders match the nine values below in column order. Dates are sent as
            ' strings from CStr, so their format follows the current culture. A blank or
            ' non-numeric reassigned ID becomes "0" through Val, and "12a" becomes "12".
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Business(f_BusinessID,f_SpecificationID,f_DateIn,f_StaffID,f_AssignDate,f_ExpectedDateOut,f_ReassignedID,f_Date,f_UserID)VALUES(? , ?, ?, ?, ?, ?, ?, ?, ?)"
            SetParameters(prDataAdapter.InsertCommand, txtBusinessID.Text, txtSpecificationID.Text, _
                CStr(dateIn.Value), _
                txtStaffID.Text, _
                CStr(dateAssigned.Value), _
                CStr(dateExpectedOut.Value), _
                CStr(Val(txtReassigedID.Text)), _
                CStr(dateRecorded.Value), _
                modPhone.staffID)
            prConnection.Open()
            ' If the database rejects this row, control jumps to the catch, so neither the
            ' assigned flag nor the log row is written.
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
            MsgBox("Successful!", MsgBoxStyle.Information, "Create Business")
            ' Runs only after the business row is stored and the connection is closed again,
            ' because it opens the connection itself.
            UpdateSpecificationAssigned()
            'logs
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('" & "Business creation" & "' , ? , '" & "0.0" & "' , ? , ?)"
            SetParameters(prDataAdapter.InsertCommand, txtBusinessID.Text, CStr(Now), modPhone.staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            ' Closing a connection that is already closed does not throw, so this line works
            ' whether the failure came before or after Open.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If modPhone.priv_business = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If
        Try
            ' The business ID placeholder is last, in the WHERE clause, so its value is passed
            ' last below.
            prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Business SET f_SpecificationID=? , f_DateIn= ? , f_StaffID= ? , f_AssignDate=? , f_ExpectedDateOut=?" _
            & " , f_ReassignedID=?" _
            & " , f_Date=?" _
            & " , f_UserID= ?  WHERE f_BusinessID= ?;"
            SetParameters(prDataAdapter.UpdateCommand, txtSpecificationID.Text, CStr(dateIn.Value), txtStaffID.Text, CStr(dateAssigned.Value), CStr(dateExpectedOut.Value), _
                CStr(Val(txtReassigedID.Text)), _
                CStr(dateRecorded.Value), _
                modPhone.staffID, txtBusinessID.Text)
            prConnection.Open()
            ' Zero affected rows means no business has this ID. The thrown exception goes to the
            ' catch, which closes the connection that is still open here, and the log is skipped.
            If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Business with ID " & txtBusinessID.Text & " does not exist.")
            prConnection.Close()
            MsgBox("Successful!", MsgBoxStyle.Information, "Update business")
            'logs
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('" & "business update" & "' , ? , '" & "0.0" & "' , ? , ?)"
            SetParameters(prDataAdapter.InsertCommand, txtBusinessID.Text, CStr(Now), modPhone.staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If modPhone.priv_business = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If
        Try
            ' Nothing is deleted, changed or logged unless the user answers Yes.
            If MsgBox("Do you delete this business?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_Business WHERE f_BusinessID=?"
                SetParameters(prDataAdapter.DeleteCommand, txtBusinessID.Text)
                prConnection.Open()
                If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Business with ID " & txtBusinessID.Text & " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Delete business")
                ' Resets f_Assigned to "No" for the specification ID shown in the form, which is
                ' the one loaded by the last search or typed by the user; it is not read from the
                ' deleted row.
                UpdateSpecificationNotAssigned()

                'logs
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('" & "business delete" & "' , ? , '" & "0.0" & "' , ? , ?)"
                SetParameters(prDataAdapter.InsertCommand, txtBusinessID.Text, CStr(Now), modPhone.staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
            End If
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If txtBusinessID.Text = "" Then
                MsgBox("There is no business ID to find.", MsgBoxStyle.Information, "Find business")
                ClearFields()
                Exit Sub
            End If
            ' Reset drops tables from earlier fills, so Tables(0) below holds this query's result
            ' alone.
            prDataSet.Reset()
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM " & "tb_business WHERE " & "f_businessID" & " = ?"
            SetParameters(prDataAdapter.SelectCommand, txtBusinessID.Text)
            prDataAdapter.Fill(prDataSet)
            Dim oT As DataTable = prDataSet.Tables(0)
            ' Items are read by position, so tb_Business columns must run: business ID,
            ' specification, date in, staff, assign date, expected date out, reassigned ID, date,
            ' user ID. This is the same order the create handler inserts.
            If oT.Rows.Count = 1 Then
                Dim myreassigedID As Integer
                txtSpecificationID.Text = Convert.ToString(oT.Rows(0).Item(1))
                dateIn.Value = Convert.ToDateTime(oT.Rows(0).Item(2))
                txtStaffID.Text = Convert.ToString(oT.Rows(0).Item(3))
                dateAssigned.Value = Convert.ToDateTime(oT.Rows(0).Item(4))
                dateExpectedOut.Value = Convert.ToDateTime(oT.Rows(0).Item(5))
                ' Convert.ToInt16 throws on a null or on a value above 32767, which goes to the
                ' catch and skips the log. A stored 0 means no reassignment and is shown as an
                ' empty box, matching create, which stores an empty box as 0.
                myreassigedID = Convert.ToInt16(oT.Rows(0).Item(6))
                txtReassigedID.Text = myreassigedID
                If myreassigedID = 0 Then
                    txtReassigedID.Text = ""
                End If
                dateRecorded.Value = Convert.ToDateTime(oT.Rows(0).Item(7))
                txtUserRecorder.Text = Convert.ToString(oT.Rows(0).Item(8))
                ' Must run after the staff, reassigned and specification boxes are filled above,
                ' because its three lookups read them.
                SearchForNames()
            Else
                ' ClearFields empties the ID box too, so the searched ID is put back for the message
                ' and the log.
                Dim myBusinessID As String = txtBusinessID.Text
                ClearFields()
                txtBusinessID.Text = myBusinessID
                MsgBox("Business with ID " & txtBusinessID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search Business")
            End If
            'logs
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('" & "Business search" & "' , ? , '" & "0.0" & "' , ? , ?)"
            ' The search is logged whether or not a row was found.
            SetParameters(prDataAdapter.InsertCommand, txtBusinessID.Text, CStr(Now), modPhone.staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Each of the three lookups has its own Try, so a failure in one still lets the others run.
    ''' Afterwards the shared data set holds only the last lookup's result.
    ''' </summary>
    Private Sub SearchForNames()
        Try
            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT " & "f_Name" & " FROM " & "tb_Staff WHERE " & "f_StaffID" & " = ?"
                SetParameters(prDataAdapter.SelectCommand, txtStaffID.Text)
                prDataAdapter.Fill(prDataSet)
                Dim oT As DataTable = prDataSet.Tables(0)
                ' A missing staff ID clears the name instead of keeping the previous business's
                ' name.
                If oT.Rows.Count = 1 Then
                    txtStaff.Text = Convert.ToString(oT.Rows(0).Item(0))
                Else
                    'not found!!!
                    txtStaff.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Staff")
            End Try

            Try
                prDataSet.Reset()
                ' The reassigned ID is built into the SQL text through Val, so an empty box
                ' searches for 0. No parameters are bound, so SetParameters is called with no
                ' values just to clear the ones left from the previous query.
                prDataAdapter.SelectCommand.CommandText = "SELECT " & "f_BusinessID" & " FROM " & "tb_ReassignedDetails WHERE " & "f_ReassignedID" & " = " & Val(txtReassigedID.Text)
                SetParameters(prDataAdapter.SelectCommand)
                prDataAdapter.Fill(prDataSet)
                Dim oT As DataTable = prDataSet.Tables(0)
                ' Exactly one matching row is needed; zero rows or several rows leave the previous
                ' business box empty.
                If oT.Rows.Count = 1 Then
                    txtprevBusinessID.Text = Convert.ToString(oT.Rows(0).Item(0))
                Else
                    txtprevBusinessID.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Reassigned")
            End Try

            Try
                prDataSet.Reset()
                ' The customer comes from the specification row, not from tb_Business.
                prDataAdapter.SelectCommand.CommandText = "SELECT " & "f_CustomerID" & " FROM " & "tb_Specification WHERE " & "f_SpecificationID" & " = ?"
                SetParameters(prDataAdapter.SelectCommand, txtSpecificationID.Text)
                prDataAdapter.Fill(prDataSet)
                Dim oT As DataTable = prDataSet.Tables(0)
                If oT.Rows.Count = 1 Then
                    txtCustomerID.Text = Convert.ToString(oT.Rows(0).Item(0))
                Else
                    'not found
                    txtCustomerID.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Business")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Resets every input and display box and sets all four dates to the current time. It also
    ''' empties the business ID, which btnSearch_Click restores when it needs that ID.
    ''' </summary>
    Private Sub ClearFields()
        txtBusinessID.Text = ""
        txtSpecificationID.Text = ""
        txtCustomerID.Text = ""
        txtStaffID.Text = ""
        txtStaff.Text = ""
        txtReassigedID.Text = ""
        txtprevBusinessID.Text = ""
        dateAssigned.Value = Now
        dateExpectedOut.Value = Now
        dateIn.Value = Now
        dateRecorded.Value = Now
        txtUserRecorder.Text = ""
    End Sub
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        txtBusinessID.Text = ""
        ClearFields()
    End Sub

    Private Sub btnLOV_Specification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Specification.Click
        ' assign all required information by the LOV using the global variables
        myLOV_ID = ""
        ' Each LOV button sets the table, displayed columns, key column, search label and title in
        ' shared variables before opening frmLOV, then reads the result from myLOV_ID and
        ' myLOV_Name afterwards.
        myLOV_Table = "tb_Specification"
        myLOV_Fields = "f_SpecificationID as [Specification ID], f_CustomerID as [Customer ID], f_ModelID as [Model ID]"
        myLOV_Key = "f_CustomerID"
        myLOV_Search_Label = "Start entering the ID of the customer..."
        myLOV_Title = "Specification Search"
        Dim oForm As New frmLOV
        oForm.ShowDialog() ' modal dialog
        ' accept returned value
        txtSpecificationID.Text = myLOV_ID
        ' Here myLOV_Name is read as the customer ID, while the staff list reads it as the staff
        ' name and the reassignment list as the previous business ID.
        txtCustomerID.Text = myLOV_Name
    End Sub

    Private Sub btnLOV_Business_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Business.Click
        ' assign all required information by the LOV using the global variables
        myLOV_ID = ""
        myLOV_Table = "tb_Business"
        myLOV_Fields = "f_BusinessID as [Business ID], f_StaffID as [Assigned Staff], f_ReassignedID as [Reassigned ID]"
        myLOV_Key = "f_StaffID"
        myLOV_Search_Label = "Start entering the name of the assigned staff..."
        myLOV_Title = "Business Search"
        Dim oForm As New frmLOV
        oForm.ShowDialog() ' modal dialog
        ' accept returned value
        txtBusinessID.Text = myLOV_ID
        ' The chosen ID is loaded at once by running the search handler. An empty ID gives the
        ' no-ID message and clears the form.
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnLOV_Staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Staff.Click
        ' assign all required information by the LOV using the global variables
        myLOV_ID = ""
        myLOV_Table = "tb_Staff"
        myLOV_Fields = "f_StaffID as [Staff ID], f_Name as [Name], f_DepartmentID as [Department ID]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the staff..."
        myLOV_Title = "Staff Search"
        Dim oForm As New frmLOV
        oForm.ShowDialog() ' modal dialog
        ' accept returned value
        txtStaffID.Text = myLOV_ID
        txtStaff.Text = myLOV_Name
    End Sub
    Private Sub btnLOV_Reassigned_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Reassigned.Click
        ' assign all required information by the LOV using the global variables
        myCheckBusiness = txtBusinessID.Text
        myLOV_ID = ""
        ' myCheckBusiness is set to the current business ID before the dialog opens, so frmLOV can
        ' read it.
        myLOV_Table = "tb_ReassignedDetails"
        myLOV_Fields = "f_ReassignedID as [Reassigned ID], f_BusinessID as [Business ID], f_CustomerResponse as [Customer Response]"
        myLOV_Key = "f_CustomerResponse"
        myLOV_Search_Label = "Start entering the response of the customer..."
        myLOV_Title = "Reassigned Details Search"
        Dim oForm As New frmLOV
        oForm.ShowDialog() ' modal dialog
        ' accept returned value
        txtReassigedID.Text = myLOV_ID
        txtprevBusinessID.Text = myLOV_Name
        ' This check only warns: the chosen reassignment stays in the boxes and is saved by a
        ' later create or update.
        If txtBusinessID.Text = txtprevBusinessID.Text Then
            MsgBox("You cannot choose the same business.", MsgBoxStyle.Information, "Error")
        End If
    End Sub

    Private Sub btnRRDetails_Click(sender As System.Object, e As System.EventArgs) Handles btnRRDetails.Click
        If txtBusinessID.Text = "" Then
            MsgBox("There is no selected business to record re-assignment details.", MsgBoxStyle.Information, "Re-assignment")
            Exit Sub
        End If
        ' frmRAD receives the business and specification through these shared variables, so both
        ' must be set before ShowDialog.
        myReABusinessID = txtBusinessID.Text
        myRASpecificationID = txtSpecificationID.Text
        Dim oForm As New frmRAD
        oForm.ShowDialog()
    End Sub
End Class
