''' <summary>
''' Tests the office-details dialog: it shows the stored office, and saving writes the row, a log
''' entry and the shared office values and renames the main window title. SaveOffice queues a
''' handler that fills every box, presses Save and closes the dialog, then opens the dialog from the
''' menu so the handler runs while it is modal.
''' </summary>
Public Class OfficeTests
    Inherits FormTest

    Private Sub SaveOffice(ByVal main As frmMisaVia, ByVal name As String)
        OnDialog(Of frmOffice)(Sub(form)
                                   form.txtOfficeName.Text = name
                                   form.txtCEO.Text = "Bo Chen"
                                   form.txtAddress.Text = "1 Main St"
                                   form.txtEmail.Text = "desk@shop.test"
                                   form.txtTelephone.Text = "555 0100"
                                   form.txtWebsite.Text = "shop.test"
                                   form.btnSave.PerformClick()
                                   form.Close()
                               End Sub)
        main.OfficeToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ShowsTheOfficeAndSaveWritesItBackToTheTitleToo()
        Dim main As frmMisaVia = LogIn()
        Dim shown As String = ""
        OnDialog(Of frmOffice)(Sub(form)
                                   ' The recorded user and date come from the existing office row;
                                   ' the date is formatted so the check does not depend on the
                                   ' machine's date format.
                                   shown = String.Join(", ", form.txtOfficeName.Text, form.txtCEO.Text, form.txtEmail.Text, form.txtUserRecorder.Text, form.dateRecorded.Value.ToString("yyyy-MM-dd"))
                                   form.Close()
                               End Sub)
        main.OfficeToolStripMenuItem.PerformClick()
        Assert.Equal("MisaVia Phone Repairs, CEO, office@example.com, Admin, 2026-01-01", shown)

        SaveOffice(main, "Fix It Fast")

        Assert.Equal({"Save office: Successful!"}, Messages)
        Assert.Equal("Fix It Fast, Bo Chen, 1 Main St, desk@shop.test, 555 0100, shop.test, Admin", _
                     Rows("SELECT f_OfficeName, f_CEO, f_Address, f_Email, f_Telephone, f_Website, f_UserID FROM tb_Office"))
        ' The office log entry records the CEO's name as its description.
        Assert.Equal("Bo Chen", Scalar("SELECT f_Description FROM tb_Log WHERE f_Name = 'Office information'"))
        ' Saving also refreshes the shared office values, and the main title below now carries the
        ' new name.
        Assert.Equal({"Fix It Fast", "Bo Chen", "1 Main St", "desk@shop.test", "555 0100", "shop.test"}, {OfficeName, CEO, Address, Email, Telephone, Website})
        Assert.Equal("[ Fix It Fast ] - MisaVia®", main.Text)
    End Sub

    <Fact>
    Public Sub WithoutTheDepartmentRightSaveIsRefused()
        ' LogInWithout logs in with the named right removed; without the department right the save
        ' is refused and the stored office name stays unchanged.
        SaveOffice(LogInWithout("f_department"), "Fix It Fast")

        Assert.Equal({"Access denied: You do not have the right to do this task."}, Messages)
        Assert.Equal("MisaVia Phone Repairs", Scalar("SELECT f_OfficeName FROM tb_Office"))
    End Sub

End Class
