' Shows a pick list from a table named by shared values, so the user can filter it and choose one
' row. Load fills the grid with every row, each keystroke refills it with a filtered query, and
' Select or Cancel writes the result back to shared values before closing.
Imports System.Data.OleDb
Public Class frmLOV

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' An empty ID and name tell the caller that no row was chosen.
        myLOV_ID = ""
        myLOV_Name = ""
        Me.Close()
    End Sub

    Private Sub frmLOV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = myLOV_Title
            Me.lblSearchLabel.Text = myLOV_Search_Label

            prConnection.ConnectionString = My.Settings.dpdb_con

            Dim prdatatable As DataTable = New DataTable()

            prConnection.Open()

            prDataAdapter.SelectCommand.CommandText = "SELECT " & myLOV_Fields & " FROM " & myLOV_Table

            prDataAdapter.Fill(prdatatable)

            Me.dgSearchResult.DataSource = prdatatable

            prConnection.Close()

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Try
            Dim myCurrentRow As Integer

            myCurrentRow = Me.dgSearchResult.CurrentRowIndex

            ' Column 0 is read as the ID and column 1 as the name, so the field list must put them
            ' in that order; if no row is current, the lookup throws and the form stays open.
            myLOV_ID = CStr(dgSearchResult.Item(myCurrentRow, 0))
            myLOV_Name = CStr(dgSearchResult.Item(myCurrentRow, 1))

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub txtSearchString_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchString.TextChanged
        Try
            Dim prdatatable As DataTable = New DataTable()

            prConnection.Open()

            prDataAdapter.SelectCommand.CommandText = "SELECT " & myLOV_Fields & " FROM " & myLOV_Table & " WHERE " & myLOV_Key & " LIKE ?"
            ' Cleared first because this runs on every keystroke and parameters would otherwise
            ' pile up; an empty box gives "%%", which matches every non-null key.
            prDataAdapter.SelectCommand.Parameters.Clear()
            prDataAdapter.SelectCommand.Parameters.AddWithValue("@search", "%" & Me.txtSearchString.Text & "%")

            prDataAdapter.Fill(prdatatable)

            Me.dgSearchResult.DataSource = prdatatable

            prConnection.Close()

        Catch ex As Exception
            prConnection.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub
End Class
