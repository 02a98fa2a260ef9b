''' <summary>
''' Maintains rows of several small lookup tables through one form. Choosing an entry in cmbTable
''' makes SelectParameter point par_Table, par_ID, par_Name and priv_ at one table, and the create,
''' update, delete and search handlers then build their SQL from those values with ? placeholders.
''' Each handler opens prConnection, runs its command and closes it again. After a completed action
''' it writes a row to tb_Log naming the action and the ID text in txtID. Create, update and delete
''' refuse to run while priv_ is "No". The list-of-values button fills the myLOV_ variables, shows
''' frmLOV modally, then copies myLOV_ID into txtID and runs the search.
''' </summary>
Public Class frmOptions
    ''' <summary>
    ''' Starts as "No" and is replaced by one of the priv_ values in SelectParameter; only the exact
    ''' text "No" blocks create, update and delete, so any other value lets them run, and search is
    ''' never gated.
    ''' </summary>
    Public priv_ As String = "No"

#Region "ON FORM LOAD, CLOSE AND EXIT"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'CLOSE THIS FORM
        Me.Close()
    End Sub
    ''' <summary>
    ''' The connection string has to be set here, before any button is used, because every handler
    ''' opens prConnection without setting it; txtUserRecorder shows staffID until a search
    ''' overwrites it with the row's stored user ID.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'CONNECT TO DATABASE
        prConnection.ConnectionString = My.Settings.dpdb_con
        'GET USER ID
        txtUserRecorder.Text = staffID
    End Sub
#End Region

