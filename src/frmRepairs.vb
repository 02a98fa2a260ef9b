' Maintains repair records in tb_Repairs through OleDb. Button handlers create, update and delete
' a row from the values in the form's boxes, and a search by repair ID loads a row back into them;
' each of these four actions writes a row to tb_Log after it runs. All database work goes through
' one connection, prConnection, and one data adapter, prDataAdapter, whose insert, update, delete
' and select commands get fresh text and parameters before every use, while prDataSet is reset
' before every fill. After a search fills the ID boxes, SearchForNames turns those IDs into
' readable names from four lookup tables, and the list-of-values buttons hand a table, column list
' and key to frmLOV through global myLOV_ variables, open it modally and copy back the chosen ID
' and name. Create, update and delete are refused when priv_repairs is "No", but search is not.
Imports System.Data.OleDb

Public Class frmRepairs

    ' Close the form when the Close button is clicked
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The connection string has to be set before any other handler opens prConnection, so it is
    ''' set once here on load. The user box shows the current staffID until a search replaces it
    ''' with the f_UserID stored on the found row.
    ''' </summary>
    Private Sub frmRepairs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' This is the connection to the database
        prConnection.ConnectionString = My.Settings.dpdb_con

        ' Display the user ID of the user working with the application
        txtUserRecorder.Text = staffID

    End Sub

#Region "Create Repairs"
    ''' <summary>
    ''' Only the exact value "No" blocks the action; any other value of priv_repairs, including an
    ''' empty one, lets the insert run.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        ' show message if no privileged to create Repairs
        If priv_repairs = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")

        Else
            Try

                ' Creating new Repair
                prDataAdapter.InsertCommand.Parameters.Clear()
                ' OleDb binds "?" placeholders by position, not by name, so the twelve
                ' AddWithValue calls below must stay in the order of the twelve columns listed
                ' here. Clearing the parameters first stops values left from an earlier action
                ' from shifting every position.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Repairs(f_BusinessID,f_RepairDate,f_RepairDescription,f_TechnicalRemarkID,f_ReplacementPartID,f_QCTested,f_CostofRepair,f_DeliveredDate,f_RepairStatusID,f_PaidYesNo,f_Date,f_UserID)VALUES(? , ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtBusinessID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(dateRepair.Value))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtDescription.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtTechnicalRemarkID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtReplacementPartID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtQCTested.Text)
                ' Val reads the leading number of the text and yields 0 when there is none, so
                ' "150.75" is stored as "150.75", "150abc" as "150", and an empty box as "0"
                ' instead of failing the insert.
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(dateDelivery.Value))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtRepairStatusID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", cmbPaid.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(dateRecorded.Value))
                ' Concatenating with an empty string makes staffID a String and gives "" when it
                ' is Nothing.
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID & "")
                ' Open and Close wrap each single statement; if ExecuteNonQuery throws, control
                ' jumps to the Catch, which does the closing instead.
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

                ' The success message appears once the repair row is written but before the log
                ' insert, so a failure while logging shows an error after the user was told the
                ' creation succeeded, and the repair row stays.
                MsgBox("Successful!", MsgBoxStyle.Information, "Create Repairs")

                ' Log the creation of a repair
                prDataAdapter.InsertCommand.Parameters.Clear()
                ' The log row takes the repair ID box's text as its description, the same
                ' Val-parsed cost as its amount, the current time from Now() and the staff ID.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Repairs creation' , ? , ? , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtRepairID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Now()))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID & "")
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

            Catch ex As Exception
                ' Closing here covers a failure raised while the connection was open; closing an
                ' already closed ADO.NET connection does nothing.
                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")

            End Try

        End If

    End Sub
#End Region

