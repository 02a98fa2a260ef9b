''' <summary>
''' Tests the staff-group dialog, where each group carries seventeen Yes/No rights shown in combo
''' boxes. Rights joins the first letter of each box into one string, so a group's rights read as,
''' for example, "NNNNNNNNNNYYNNNNN". The main test creates a group, grants rights, finds it by
''' lookup, and logs in as a member to see those rights. It then shows that this member is refused
''' the delete while Admin carries it out.
''' </summary>
Public Class StaffGroupTests
    Inherits FormTest

    ''' <summary>
    ''' The order of the boxes fixes each right's position in the string: specification is the
    ''' eleventh letter and repair the twelfth.
    ''' </summary>
    Private Shared Function Rights(ByVal form As frmStaffGroup) As String
        Return String.Join("", {form.cmbsvctype, form.cmbcp, form.cmbmodel, form.cmbFault, form.cmbwtystatus, form.cmbcustomer, form.cmbstaff, form.cmbtechnicalremark, form.cmbrepairstatus, _
                                form.cmbreplacementpart, form.cmbspecification, form.cmbrepair, form.cmbbusiness, form.cmbreassigned, form.cmbstaffgroup, form.cmbdepartment, form.cmblog}.Select(Function(combo) combo.Text.Substring(0, 1)))
    End Function

    <Fact>
    Public Sub CreateSetRightsFindAndDeleteAGroupWhoseStaffGetItsRights()
        Dim main As frmMisaVia = LogIn()
        Dim created As String = "", found As String = ""
        OnDialog(Of frmStaffGroup)(Sub(form)
                                       form.cmbStaffGroupID.Text = "Techs"
                                       form.txtDescription.Text = "Technicians"
                                       form.cmbcustomer.Text = "Yes"
                                       form.btnCreate.PerformClick()
                                       created = form.txtDescription.Text & " " & Rights(form)

                                       form.cmbrepair.Text = "Yes"
                                       form.cmbspecification.Text = "Yes"
                                       form.btnUpdate.PerformClick()
                                       ' Clearing the ID first makes the values read afterwards
                                       ' come from the lookup rather than from the typed text.
                                       form.cmbStaffGroupID.Text = ""
                                       ChooseInLOV("Techn")
                                       form.btnLOV_StaffGroupID.PerformClick()
                                       found = form.cmbStaffGroupID.Text & " " & form.txtDescription.Text & " " & Rights(form)
                                       form.Close()
                                   End Sub)
        main.UserGroupsToolStripMenuUserGroup.PerformClick()

        ' Although customer was set to Yes before the create, every right reads N afterwards; only
        ' the two granted by the update show in the found string.
        Assert.Equal("Technicians NNNNNNNNNNNNNNNNN", created)
        Assert.Equal("Techs Technicians NNNNNNNNNNYYNNNNN", found)
        ' T1 belongs to Techs with password "p"; logging in as T1 loads that group's rights into
        ' the shared priv flags.
        Execute("INSERT INTO tb_Staff VALUES ('T1', 'Tech One', 'p', 1, 'Techs', 'No', '2026-01-01', 'Admin')")
        main = LogIn("T1", "p")
        Assert.Equal({"Yes", "Yes", "No", "No"}, {priv_spec, priv_repairs, priv_customer, priv_staffgroup})

        OnDialog(Of frmStaffGroup)(Sub(form)
                                       form.cmbStaffGroupID.Text = "Techs"
                                       form.btnDelete.PerformClick()
                                       form.Close()
                                   End Sub)
        main.UserGroupsToolStripMenuUserGroup.PerformClick()

        ' The refusal is the third message, after the create and update messages, which the later
        ' Skip(3) relies on.
        Assert.Equal("Access denied: You do not have the right to do this task.", Messages.Last())
        Assert.Equal({"Staff Group: Successful! Staff Group created.", "Update staff: Successful!"}, Messages.Take(2))
        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_StaffGroup WHERE f_StaffGroupID = 'Techs'"))

        OnDialog(Of frmStaffGroup)(Sub(form)
                                       form.cmbStaffGroupID.Text = "Techs"
                                       form.btnDelete.PerformClick()
                                       form.Close()
                                   End Sub)
        ' LogIn with no arguments signs in as Admin again, and this time the delete is confirmed
        ' and done.
        LogIn().UserGroupsToolStripMenuUserGroup.PerformClick()
        Assert.Equal({"Delete: Do you delete this staff group?", "Delete staff group: Successful!"}, Messages.Skip(3))
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_StaffGroup WHERE f_StaffGroupID = 'Techs'"))
    End Sub

    <Fact>
    Public Sub FailedChangesLeaveTheFormUsable()
        Dim main As frmMisaVia = LogIn()
        OnDialog(Of frmStaffGroup)(Sub(form)
                                       form.cmbStaffGroupID.Text = "Admin"
                                       ' The checks run inside the handler because the form exists
                                       ' only while the modal dialog is open.
                                       AssertFailuresCloseTheConnection("tb_StaffGroup", form.btnSearch, "staff group search", form.btnCreate, form.btnDelete)
                                       form.Close()
                                   End Sub)
        main.UserGroupsToolStripMenuUserGroup.PerformClick()
    End Sub

    <Fact>
    Public Sub ADeclinedDeletionKeepsTheGroupAndLogsNothing()
        Dim main As frmMisaVia = LogIn()
        ' Answer is set before the dialog opens, so the confirmation raised inside the handler is
        ' declined.
        Answer = DialogResult.No
        OnDialog(Of frmStaffGroup)(Sub(form)
                                       form.cmbStaffGroupID.Text = "Admin"
                                       form.btnDelete.PerformClick()
                                       form.Close()
                                   End Sub)
        main.UserGroupsToolStripMenuUserGroup.PerformClick()

        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_StaffGroup WHERE f_StaffGroupID = 'Admin'"))
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = 'staff group deleted'"))
    End Sub

End Class