#Region "SQL STATEMENTS - CRUD"
    ''' <summary>
    ''' The insert returns no key, so the new ID is found afterwards by selecting on f_Name, shown
    ''' in txtID and then written into the creation log row.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        If priv_ = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied") : Exit Sub
        End If
        Try
            ' The ? placeholders are filled in the order the parameters are added, not by their @
            ' names, so the AddWithValue calls below must follow the column list order.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO " & par_Table & "(f_Name,f_Description,f_Date,f_UserID)VALUES(? , ?, ?, ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Name", txtName.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Description", txtDescription.Text.ToUpper)
            ' The date goes in as its string form from CStr, so the stored text follows the
            ' current culture's date format.
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Date", CStr(dateRecorded.Value))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_UserID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

            MsgBox("Successful!", MsgBoxStyle.Information, "Create " & par_Name)
            ' Reset drops earlier tables so that Tables(0) below holds only this lookup's result.
            prDataSet.Reset()

            'CODE TO SHOW ID CREATED, GOT FROM BACKEND
            prDataAdapter.SelectCommand.CommandText = "SELECT " & par_ID & " FROM " & par_Table & " WHERE f_Name = ?"
            prDataAdapter.SelectCommand.Parameters.Clear()
            prDataAdapter.SelectCommand.Parameters.AddWithValue("@f_Name", txtName.Text)
            prDataAdapter.Fill(prDataSet)
            Dim rec_searched As DataTable
            rec_searched = prDataSet.Tables(0)
            ' Only a single match fills txtID; if two rows share the name, e.g. two named "A",
            ' Rows.Count is 2 and txtID keeps its previous text, which is what the log row then
            ' records.
            If rec_searched.Rows.Count = 1 Then
                txtID.Text = Convert.ToString(rec_searched.Rows(0).Item(0))
            Else
                'NOTHING
            End If
            ' Every log row carries '0.0' as f_Amount and the ID text as f_Description; f_Name
            ' says which table and which action.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Name", par_Name & " creation")
            ' txtID now holds the new ID read above.
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Description", txtID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_StaffID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            ' Closing here releases the connection when an exception came between Open and Close;
            ' because the error is only shown, a failing log insert still leaves the earlier
            ' "Successful!" message and the committed change in place.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites name, description, date and user of the row whose key equals txtID; CLng throws
    ''' on empty or non-numeric text such as "" or "12a", which reaches the catch before any
    ''' connection is opened.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If priv_ = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied") : Exit Sub
        End If
        Try
            prDataAdapter.UpdateCommand.CommandText = "UPDATE " & par_Table & " SET f_Name= ? , f_Description= ? , f_Date= ? , f_UserID= ?  WHERE " & par_ID & "= ?"
            prDataAdapter.UpdateCommand.Parameters.Clear()
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@f_Name", txtName.Text.ToUpper)
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@f_Description", txtDescription.Text)
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@f_Date", CStr(dateRecorded.Value))
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@f_UserID", staffID)
            ' This value fills the last ?, the one in the WHERE clause, since it is added last.
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@ID", CLng(txtID.Text))
            prConnection.Open()
            ' Zero affected rows means no row has that key; throwing skips the success message and
            ' the log, and the catch closes the connection left open.
            If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception(par_Name & " parameter with ID " & txtID.Text & " does not exist.")
            prConnection.Close()
            MsgBox("Successful!", MsgBoxStyle.Information, "Update " & par_Name)
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Name", par_Name & " udpate")
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Description", txtID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_StaffID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()
        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Nothing happens and nothing is logged unless the user answers Yes to the confirmation.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If priv_ = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied") : Exit Sub
        End If
        Try
            If MsgBox("Do you delete this " & par_Name & "?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                prDataAdapter.DeleteCommand.CommandText = "DELETE FROM " & par_Table & " WHERE " & par_ID & "=?"
                prDataAdapter.DeleteCommand.Parameters.Clear()
                prDataAdapter.DeleteCommand.Parameters.AddWithValue("@ID", CLng(txtID.Text))
                prConnection.Open()
                If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception(par_Name & " parameter with ID " & txtID.Text & " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Delete " & par_Name)
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , ? , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Name", par_Name & " deletion")
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Description", txtID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Date", CStr(Now))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_StaffID", staffID)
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
    ''' Loads the row by key into the fields by column position: item 1 name, 2 description, 3 date
    ''' and 4 user ID, so the table must keep that column order with its key first. The log insert
    ''' sits after the If, so a search is logged even when txtID is empty or no row matches.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            If txtID.Text = "" Then
                MsgBox("There is no " & par_Name & " ID to find.", MsgBoxStyle.Information, "Find " & par_Name)
                ClearFields()
            Else
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT * FROM " & par_Table & " WHERE " & par_ID & " = ?"
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.Parameters.AddWithValue("@ID", CLng(txtID.Text))
                prDataAdapter.Fill(prDataSet)
                Dim rec_searched As DataTable
                rec_searched = prDataSet.Tables(0)
                If rec_searched.Rows.Count = 1 Then
                    ' Name is set before description because setting the name triggers
                    ' txtName_TextChanged, which overwrites the description; the stored
                    ' description is then restored on the next line.
                    txtName.Text = Convert.ToString(rec_searched.Rows(0).Item(1))
                    txtDescription.Text = Convert.ToString(rec_searched.Rows(0).Item(2))
                    ' A null date column makes Convert.ToDateTime throw, which ends in the catch
                    ' without writing a log row.
                    dateRecorded.Value = Convert.ToDateTime(rec_searched.Rows(0).Item(3))
                    txtUserRecorder.Text = Convert.ToString(rec_searched.Rows(0).Item(4))
                Else
                    ClearFields()
                    MsgBox(par_Name & " parameter with ID " & txtID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search")
                End If
            End If
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Name", par_Name & " search")
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Description", txtID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_Date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@f_StaffID", staffID)
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
#End Region

