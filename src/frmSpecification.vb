' A Windows form that creates, updates, deletes and looks up rows of tb_Specification through one
' shared OleDb connection, data adapter and data set. Each action first checks priv_spec. Each
' successful create, update, delete or search then adds a row to tb_Log. A search fills the form
' from the stored row and then calls SearchForNames to show the name behind each ID. The lookup
' buttons hand their query settings to frmLOV through the shared myLOV_ variables, open it
' modally, and read the chosen ID and name back from those same variables once it closes.
Imports System.Data.OleDb

Public Class frmSpecification

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmSpecification_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string is set here on load, so every handler below can open prConnection
        ' without setting it again.
        prConnection.ConnectionString = My.Settings.dpdb_con
        ' The recorder box starts with the logged-in staffID. A search later replaces it with the
        ' user stored on the found record.
        txtUserRecorder.Text = staffID
    End Sub

    Private Sub SetParameters(ByVal cmd As OleDbCommand, ByVal ParamArray values() As Object)
        cmd.Parameters.Clear()
        For i As Integer = 0 To values.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, values(i))
        Next
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' Only the exact value "No" blocks the action. Any other value of priv_spec, including an
        ' empty one, lets it run.
        If priv_spec = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If

        Try
            ' The check must come before the ID is built, because Substring(0, 1) throws on an
            ' empty SN.
            If txtSN.Text = "" Then MsgBox("Please enter the SN of the item.", MsgBoxStyle.Information, "Serial number") : Exit Sub

            ' The new ID is the first letter of the SN in upper case, then the day, month,
            ' four-digit year, hour, minute and second, each padded to its width. SN "abc" on
            ' 5 March 2026 at 14:07:09 gives "A05032026140709".
            txtSpecificationID.Text = txtSN.Text.Substring(0, 1).ToUpper & Now.ToString("ddMMyyyyHHmmss")

            ' There are fifteen ? marks, matching the fifteen values passed below. f_Assigned is
            ' written as the literal 'No', so a new specification always starts unassigned,
            ' whatever the check box shows.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Specification(f_SpecificationID,f_GSPN,f_CID,f_SVCTypeID,f_CPID,f_ModelID,f_IMEI,f_SN,f_Assigned,f_FaultID,f_WtyStatusID,f_CustomerID,f_InitialPayment,f_PaidYesNo,f_Date,f_UserID)VALUES(? , ?, ?, ?, ?, ?, ?, ?, 'No', ?, ?, ?, ?, ?, ?, ?)"
            ' Val reads the leading number and ignores the rest of the text. "12.5 paid" gives
            ' 12.5, and an empty box gives 0.
            SetParameters(prDataAdapter.InsertCommand, txtSpecificationID.Text, txtGSPN.Text.ToUpper, txtCID.Text.ToUpper, txtSVCTypeID.Text.ToUpper, txtCPID.Text.ToUpper, txtModelID.Text, txtIMEI.Text, txtSN.Text.ToUpper, txtFaultID.Text.ToUpper, txtWtyStatusID.Text, txtCustomerID.Text, Val(txtInitialPayment.Text), cmbPaid.Text, dateRecorded.Value, staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
            ' The success message appears before the log row is written. If the log insert then
            ' fails, the user sees this message followed by the error message.
            MsgBox("Successful!", MsgBoxStyle.Information, "Create Specification")

            ' The same InsertCommand is reused with the log SQL. The description is the
            ' specification ID and fault ID joined by one space, for example "A05032026140709 7".
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Specification creation' , ? , ? , ? , ?)"
            SetParameters(prDataAdapter.InsertCommand, txtSpecificationID.Text & " " & txtFaultID.Text, Val(txtInitialPayment.Text), Now, staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

        Catch ex As Exception
            ' Close is also reached when the connection is already closed, for example when the
            ' failure came before Open. Closing an OleDbConnection twice does no harm.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If priv_spec = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If

        Dim myAssigned As String

        ' The check box is turned into the "Yes"/"No" text that the f_Assigned column holds. A
        ' search reads the same text back.
        If chkAssigned.Checked = True Then
            myAssigned = "Yes"
        Else
            myAssigned = "No"
        End If


        Try
            prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Specification SET f_GSPN=? , f_CID=? , f_SVCTypeID=? , f_CPID=? , f_ModelID=? , f_Assigned=? , f_IMEI=? , f_SN=? , f_FaultID=? , f_WtyStatusID=? , f_CustomerID=? , f_InitialPayment=? , f_PaidYesNo=? , f_Date=? , f_UserID=?  WHERE f_SpecificationID=?;"
            ' There are sixteen values: fifteen for the SET list in its order, and the last one,
            ' the specification ID, for the WHERE clause.
            SetParameters(prDataAdapter.UpdateCommand, txtGSPN.Text.ToUpper, txtCID.Text, txtSVCTypeID.Text, txtCPID.Text, txtModelID.Text, myAssigned, txtIMEI.Text, txtSN.Text, txtFaultID.Text, txtWtyStatusID.Text, txtCustomerID.Text, Val(txtInitialPayment.Text), cmbPaid.Text, dateRecorded.Value, staffID, txtSpecificationID.Text)
            prConnection.Open()
            ' ExecuteNonQuery returns the number of rows changed, so 0 means no row has this ID.
            ' The throw jumps to the Catch, which closes the connection and shows the message, so
            ' no log row is written for a missed update.
            If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Specification with ID " & txtSpecificationID.Text & " does not exist.")
            prConnection.Close()
            MsgBox("Successful!", MsgBoxStyle.Information, "Update specification")

            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Specification update' , ? , ? , ? , ?)"
            SetParameters(prDataAdapter.InsertCommand, txtSpecificationID.Text & " " & txtFaultID.Text, Val(txtInitialPayment.Text), Now, staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()


        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If priv_spec = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
            Exit Sub
        End If

        Try

            ' Nothing is deleted, and nothing is logged, unless the user answers Yes.
            If MsgBox("Do you delete this specification?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_Specification WHERE f_SpecificationID=?"
                SetParameters(prDataAdapter.DeleteCommand, txtSpecificationID.Text)
                prConnection.Open()
                ' As in the update, 0 affected rows is treated as an unknown ID and skips both the
                ' success message and the log.
                If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Specification with ID " & txtSpecificationID.Text & " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Delete specification")

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Specification delete' , ? , ? , ? , ?)"
                ' The fault ID and payment in the log come from whatever is in the form's boxes at
                ' the moment of deletion, not from the deleted row.
                SetParameters(prDataAdapter.InsertCommand, txtSpecificationID.Text & " " & txtFaultID.Text, Val(txtInitialPayment.Text), Now, staffID)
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
            Dim dttable As DataTable

            ' An empty ID box clears the other fields and leaves before any query or log row.
            If txtSpecificationID.Text = "" Then
                MsgBox("There is no Specification ID to find.", MsgBoxStyle.Information, "Find specification")
                Call ClearFields()
                Exit Sub
            Else
                ' Reset removes the tables from earlier fills, so Tables(0) below is this query's
                ' result and not an older one.
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Specification WHERE f_SpecificationID = ?"
                SetParameters(prDataAdapter.SelectCommand, txtSpecificationID.Text)
                ' Fill opens and closes the connection itself when it is closed, so no Open/Close
                ' pair is needed around the select.
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                ' The form is filled only when exactly one row matches. Zero rows, or several,
                ' lead to the not-found branch.
                If dttable.Rows.Count = 1 Then
                    ' The columns are read by position from SELECT *. Position 0 is not read, and
                    ' the numbers below depend on the table's column order. Convert.ToString turns
                    ' a null column into an empty string.
                    txtGSPN.Text = Convert.ToString(dttable.Rows(0).Item(1))
                    txtCID.Text = Convert.ToString(dttable.Rows(0).Item(2))
                    txtSVCTypeID.Text = Convert.ToString(dttable.Rows(0).Item(3))
                    txtCPID.Text = Convert.ToString(dttable.Rows(0).Item(4))
                    txtModelID.Text = Convert.ToString(dttable.Rows(0).Item(5))
                    txtIMEI.Text = Convert.ToString(dttable.Rows(0).Item(6))
                    txtSN.Text = Convert.ToString(dttable.Rows(0).Item(7))
                    txtFaultID.Text = Convert.ToString(dttable.Rows(0).Item(8))
                    txtWtyStatusID.Text = Convert.ToString(dttable.Rows(0).Item(9))
                    txtCustomerID.Text = Convert.ToString(dttable.Rows(0).Item(10))
                    txtInitialPayment.Text = Convert.ToString(dttable.Rows(0).Item(11))
                    cmbPaid.Text = Convert.ToString(dttable.Rows(0).Item(12))
                    ' Unlike the text columns, a null date makes Convert.ToDateTime throw. The
                    ' search then ends in the Catch, leaving the fields filled so far.
                    dateRecorded.Value = Convert.ToDateTime(dttable.Rows(0).Item(13))
                    txtUserRecorder.Text = Convert.ToString(dttable.Rows(0).Item(14))

                    ' Any stored value other than exactly "Yes" leaves the box unchecked.
                    If Convert.ToString(dttable.Rows(0).Item(15)) = "Yes" Then
                        chkAssigned.Checked = True
                    Else
                        chkAssigned.Checked = False
                    End If

                    ' This runs only after the ID boxes have been filled, because SearchForNames
                    ' reads its keys from them.
                    Call SearchForNames()
                Else
                    Call ClearFields()
                    MsgBox("Specification with ID " & txtSpecificationID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search specification")
                End If
            End If
            ' This log row is written both when a record was found and when it was not. Only the
            ' empty-ID path above skips it.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Specification search' , ? , ? , ? , ?)"
            SetParameters(prDataAdapter.InsertCommand, txtSpecificationID.Text & " " & txtFaultID.Text, Val(txtInitialPayment.Text), Now, staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Each lookup has its own Try, so one failing table does not stop the others. A name box is
    ''' emptied unless exactly one row matches.
    ''' </summary>
    Private Sub SearchForNames() 'to get the ID names from other tables
        Try
            Dim dttable As DataTable

            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_SVCType WHERE f_SVCTypeID = ?"
                ' Val turns the ID text into a number for the four numeric lookups. An empty or
                ' non-numeric box gives 0, which usually matches no row, so the name box is
                ' cleared.
                SetParameters(prDataAdapter.SelectCommand, Val(txtSVCTypeID.Text))
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtSVCType.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtSVCType.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - SVC Type")
            End Try

            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_CP WHERE f_CPID = ?"
                SetParameters(prDataAdapter.SelectCommand, Val(txtCPID.Text))
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtCP.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtCP.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - CP")
            End Try

            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_Model WHERE f_ModelID = ?"
                SetParameters(prDataAdapter.SelectCommand, Val(txtModelID.Text))
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtModel.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtModel.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Model")
            End Try

            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_WtyStatus WHERE f_WtyStatusID = ?"
                SetParameters(prDataAdapter.SelectCommand, Val(txtWtyStatusID.Text))
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtWtyStatus.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtWtyStatus.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Wty Status")
            End Try


            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_Fault WHERE f_faultID = ?"
                SetParameters(prDataAdapter.SelectCommand, Val(txtFaultID.Text))
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtFault.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtFault.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Fault")
            End Try


            Try
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_Customer WHERE f_CustomerID = ?"
                ' The customer ID is passed as text rather than through Val, so it is compared as
                ' the string typed in the box.
                SetParameters(prDataAdapter.SelectCommand, txtCustomerID.Text)
                prDataAdapter.Fill(prDataSet)
                dttable = prDataSet.Tables(0)

                If dttable.Rows.Count = 1 Then
                    txtCustomer.Text = Convert.ToString(dttable.Rows(0).Item(0))
                Else
                    txtCustomer.Text = ""
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Customer")
            End Try

        Catch ex As Exception
            ' Each lookup catches its own errors, so this outer handler only sees failures outside
            ' those inner blocks.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The specification ID box is left as it is, so after a failed search the ID that was not
    ''' found stays visible. btnClearForm empties it separately.
    ''' </summary>
    Private Sub ClearFields()
        txtGSPN.Text = ""
        txtCID.Text = ""
        txtSVCTypeID.Text = ""
        txtCPID.Text = ""
        txtModelID.Text = ""
        txtSVCType.Text = ""
        txtCP.Text = ""
        txtModel.Text = ""
        txtIMEI.Text = ""
        txtSN.Text = ""
        txtFaultID.Text = ""
        txtWtyStatusID.Text = ""
        txtCustomerID.Text = ""
        txtFault.Text = ""
        txtWtyStatus.Text = ""
        txtCustomer.Text = ""
        txtInitialPayment.Text = ""
        cmbPaid.Text = ""
        ' The date picker is reset to the current time, since it cannot be left blank.
        dateRecorded.Value = Now
        txtUserRecorder.Text = ""
    End Sub

    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        txtSpecificationID.Text = ""
        Call ClearFields()
    End Sub

    Private Sub btnLOV_Customer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Customer.Click

        ' The ID is reset before the dialog opens, so the value read afterwards comes from this
        ' lookup and not from an earlier one.
        myLOV_ID = ""
        myLOV_Table = "tb_Customer"
        ' The text is a select list with bracketed display names for the lookup grid. myLOV_Key
        ' names the column that the typed search text is matched against.
        myLOV_Fields = "f_CustomerID as [Customer ID], f_Name as [Name], f_Address as [Address]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the full name of the customer..."
        myLOV_Title = "Customer Search"



        Dim myfrm As New frmLOV

        ' ShowDialog blocks until frmLOV closes, so the shared values read on the next lines are
        ' the ones it left behind.
        myfrm.ShowDialog()

        txtCustomerID.Text = myLOV_ID
        txtCustomer.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_Specification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Specification.Click

        myLOV_ID = ""
        myLOV_Table = "tb_Specification"
        myLOV_Fields = "f_SpecificationID as [Specification ID], f_CustomerID as [Customer ID], f_ModelID as [Model ID]"
        myLOV_Key = "f_ModelID"
        myLOV_Search_Label = "Start entering the model of the item..."
        myLOV_Title = "Specification Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        txtSpecificationID.Text = myLOV_ID
        ' The search handler is called directly, so the record loads as soon as an ID comes back.
        ' If no ID comes back, the ID box is empty and the search shows its no-ID message and
        ' clears the form.
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnLOV_SVCType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_SVCType.Click

        myLOV_ID = ""
        myLOV_Table = "tb_SVCType"
        myLOV_Fields = "f_SVCTypeID as [SVC Type ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the SVC type..."
        myLOV_Title = "SVC Type Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        ' Both the ID box and its name box are set from the dialog's result, so SearchForNames
        ' does not have to run again.
        txtSVCTypeID.Text = myLOV_ID
        txtSVCType.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_CP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_CP.Click

        myLOV_ID = ""
        myLOV_Table = "tb_CP"
        myLOV_Fields = "f_CPID as [CP ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the CP..."
        myLOV_Title = "CP Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        txtCPID.Text = myLOV_ID
        txtCP.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_Model_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Model.Click

        myLOV_ID = ""
        myLOV_Table = "tb_Model"
        myLOV_Fields = "f_ModelID as [Model ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Model..."
        myLOV_Title = "Model Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        txtModelID.Text = myLOV_ID
        txtModel.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_Fault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Fault.Click

        myLOV_ID = ""
        myLOV_Table = "tb_Fault"
        myLOV_Fields = "f_FaultID as [Model ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Fault..."
        myLOV_Title = "Fault Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        ' As with the other lookups, the chosen fault's ID and name are copied straight into the
        ' form. Neither is saved until Create or Update is pressed.
        txtFaultID.Text = myLOV_ID
        txtFault.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_WtyStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_WtyStatus.Click

        myLOV_ID = ""
        myLOV_Table = "tb_WtyStatus"
        myLOV_Fields = "f_WtyStatusID as [Wty Status ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Wty Status..."
        myLOV_Title = "Wty Status Search"

        Dim myfrm As New frmLOV

        myfrm.ShowDialog()

        ' The warranty status ID and name come back the same way and are used by the next create
        ' or update.
        txtWtyStatusID.Text = myLOV_ID
        txtWtyStatus.Text = myLOV_Name

    End Sub

End Class
