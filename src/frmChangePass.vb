''' <summary>
''' Lets the signed-in staff member replace their password. The typed current password is checked
''' against the shared staffPass, and the two new entries must match. The new password is then
''' hashed, written to tb_Staff and copied back into staffPass. The Load handler must run first,
''' because it sets the connection string that every database call here uses. Failed and successful
''' attempts each add a tb_Log row.
''' </summary>
Public Class frmChangePass

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmChangePass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        prConnection.ConnectionString = My.Settings.dpdb_con
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Try
            ' A wrong current password is logged before the warning is shown, so the log gets a
            ' row even though nothing is changed.
            If Not PasswordMatches(txtCurrentPassword.Text, staffPass) Then
                ' The ? placeholders take their values in the order the parameters are added, so
                ' the three AddWithValue calls must keep this order.
                prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES(? , 'password change attempt not successful' , '0.0' , ? , ?)"
                prDataAdapter.InsertCommand.Parameters.Clear()
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@name", staffID)
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@date", CStr(Now))
                prDataAdapter.InsertCommand.Parameters.AddWithValue("@staff", staffID)
                prConnection.Open() : prDataAdapter.InsertCommand.ExecuteNonQuery() : prConnection.Close()
                MsgBox("The current password is not correct.", MsgBoxStyle.Exclamation, "Current password")
                txtCurrentPassword.Text = ""
                txtCurrentPassword.Focus()
                Exit Sub
            ElseIf Not txtNewPass1.Text = txtNewPass2.Text Then
                MsgBox("The new passwords do not match.", MsgBoxStyle.Exclamation, "New Password")
                txtNewPass1.Text = ""
                txtNewPass2.Text = ""
                txtNewPass1.Focus()
                Exit Sub
            End If
            Dim newPass As String = HashPassword(txtNewPass1.Text)
            prDataAdapter.UpdateCommand.CommandText = "UPDATE tb_Staff SET f_Pass= ? WHERE f_StaffID= ?"
            prDataAdapter.UpdateCommand.Parameters.Clear()
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@pass", newPass)
            prDataAdapter.UpdateCommand.Parameters.AddWithValue("@staff", staffID)
            prConnection.Open() : prDataAdapter.UpdateCommand.ExecuteNonQuery() : prConnection.Close()
            ' Keeping staffPass in step means a second change in the same session is checked
            ' against the new hash.
            staffPass = newPass
            MsgBox("Successful!", MsgBoxStyle.Information, "Change password")
            ' This log is written after the update has been saved, so if it fails the password is
            ' still changed and only the error box appears.
            prDataAdapter.InsertCommand.CommandText = "INSERT INTO tb_Log(f_Name,f_Description,f_Amount,f_Date,f_StaffID)VALUES('password change' , ? , '0.0' , ? , ?)"
            prDataAdapter.InsertCommand.Parameters.Clear()
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@description", staffID)
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@date", CStr(Now))
            prDataAdapter.InsertCommand.Parameters.AddWithValue("@staff", staffID)
            prConnection.Open() : prDataAdapter.InsertCommand.ExecuteNonQuery() : prConnection.Close()
        Catch ex As Exception
            ' Closing here means a failure between Open and Close does not leave the shared
            ' connection open for the next click.
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
End Class