#Region "OTHER PROCEDURES"
    ''' <summary>
    ''' Leaves txtID alone so a not-found message can still show the ID that was searched;
    ''' btnClearForm blanks it itself.
    ''' </summary>
    Private Sub ClearFields()
        txtName.Text = ""
        txtDescription.Text = ""
        dateRecorded.Value = Now
        txtUserRecorder.Text = ""
    End Sub
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        txtID.Text = "" : ClearFields()
        dateRecorded.Value = Now
    End Sub
    ''' <summary>
    ''' Hands table, fields, key column and captions to frmLOV through the myLOV_ variables, so a
    ''' table must be chosen first to have par_ values to pass.
    ''' </summary>
    Private Sub btnLOV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV.Click
        If cmbTable.Text = "" Then
            MsgBox("Please, select the parameter to proceed.", MsgBoxStyle.Information, "Select parameter") : Exit Sub
        End If

        ' Reset so that if the dialog closes without setting an ID, txtID becomes empty and the
        ' search reports there is no ID instead of reusing an old one.
        myLOV_ID = ""
        myLOV_Table = par_Table
        ' The aliases give the dialog's columns the headings ID, Name and Description whatever the
        ' key column is called.
        myLOV_Fields = par_ID & " as [ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the full name of the " & par_Name & " parameter..."
        myLOV_Title = par_Name & "  Search"
        Dim frmNewLOV As New frmLOV
        frmNewLOV.ShowDialog()
        txtID.Text = myLOV_ID
        btnSearch_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Clears the form after switching tables so that an ID or name from the previous table is not
    ''' sent to the new one.
    ''' </summary>
    Private Sub cmbTable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTable.SelectedIndexChanged
        SelectParameter()
        btnClearForm_Click(sender, e)
        txtName.Focus()
    End Sub
    ''' <summary>
    ''' Matches the combo text exactly; for example "Model" selects tb_Model with key f_ModelID and
    ''' permission priv_model. Any other text blanks all three par_ values and sets priv_ to "No",
    ''' so the CRUD buttons are refused until a listed table is chosen.
    ''' </summary>
    Private Sub SelectParameter()
        If cmbTable.Text = "SVC Type" Then
            par_Table = "tb_SVCType"
            par_ID = "f_SVCTypeID"
            par_Name = "SVC Type"
            priv_ = priv_svctype
        ElseIf cmbTable.Text = "CP" Then
            par_Table = "tb_CP"
            par_ID = "f_CPID"
            par_Name = "CP"
            priv_ = priv_cp
        ElseIf cmbTable.Text = "Model" Then
            par_Table = "tb_Model"
            par_ID = "f_ModelID"
            par_Name = "Model"
            priv_ = priv_model
        ElseIf cmbTable.Text = "Fault" Then
            par_Table = "tb_Fault"
            par_ID = "f_FaultID"
            par_Name = "Fault"
            priv_ = priv_fault
        ElseIf cmbTable.Text = "Wty Status" Then
            par_Table = "tb_WtyStatus"
            par_ID = "f_WtyStatusID"
            par_Name = "Wty Status"
            priv_ = priv_wtystatus
        ElseIf cmbTable.Text = "Technical Remark" Then
            par_Table = "tb_TechnicalRemark"
            par_ID = "f_TechnicalRemarkID"
            par_Name = "Technical Remark"
            priv_ = priv_tech
        ElseIf cmbTable.Text = "Replacement Part" Then
            par_Table = "tb_ReplacementPart"
            par_ID = "f_ReplacementPartID"
            par_Name = "Replacement Part"
            priv_ = priv_repl
        ElseIf cmbTable.Text = "Repair Status" Then
            par_Table = "tb_RepairStatus"
            par_ID = "f_RepairStatusID"
            par_Name = "Repair Status"
            priv_ = priv_repairstatus
        ElseIf cmbTable.Text = "Department" Then
            par_Table = "tb_Department"
            par_ID = "f_DepartmentID"
            par_Name = "Department"
            priv_ = priv_dept
        Else
            par_Table = ""
            par_ID = ""
            par_Name = ""
            priv_ = "No"
            MsgBox("No parameter has been selected.", MsgBoxStyle.Information, "Select parameter")
        End If
    End Sub
    ''' <summary>
    ''' Every change to the name rewrites the description, so a description typed before editing the
    ''' name is lost.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        txtDescription.Text = txtName.Text & " description"
    End Sub
#End Region

End Class
