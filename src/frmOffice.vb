''' <summary>
''' Loads the office record from tb_Office into the form's text boxes and date picker, and writes
''' edits back to it. On load, the form gives the shared connection its connection string from
''' settings and then fills the data set. Saving is refused when priv_dept is "No". Otherwise it
''' runs an update, appends a row to tb_Log, and copies the saved values into the shared office
''' fields. Errors in either path are shown in a message box.
''' </summary>
Public Class frmOffice
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmOffice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The adapter's commands run on prConnection, so the connection string must be set before
        ' PopulateOffice queries.
        prConnection.ConnectionString = My.Settings.dpdb_con
        PopulateOffice()
    End Sub

    Private Sub PopulateOffice()
        Try
            ' Reset drops the tables from any earlier fill, so Tables(0) holds this query's
            ' result.
            prDataSet.Reset()

            prDataAdapter.SelectCommand.CommandText = ("SELECT * FROM tb_Office")
            prDataAdapter.Fill(prDataSet)

            With prDataSet.Tables(0)
                ' Only the first row is read, by column position: columns 0 to 6 as text and
                ' column 7 as a date. An empty table throws here and goes to the catch, so the
                ' fields keep their values.
                Me.txtOfficeName.Text = Convert.ToString(.Rows(0).Item(0))
                Me.txtCEO.Text = Convert.ToString(.Rows(0).Item(1))
                Me.txtAddress.Text = Convert.ToString(.Rows(0).Item(2))
                Me.txtEmail.Text = Convert.ToString(.Rows(0).Item(3))
                Me.txtTelephone.Text = Convert.ToString(.Rows(0).Item(4))
                Me.txtWebsite.Text = Convert.ToString(.Rows(0).Item(5))
                Me.txtUserRecorder.Text = Convert.ToString(.Rows(0).Item(6))
                Me.dateRecorded.Value = Convert.ToDateTime(.Rows(0).Item(7))
            End With

        Catch ex As Exception
            MsgBox(ex.Message, vbInformation, "Error")
        End Try
    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If priv_dept = "No" Then
            MsgBox("You do not have the right to do this task.", vbInformation, "Access denied")
        Else
            Try

                ' The statement has no WHERE clause, so every row of tb_Office gets these values.
                prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Office SET " & _
                        "f_OfficeName=? , " & _
                        "f_CEO= ? , " & _
                        "f_Address= ? , " & _
                        "f_Email=? , " & _
                        "f_Telephone=? , " & _
                        "f_Website=? , " & _
                        "f_Date=? , " & _
                        "f_UserID= ? "
                ' The ? placeholders are matched by order, not by name, so these eight values must
                ' follow the SET list. Clear drops the parameters left by an earlier save.
                With prDataAdapter.UpdateCommand.Parameters
                    .Clear()
                    .AddWithValue("?", Me.txtOfficeName.Text)
                    .AddWithValue("?", Me.txtCEO.Text)
                    .AddWithValue("?", Me.txtAddress.Text)
                    .AddWithValue("?", Me.txtEmail.Text)
                    .AddWithValue("?", Me.txtTelephone.Text)
                    .AddWithValue("?", Me.txtWebsite.Text)
                    ' The date is sent as text in the current culture's format.
                    .AddWithValue("?", CStr(Me.dateRecorded.Value))
                    .AddWithValue("?", staffID)
                End With

                prConnection.Open()
                prDataAdapter.UpdateCommand.ExecuteNonQuery()
                prConnection.Close()

                MsgBox("Successful!", vbInformation, "Save office")

                ' The log row has a fixed name and amount. Its description is the CEO text, and
                ' its date is the current time as a string.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)" & _
                                     "VALUES('Office information' , ? , " & _
                                     "'0.0' , ? , ?)"
                With prDataAdapter.InsertCommand.Parameters
                    .Clear()
                    .AddWithValue("?", Me.txtCEO.Text)
                    .AddWithValue("?", CStr(Now()))
                    .AddWithValue("?", staffID)
                End With
                prConnection.Open()
                prDataAdapter.InsertCommand.ExecuteNonQuery()
                prConnection.Close()
                prDataAdapter.InsertCommand.Parameters.Clear()


                ' These shared values change only after both statements succeed.
                OfficeName = Me.txtOfficeName.Text
                CEO = Me.txtCEO.Text
                Address = Me.txtAddress.Text
                Email = Me.txtEmail.Text
                Telephone = Me.txtTelephone.Text
                Website = Me.txtWebsite.Text

            Catch ex As Exception
                ' This closes a connection left open when a command threw between Open and Close.
                prConnection.Close()
                MsgBox(ex.Message, vbExclamation, "Error")
            End Try
        End If


    End Sub

End Class
