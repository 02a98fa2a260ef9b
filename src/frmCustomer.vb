''' <summary>
''' Reads and writes tb_Customer rows. A search fills the form from the row whose ID is typed or
''' picked in frmLOV. Create, update and delete write the form back, each only after the staff
''' group's right is checked. Every statement runs through Execute on the shared prCommand and
''' prConnection. Each handler's Catch closes the connection, because Execute leaves it open when it
''' throws, and the next Open would then fail.
''' </summary>
Public Class frmCustomer

    ''' <summary>
    ''' Runs one statement on the shared command; OLE DB binds the values to the "?" markers in
    ''' order. A statement that changes no row found no customer with this ID.
    ''' </summary>
    Private Sub Execute(ByVal sql As String, ByVal ParamArray values As Object())

        ' The shared command keeps the text and values of the last statement, so both are replaced
        ' on every call.
        prCommand.CommandText = sql
        prCommand.Parameters.Clear()
        For Each value As Object In values
            prCommand.Parameters.AddWithValue("?", value)
        Next
        prConnection.Open()
        ' An INSERT that succeeds always changes a row, so this check matters for UPDATE and
        ' DELETE. When it throws, the Close below is skipped, and the caller's Catch must close
        ' the connection.
        If prCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Customer with ID " + txtCustomerID.Text + " does not exist.")
        prConnection.Close()

    End Sub

    Private Sub WriteLog(ByVal action As String)

        ' Values bind in marker order, so action, customer ID, time and staff must stay in this
        ' order. The customer ID goes into f_Description.
        Execute("INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , ? , '0.0' , ? , ?)", action, txtCustomerID.Text, CStr(Now), staffID)

    End Sub

    ''' <summary>
    ''' Only the exact value "No" of the staff group's customer right refuses a change.
    ''' </summary>
    Private Function Refused() As Boolean

        ' Any other value, such as "Yes", an empty string or "no" in lower case, lets the change
        ' go on.
        If priv_customer = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
        End If
        Return priv_customer = "No"

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub frmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        prConnection.ConnectionString = My.Settings.dpdb_con
        Me.txtUserRecorder.Text = staffID

    End Sub

    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click

        ' The customer ID is kept, so a search right after clearing finds the same customer again.
        txtName.Text = ""
        txtAddress.Text = ""
        txtUserRecorder.Text = ""
        dateRecorded.Value = Now
        txtCustomerID.Focus()

    End Sub

    Private Sub btnLOV_Customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Customer.Click

        ' myLOV_ID is emptied first, so an ID left from an earlier pick is not searched again if
        ' the dialog sets none.
        myLOV_ID = ""
        myLOV_Table = "tb_Customer"
        myLOV_Fields = "f_CustomerID as [Customer ID], f_Name as [Name], f_Address as [Address]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the customer..."
        myLOV_Title = "Customer Search"
        Dim mylovform As New frmLOV
        mylovform.ShowDialog()
        Me.txtCustomerID.Text = myLOV_ID
        btnSearch_Click(sender, e)

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Try
            If Me.txtCustomerID.Text = "" Then
                MsgBox("There is no customer ID to find.", MsgBoxStyle.Information, "Find customer")
                btnClearForm_Click(sender, e)
                Exit Sub
            End If

            ' Reset drops the tables of any earlier fill, so Tables(0) holds only this query's
            ' rows.
            prDataSet.Reset()
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Customer WHERE f_CustomerID = ?"
            prDataAdapter.SelectCommand.Parameters.Clear()
            prDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtCustomerID.Text)
            prDataAdapter.Fill(prDataSet)

            Dim dt As DataTable = prDataSet.Tables(0)
            ' Columns are read by position: 1 to 4 are name, address, date and recording staff, in
            ' the order the create statement writes them. No row, or more than one, clears the
            ' form.
            If dt.Rows.Count = 1 Then
                Me.txtName.Text = Convert.ToString(dt.Rows(0)(1))
                Me.txtAddress.Text = Convert.ToString(dt.Rows(0)(2))
                Me.dateRecorded.Value = Convert.ToDateTime(dt.Rows(0)(3))
                Me.txtUserRecorder.Text = Convert.ToString(dt.Rows(0)(4))
            Else
                btnClearForm_Click(sender, e)
                MsgBox("Customer with ID " + txtCustomerID.Text + " does not exist.", MsgBoxStyle.Exclamation, "Search customer")
            End If

            ' The search is logged whether or not a customer was found, but not when the ID was
            ' empty.
            WriteLog("customer search")
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        If Refused() Then Exit Sub
        Try
            Execute("INSERT INTO tb_Customer(f_CustomerID,f_Name,f_Address,f_Date,f_UserID)VALUES(? , ?, ?, ?, ?)", _
                txtCustomerID.Text, txtName.Text, txtAddress.Text, CStr(dateRecorded.Value), staffID)
            MsgBox("Successful!", MsgBoxStyle.Information, "Create customer")
            WriteLog("customer creation")
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        If Refused() Then Exit Sub
        Try
            ' The ID is bound last because its marker, in the WHERE, comes last. An ID with no row
            ' throws from Execute and shows "does not exist".
            Execute("UPDATE tb_Customer SET f_Name= ? , f_Address= ? , f_Date= ? , f_UserID= ?  WHERE f_CustomerID= ?", _
                txtName.Text, txtAddress.Text, CStr(dateRecorded.Value), staffID, txtCustomerID.Text)
            MsgBox("Successful!", MsgBoxStyle.Information, "Update customer")
            WriteLog("customer update")
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        If Refused() Then Exit Sub
        Try
            ' Answering No changes and logs nothing.
            If MsgBox("Do you delete this customer?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                Execute("DELETE FROM tb_Customer WHERE f_CustomerID=?", txtCustomerID.Text)
                MsgBox("Successful!", MsgBoxStyle.Information, "Delete customer")
                WriteLog("customer deletion")
            End If
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

End Class
