' Windows form for creating, updating, deleting and looking up rows of tb_ReassignedDetails
' through one shared OleDb connection and data adapter, whose four commands are rewritten before
' every use. Each write button first checks the priv_reassigned global, runs its statement, then
' appends an audit row to tb_Log through the adapter's InsertCommand. Search fills the controls
' from the row keyed by txtReassignedID and then calls SearchForNames to resolve the staff name
' and specification ID. The three list-of-values buttons pass table, field and label settings to
' frmLOV through shared myLOV_* globals and read the chosen key back after the modal dialog
' closes.
Imports System.Data.OleDb
Public Class frmRAD

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmRAD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the ConnectionString property of the OleDbConnection object.
        prConnection.ConnectionString = My.Settings.dpdb_con

        ' These globals are set elsewhere before the form opens, so the form starts with the
        ' business, specification and recording staff already filled in.
        txtBusinessID.Text = myReABusinessID
        txtSpecificationID.Text = myRASpecificationID
        txtUserRecorder.Text = staffID
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        ' Only the exact string "No" blocks the action; any other value, including an empty one,
        ' lets it through.
        If priv_reassigned = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
        Else
            Try
                ' OleDb binds ? placeholders by position and ignores parameter names, so the
                ' AddWithValue calls below must stay in the same order as the column list.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_ReassignedDetails(f_BusinessID,f_LOC,f_CaseHold,f_StartedDate,f_Message,f_CustomerResponse,f_ConfirmationDate,f_StaffID,f_EndDate,f_Date,f_UserID)" & _
                                        "VALUES(?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' The same InsertCommand object is reused for the log entry and by every other
                ' handler, so old parameters must be dropped or they would be bound first.
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@BusinessID", txtBusinessID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@LOC", txtLOC.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@CaseHold", txtCaseHold.Text)
                ' CStr turns the picker's DateTime into a string in the current culture's format,
                ' and the database converts that string when it stores the value.
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@StartedDate", CStr(dateStarted.Value))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Message", txtMessage.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@CustomerResponse", txtCustomerResponse.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@ConfirmationDate", CStr(dateConfirmation.Value))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", txtStaffID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@EndDate", dateEnd.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(dateRecorded.Value))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@UserID", modPhone.staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
                ' The success message appears before the log insert runs, so a failing log insert
                ' shows this message followed by the error box.
                MsgBox("Successful!", MsgBoxStyle.Information, "Create Reassigned Details")

                ' Every log row uses a fixed action label and a fixed amount of '0.0', with the
                ' reassigned ID text as its description and the current time as its date.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)" & _
                                            "VALUES('Reassigned Details creation' , ? , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", txtReassignedID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
            Catch ex As Exception
                ' Closing an already closed OleDbConnection does nothing, so this is harmless
                ' whichever step threw.
                prConnection.Close()
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        If priv_reassigned = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
        Else
            Try
                ' The twelfth placeholder belongs to the WHERE clause, which is why @ReassignedID
                ' is added last below.
                prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_ReassignedDetails SET f_BusinessID=?" & _
                                          " , f_LOC=?" & _
                                          " , f_CaseHold=?" & _
                                           " , f_StartedDate= ?" & _
                                           " , f_Message= ?" & _
                                           " , f_CustomerResponse=?" & _
                                           " , f_ConfirmationDate=?" & _
                                           " , f_StaffID=?" & _
                                           " , f_EndDate=?" & _
                                           " , f_Date=?" & _
                                           " , f_UserID= ?" & _
                                           "  WHERE f_ReassignedID= ?;"
                prDataAdapter.UpdateCommand.Parameters.Clear()
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@BusinessID", txtBusinessID.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@LOC", txtLOC.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@CaseHold", txtCaseHold.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@StartedDate", CStr(dateStarted.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@Message", txtMessage.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@CustomerResponse", txtCustomerResponse.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@ConfirmationDate", CStr(dateConfirmation.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@StaffID", txtStaffID.Text)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@EndDate", CStr(dateEnd.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@Date", CStr(dateRecorded.Value))
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@UserID", modPhone.staffID)
                prDataAdapter.UpdateCommand.Parameters.AddWithValue("@ReassignedID", txtReassignedID.Text)
                prConnection.Open()
                ' A zero row count means no row has that ID; throwing sends control to the Catch,
                ' which closes the connection and shows this text, so no success message and no
                ' log row are produced.
                If prDataAdapter.UpdateCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Reassigned Details with ID " & txtReassignedID.Text & " does not exist.")
                prConnection.Close()
                MsgBox("Successful!", MsgBoxStyle.Information, "Update re-assigned details")

                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)" & _
                                                        "VALUES('re-assigned details update' , ? , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", txtReassignedID.Text)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Date", CStr(Now))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@StaffID", staffID)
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
        If priv_reassigned = "No" Then
            MsgBox("You do not have the right to do this task.", MsgBoxStyle.Information, "Access denied")
        Else
            Try
                ' Choosing No skips the delete and the log entry entirely.
                If MsgBox("Do you delete this re-assigned details?", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.Yes Then
                    prDataAdapter.DeleteCommand.CommandText = "DELETE FROM tb_ReassignedDetails WHERE f_ReassignedID=?"
                    prDataAdapter.DeleteCommand.Parameters.Clear()
                    prDataAdapter.DeleteCommand.Parameters.AddWithValue("@ReassignedID", txtReassignedID.Text)
                    prConnection.Open()
                    ' As in update, deleting a missing ID turns into an error message and writes
                    ' no log row.
                    If prDataAdapter.DeleteCommand.ExecuteNonQuery() = 0 Then Throw New Exception("Reassigned Details with ID " & txtReassignedID.Text & " does not exist.")
                    prConnection.Close()
                    MsgBox("Successful!", MsgBoxStyle.Information, "Delete re-assigned details")

                    prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)" & _
                                                            "VALUES('re-assigned details delete' , ? , '0.0' , ? , ?)"
                    prDataAdapter.InsertCommand.Parameters.Clear()
                    prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", txtReassignedID.Text)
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
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' An empty ID clears the form and skips both the query and the log entry.
            If (txtReassignedID.Text = "") Then
                MsgBox("There is no Reassigned ID to find.", MsgBoxStyle.Information, "Find Reassigned")
                ClearFields()
            Else
                Dim dt As DataTable
                ' Reset removes every table from the data set, so Tables(0) after Fill holds only
                ' this query's rows rather than rows merged from an earlier search.
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT * FROM tb_ReassignedDetails WHERE f_ReassignedID = ?"
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.Parameters.AddWithValue("@ReassignedID", txtReassignedID.Text)
                ' Fill opens and closes the connection itself when it is closed, which is why no
                ' explicit Open appears around it.
                prDataAdapter.Fill(prDataSet)
                dt = prDataSet.Tables(0)
                ' Zero rows and more than one row are both treated as not found.
                If dt.Rows.Count = 1 Then
                    ' Columns are read by position, 1 through 11, so this relies on the table's
                    ' column order matching the field order used in the INSERT; position 0 is not
                    ' read.
                    txtBusinessID.Text = Convert.ToString(dt.Rows(0).Item(1))
                    txtLOC.Text = Convert.ToString(dt.Rows(0).Item(2))
                    txtCaseHold.Text = Convert.ToString(dt.Rows(0).Item(3))
                    ' A null date column makes Convert.ToDateTime throw, which lands in the Catch
                    ' with some fields already filled and no log row written.
                    dateStarted.Value = Convert.ToDateTime(dt.Rows(0).Item(4))
                    txtMessage.Text = Convert.ToString(dt.Rows(0).Item(5))
                    txtCustomerResponse.Text = Convert.ToString(dt.Rows(0).Item(6))
                    dateConfirmation.Value = Convert.ToDateTime(dt.Rows(0).Item(7))
                    txtStaffID.Text = Convert.ToString(dt.Rows(0).Item(8))
                    dateEnd.Value = Convert.ToDateTime(dt.Rows(0).Item(9))
                    dateRecorded.Value = Convert.ToDateTime(dt.Rows(0).Item(10))
                    txtUserRecorder.Text = Convert.ToString(dt.Rows(0).Item(11))
                    ' SearchForNames runs only after txtStaffID and txtBusinessID hold the loaded
                    ' values, because it queries with those two boxes.
                    SearchForNames()
                Else
                    ClearFields()
                    MsgBox("Reassigned Details with ID " & txtReassignedID.Text & " does not exist.", MsgBoxStyle.Exclamation, "Search Reassigned Details")
                End If

                ' This log entry is written whether or not the row was found.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)" & _
                                                      "VALUES('Reassigned Details search' , ? , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@Description", txtReassignedID.Text)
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
    ''' Each lookup has its own Try, so a failed staff lookup still lets the business lookup run. A
    ''' field is emptied when its lookup does not return exactly one row.
    ''' </summary>
    Private Sub SearchForNames()
        ' Catches anything thrown outside the two inner blocks, so an error here never reaches the
        ' caller's Catch.
        Try
            Dim dt As DataTable

            'search for Staff Name
            Try
                ' Clearing the data set is needed before each lookup because both lookups share
                ' prDataSet and read Tables(0).
                prDataSet.Reset()
                prDataAdapter.SelectCommand.CommandText = "SELECT f_Name FROM tb_Staff WHERE f_StaffID = ?"
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.Parameters.AddWithValue("@StaffID", txtStaffID.Text)
                prDataAdapter.Fill(prDataSet)
                dt = prDataSet.Tables(0)
                If dt.Rows.Count = 1 Then
                    txtStaff.Text = Convert.ToString(dt.Rows(0).Item(0))
                Else
                    ' A missing or duplicated staff ID leaves the name box empty rather than
                    ' showing a stale name.
                    txtStaff.Text = ""
                End If
            Catch exCP As Exception
                MsgBox(exCP.Message, MsgBoxStyle.Exclamation, "Error - CP")
            End Try

            'search for Business Name
            Try
                prDataSet.Reset()
                ' Only the specification ID is fetched from tb_Business; the business ID box
                ' itself is left as it was.
                prDataAdapter.SelectCommand.CommandText = "SELECT f_SpecificationID FROM tb_Business WHERE f_BusinessID = ?"
                prDataAdapter.SelectCommand.Parameters.Clear()
                prDataAdapter.SelectCommand.Parameters.AddWithValue("@BusinessID", txtBusinessID.Text)
                prDataAdapter.Fill(prDataSet)
                dt = prDataSet.Tables(0)
                If dt.Rows.Count = 1 Then
                    txtSpecificationID.Text = Convert.ToString(dt.Rows(0).Item(0))
                Else
                    txtSpecificationID.Text = ""
                End If
            Catch exB As Exception
                MsgBox(exB.Message, MsgBoxStyle.Exclamation, "Error - Business")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The reassigned ID box is deliberately not cleared here, so a failed search still shows the
    ''' ID that was looked for; the Clear Form button clears it separately.
    ''' </summary>
    Private Sub ClearFields()
        txtLOC.Text = ""
        txtCaseHold.Text = ""
        txtBusinessID.Text = ""
        txtStaffID.Text = ""
        txtStaff.Text = ""
        txtSpecificationID.Text = ""
        txtMessage.Text = ""
        txtCustomerResponse.Text = ""
        ' Assigning Now to Value resets each picker to the current date and time.
        dateStarted.Value = Now
        dateEnd.Value = Now
        dateConfirmation.Value = Now
        dateRecorded.Value = Now
        txtUserRecorder.Text = ""
    End Sub

    Private Sub btnClearForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearForm.Click
        ' Clearing the ID first and then the remaining fields gives a fully empty form, unlike the
        ' partial clear used after a failed search.
        txtReassignedID.Text = ""
        ClearFields()
    End Sub

    Private Sub btnLOV_RAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_RAD.Click
        ' myLOV_ID is emptied first so that closing frmLOV without a choice leaves it empty
        ' instead of holding a previous selection.
        myLOV_ID = ""
        myLOV_Table = "tb_ReassignedDetails"
        ' These aliases become the column headers that frmLOV shows, and myLOV_Key names the
        ' column it filters as the user types.
        myLOV_Fields = "f_ReassignedID as [Assigned ID], f_Message as [Message], f_BusinessID as [Business ID]"
        myLOV_Key = "f_Message"
        myLOV_Search_Label = "Start entering the message about the item..."
        myLOV_Title = "Reassigned details Search"

        Dim frmNewLOV As New frmLOV
        ' ShowDialog blocks until frmLOV closes, so the globals read on the next lines hold
        ' whatever it left behind.
        frmNewLOV.ShowDialog()

        txtReassignedID.Text = myLOV_ID
        ' Reusing the search handler loads the chosen row; if nothing was chosen the ID is empty
        ' and the search shows its message and clears the form.
        btnSearch_Click(sender, e)
    End Sub

    Private Sub btnLOV_Business_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Business.Click
        myLOV_ID = ""
        myLOV_Table = "tb_Business"
        myLOV_Fields = "f_BusinessID as [Business ID], f_SpecificationID as [Specification], f_StaffID as [Staff ID]"
        myLOV_Key = "f_SpecificationID"
        myLOV_Search_Label = "Start entering the Specification ID..."
        myLOV_Title = "Business Search"

        'show the LOV
        Dim frmNewLOV As New frmLOV
        frmNewLOV.ShowDialog()

        'business ID is the LOV ID selected
        txtBusinessID.Text = myLOV_ID
        ' myLOV_Name is read as frmLOV left it, which is not reset before the dialog opens.
        txtSpecificationID.Text = myLOV_Name
    End Sub

    Private Sub btnLOV_Staff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLOV_Staff.Click
        myLOV_ID = ""
        myLOV_Table = "tb_Staff"
        myLOV_Fields = "f_StaffID as [Staff ID], f_Name as [Name], f_DepartmentID as [Department ID]"
        myLOV_Key = "f_Name"
        myLOV_Search_Label = "Start entering the name of the Staff..."
        myLOV_Title = "Staff Search"

        'show the LOV
        Dim frmNewLOV As New frmLOV
        ' The dialog is modal, so the staff ID and name below are only read after a row has been
        ' picked or the dialog has been closed.
        frmNewLOV.ShowDialog()

        'staff ID is the LOV ID selected
        txtStaffID.Text = myLOV_ID
        ' The name comes straight from the dialog rather than from a tb_Staff query, unlike the
        ' lookup SearchForNames performs after a search.
        txtStaff.Text = myLOV_Name
    End Sub
End Class