#Region "Update Repairs"
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' show message if no privileged to update Repairs
        If priv_repairs = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")

        Else
            Try

                ' Update the repair record
                prDataAdapter.UpdateCommand.Parameters.Clear()
                ' Thirteen placeholders: the first twelve set columns in the order the parameters
                ' are added below, and the last is the WHERE key, so the repair ID parameter must
                ' stay the final one added.
                prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Repairs SET f_BusinessID= ? , f_RepairDate= ? , f_RepairDescription= ? , f_TechnicalRemarkID= ? , f_ReplacementPartID= ? , f_QCTested= ? , f_CostofRepair= ? , f_DeliveredDate= ? , f_RepairStatusID= ? , f_PaidYesNo= ? , f_Date= ? , f_UserID= ?  WHERE f_RepairID= ?"
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", txtBusinessID.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(dateRepair.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", txtDescription.Text)
                ' Here the ID boxes pass through Val before being stored, so "7" is sent as "7"
                ' and an empty or non-numeric box as "0".
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(Val(txtTechnicalRemarkID.Text)))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(Val(txtReplacementPartID.Text)))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", txtQCTested.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(dateDelivery.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(Val(txtRepairStatusID.Text)))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", cmbPaid.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", CStr(dateRecorded.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", staffID & "")
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("?", Val(txtRepairID.Text))
                prConnection.Open()
                ' ExecuteNonQuery returns the number of rows changed; 0 means no row has that
                ' f_RepairID, and throwing sends control to the Catch, so neither the success
                ' message nor the log row is produced. A repair ID box of "abc", for example,
                ' becomes Val 0 and looks for f_RepairID 0.
                If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Repairs with ID " & txtRepairID.Text & " does not exist.")
                prConnection.Close()

                MsgBox("Successful!", MsgBoxStyle.Information, "Update Repairs")

                ' Log the update of a repair
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Repairs update' , ? , ? , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtRepairID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Now()))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID & "")
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()

            Catch ex As Exception

                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")

            End Try

        End If

    End Sub
#End Region

#Region "Delete Repairs"
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' show message if no privileged to delete Repairs
        If priv_repairs = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")

        Else

            ' The confirmation sits inside the Try; answering No skips the delete, the message and
            ' the log alike.
            Try

                ' Delete the repairs record
                If MsgBox("Do you delete this Repairs?", vbYesNo, "Delete") = MsgBoxResult.Yes Then
                    prDataAdapter.DeleteCommand.Parameters.Clear()
                    prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_Repairs WHERE f_RepairID= ?"
                    ' Val turns the box text into the numeric key, so "12" targets repair 12 and
                    ' an empty box targets repair 0.
                    prDataAdapter.DeleteCommand.Parameters.AddWithValue("?", Val(txtRepairID.Text))
                    prConnection.Open()
                    ' As in the update, zero affected rows becomes an exception, so the
                    ' missing-row message arrives through the same Catch and nothing is logged.
                    If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Repairs with ID " & txtRepairID.Text & " does not exist.")
                    prConnection.Close()

                    MsgBox("Successful!", MsgBoxStyle.Information, "Delete Repairs")

                    ' Log the deletion of a repair
                    prDataAdapter.InsertCommand.Parameters.Clear()
                    prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Repairs delete' , ? , ? , ? , ?)"
                    prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtRepairID.Text)
                    ' The logged amount is whatever the cost box shows at delete time, parsed with
                    ' Val, so a form filled by an earlier search logs the cost shown from that
                    ' search.
                    prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
                    prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Now()))
                    prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID & "")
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
#End Region

    ''' <summary>
    ''' Looks up one repair by ID, copies its columns into the boxes and then resolves the names; a
    ''' log row is written whether or not the row is found, but an empty ID box stops before any
    ''' query or log.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim dtTable As DataTable

            'Check first if there is an ID in the text box
            If txtRepairID.Text = "" Then

                ' Only an exactly empty box is caught here; a box holding spaces or letters goes
                ' on and, through Val, queries f_RepairID 0.
                MsgBox("There is no Repair ID to find.", MsgBoxStyle.Information, "Find Repairs")
                ClearFields()
                Exit Sub
            End If

            ' Empty the data set
            prDataSet.Reset()

            'Search for the Repair ID if it exists in table
            prDataAdapter.SelectCommand.Parameters.Clear()
            ' Resetting prDataSet first drops the tables of earlier fills; otherwise Fill would
            ' add this result's rows to the old table, and Tables(0) could hold a stale row or
            ' more than one.
            prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_Repairs WHERE f_RepairID = ?"
            prDataAdapter.SelectCommand.Parameters.AddWithValue("?", Val(txtRepairID.Text))
            prDataAdapter.Fill(prDataSet)
            dtTable = prDataSet.Tables(0)

            ' The Item indexes below assume SELECT * returns the columns in the same order as the
            ' insert's column list: 0 is f_RepairID, 1 f_BusinessID, on through 12 f_UserID.
            ' Reordering the table's columns would put values in the wrong boxes.
            If dtTable.Rows.Count = 1 Then
                txtBusinessID.Text = Convert.ToString(dtTable.Rows(0).Item(1))
                ' Convert.ToDateTime throws on a DBNull date, which stops the fill at this box and
                ' goes to the Catch with the boxes only partly updated.
                dateRepair.Value = Convert.ToDateTime(dtTable.Rows(0).Item(2))
                txtDescription.Text = Convert.ToString(dtTable.Rows(0).Item(3))
                ' Convert.ToInt16 throws for DBNull or for a value outside -32768 to 32767,
                ' whereas Convert.ToString gives "" for DBNull; the Int16 result becomes text when
                ' assigned to the box.
                txtTechnicalRemarkID.Text = Convert.ToInt16(dtTable.Rows(0).Item(4))
                txtReplacementPartID.Text = Convert.ToInt16(dtTable.Rows(0).Item(5))
                txtQCTested.Text = Convert.ToString(dtTable.Rows(0).Item(6))
                ' The stored cost is shown through Double's default formatting, so 150.50 appears
                ' as "150.5".
                txtCostofRepair.Text = Convert.ToDouble(dtTable.Rows(0).Item(7))
                dateDelivery.Value = Convert.ToDateTime(dtTable.Rows(0).Item(8))
                txtRepairStatusID.Text = Convert.ToInt16(dtTable.Rows(0).Item(9))
                cmbPaid.Text = Convert.ToString(dtTable.Rows(0).Item(10))
                dateRecorded.Value = Convert.ToDateTime(dtTable.Rows(0).Item(11))
                ' SearchForNames reads the ID boxes filled just above, so it has to run after
                ' these assignments.
                txtUserRecorder.Text = Convert.ToString(dtTable.Rows(0).Item(12))

                ' Search also the names of fields
                SearchForNames()

            Else

                ' Every box except the repair ID is cleared, so the message can still show the ID
                ' that was asked for.
                ClearFields()
                MsgBox("Repairs with ID " & txtRepairID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search Repairs")

            End If

            ' log the search
            prDataAdapter.InsertCommand.Parameters.Clear()
            ' The search is logged whether or not a row was found; after a miss the cost box was
            ' just emptied, so Val gives 0 and the logged amount is "0".
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('Repairs search' , ? , ? , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", txtRepairID.Text)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Val(txtCostofRepair.Text)))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", CStr(Now()))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("?", staffID & "")
            prConnection.Open()
            prDataAdapter.InsertCommand.ExecuteNonQuery()
            prConnection.Close()


        Catch ex As Exception
            ' A failure in Fill or in a conversion arrives here before the log insert, so such a
            ' search leaves no log row.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    ' This function shows the related details of the repair from other tables
    Private Sub SearchForNames()

        ' Each lookup below has its own Try, so a failure in one shows an error naming that lookup
        ' while the rest still run. All four share prDataSet and the select command, which is why
        ' each starts with Reset and Clear.
        Try

            Try
                ' Search the Specification ID of the Business
                prDataSet.Reset()
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_SpecificationID FROM tb_Business WHERE f_BusinessID = ?"
                ' The business ID is passed as the box's text, while the three lookups below pass
                ' their IDs through Val.
                prDataAdapter.SelectCommand.Parameters.AddWithValue("?", txtBusinessID.Text)
                prDataAdapter.Fill(prDataSet)
                Dim dtTable As DataTable = prDataSet.Tables(0)

                ' When no row matches, the box is emptied, so no earlier repair's value stays.
                If dtTable.Rows.Count = 1 Then

                    ' if found, display in the box, else nothing will be displayed
                    txtSpecificationID.Text = Convert.ToString(dtTable.Rows(0).Item(0))

                Else
                    txtSpecificationID.Text = ""
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Business")
            End Try

            Try
                ' Search Technical Remark Name
                prDataSet.Reset()
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_TechnicalRemark WHERE f_TechnicalRemarkID = ?"
                ' Through Val an empty or non-numeric box looks up ID 0.
                prDataAdapter.SelectCommand.Parameters.AddWithValue("?", Val(txtTechnicalRemarkID.Text))
                prDataAdapter.Fill(prDataSet)
                Dim dtTable As DataTable = prDataSet.Tables(0)

                If dtTable.Rows.Count = 1 Then
                    txtTechnicalRemark.Text = Convert.ToString(dtTable.Rows(0).Item(0))
                Else
                    txtTechnicalRemark.Text = ""
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Technical Remark")
            End Try

            Try
                ' Search Replacement part name
                prDataSet.Reset()
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_ReplacementPart WHERE f_ReplacementPartID = ?"
                prDataAdapter.SelectCommand.Parameters.AddWithValue("?", Val(txtReplacementPartID.Text))
                prDataAdapter.Fill(prDataSet)
                Dim dtTable As DataTable = prDataSet.Tables(0)

                If dtTable.Rows.Count = 1 Then
                    txtReplacementPart.Text = Convert.ToString(dtTable.Rows(0).Item(0))
                Else
                    txtReplacementPart.Text = ""
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - ReplacementPart")
            End Try

            Try
                ' Search Repair Status Name
                prDataSet.Reset()
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_RepairStatus WHERE f_RepairStatusID = ?"
                prDataAdapter.SelectCommand.Parameters.AddWithValue("?", Val(txtRepairStatusID.Text))
                prDataAdapter.Fill(prDataSet)
                Dim dtTable As DataTable = prDataSet.Tables(0)

                If dtTable.Rows.Count = 1 Then
                    txtRepairStatus.Text = Convert.ToString(dtTable.Rows(0).Item(0))
                Else
                    txtRepairStatus.Text = ""
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error - Repair Status")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try

    End Sub

    ' Clear all fields
    Private Sub ClearFields()
        ' A date picker cannot be blank, so the pickers are set to the current time instead. The
        ' repair ID box is left alone, which lets a failed search keep showing the requested ID.
        dateRepair.Value = Now
        dateDelivery.Value = Now
        txtBusinessID.Text = ""
        txtTechnicalRemarkID.Text = ""
        txtReplacementPartID.Text = ""
        txtSpecificationID.Text = ""
        txtTechnicalRemark.Text = ""
        txtReplacementPart.Text = ""
        txtDescription.Text = ""
        txtCostofRepair.Text = ""
        txtRepairStatusID.Text = ""
        txtRepairStatus.Text = ""
        txtQCTested.Text = ""
        cmbPaid.Text = ""
        dateRecorded.Value = Now
        txtUserRecorder.Text = ""
    End Sub

    ''' <summary>
    ''' Unlike ClearFields alone, this also empties the repair ID box, so a following search without
    ''' a new ID stops at the empty-ID check.
    ''' </summary>
    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        txtRepairID.Text = ""
        ClearFields()
    End Sub

    Private Sub btnLOV_RepairStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_RepairStatus.Click
        ' A list of values
        ' Setting the global variables that will hold the data
        myLOV_ID = ""
        ' Clearing myLOV_ID first keeps an ID from an earlier list from being copied back if the
        ' list form leaves the variable unchanged; myLOV_Name is not cleared, so the name box
        ' takes whatever that variable holds after the dialog.
        myLOV_Table = "tb_RepairStatus"
        myLOV_Fields = "f_RepairStatusID as [Repair Status ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the full name of the Repair Status..."
        myLOV_Title = "Repair Status Search"

        ' Open the form
        Dim newForm As New frmLOV
        ' ShowDialog blocks until the list form closes, so the two reads after it see whatever
        ' that form left in myLOV_ID and myLOV_Name.
        newForm.ShowDialog()

        ' When the user clicks OK from the LOV form, the selected ID is moved to the Repair Status ID text box
        txtRepairStatusID.Text = myLOV_ID
        ' Also get the name of fields
        txtRepairStatus.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_Repair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Repair.Click
        ' A list of values
        ' Setting the global variables that will hold the data
        myLOV_ID = ""
        myLOV_Table = "tb_Repairs"
        myLOV_Fields = "f_RepairID as [Repair ID], f_RepairDescription as [Description], f_BusinessID as [Business ID]"
        myLOV_Key = "f_RepairDescription"
        myLOV_Search_Label = "Start entering the description of the repair..."
        myLOV_Title = "Repairs Search"

        ' Open the form
        Dim newForm As New frmLOV
        ' After the dialog the chosen ID goes into the repair ID box and btnSearch_Click runs with
        ' it; if myLOV_ID is still "", the search reports that there is no ID to find and clears
        ' the fields.
        newForm.ShowDialog()

        ' When the user clicks OK from the LOV form, the selected ID is moved to the Repair ID text box
        txtRepairID.Text = myLOV_ID
        ' search also all fields
        Call btnSearch_Click(sender, e)

    End Sub

    Private Sub btnLOV_Business_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Business.Click
        ' A list of values
        ' Setting the global variables that will hold the data
        myLOV_ID = ""
        myLOV_Table = "tb_Business"
        myLOV_Fields = "f_BusinessID as [Business ID], f_SpecificationID as [Specification ID], f_StaffID as [Staff ID]"
        myLOV_Key = "f_SpecificationID"
        myLOV_Search_Label = "Start entering the ID of specification..."
        myLOV_Title = "Business Search"

        ' Open the form
        Dim newForm As New frmLOV
        ' For businesses the key column is f_SpecificationID, and the name copied back goes into
        ' the specification box, not a name box.
        newForm.ShowDialog()

        ' When the user clicks OK from the LOV form, the selected ID is moved to the Business ID text box
        txtBusinessID.Text = myLOV_ID
        ' Also get the name of fields
        txtSpecificationID.Text = myLOV_Name


    End Sub

    Private Sub btnLOV_TechnicalRemark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_TechnicalRemark.Click
        ' A list of values
        ' Setting the global variables that will hold the data
        myLOV_ID = ""
        myLOV_Table = "tb_TechnicalRemark"
        myLOV_Fields = "f_TechnicalRemarkID as [Technical Remark ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Technical Remark..."
        myLOV_Title = "Technical Remark Search"

        ' Open the form
        Dim newForm As New frmLOV
        ' Choosing a remark here fills both boxes directly from the list form's result, without
        ' the lookup query SearchForNames would run.
        newForm.ShowDialog()

        ' When the user clicks OK from the LOV form, the selected ID is moved to the Technical Remark ID text box
        txtTechnicalRemarkID.Text = myLOV_ID
        ' Also get the name of fields
        txtTechnicalRemark.Text = myLOV_Name

    End Sub

    Private Sub btnLOV_ReplacementPart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_ReplacementPart.Click
        ' A list of values
        ' Setting the global variables that will hold the data
        myLOV_ID = ""
        myLOV_Table = "tb_ReplacementPart"
        myLOV_Fields = "f_ReplacementPartID as [Replacement Part ID], f_Name as [Name], f_Description as [Description]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Replacement Part..."
        myLOV_Title = "Replacement Part Search"

        ' Open the form
        Dim newForm As New frmLOV
        ' The ID and name are copied back as the list form left them, with no check against
        ' tb_ReplacementPart.
        newForm.ShowDialog()

        ' When the user clicks OK from the LOV form, the selected ID is moved to the Replacement Part ID text box
        txtReplacementPartID.Text = myLOV_ID
        ' Also get the name of fields
        txtReplacementPart.Text = myLOV_Name

    End Sub

End Class
