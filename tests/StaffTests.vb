''' <summary>
''' Tests the staff and change-password forms end to end against the database. Each test logs in,
''' registers a handler with OnDialog and then clicks a menu item of the main form so the registered
''' code drives the dialog. The database is then checked through the Rows and Scalar queries. The
''' shown texts are checked through Messages in the order they were raised. Staff and ChangePassword
''' hold the queries and dialog steps that several tests share.
''' </summary>
Public Class StaffTests
    Inherits FormTest

    ''' <summary>
    ''' Returns the name, department, group and locked flag of one staff row joined by ", ", with
    ''' locked shown as "No" for an unlocked member. It returns an empty string when no row matches,
    ''' which the deletion check relies on.
    ''' </summary>
    Private Shared Function Staff(ByVal staffID As String) As String
        Return Rows("SELECT f_Name, f_DepartmentID, f_StaffGroupID, f_Locked FROM tb_Staff WHERE f_StaffID = '" & staffID & "'")
    End Function


    <Fact>
    Public Sub CreateLogInFindUpdateAndDeleteAStaffMember()
        ' The new group's description "Technicians" is what the later list-of-values search for
        ' "Techn" matches, giving the ID "Techs".
        Execute("INSERT INTO tb_StaffGroup (f_StaffGroupID, f_Description) VALUES ('Techs', 'Technicians')")
        Dim main As frmMisaVia = LogIn()
        Dim found As String = "", updated As String = "", chosen As String = ""
        ' The handler is registered before the menu click at the end, which is what opens the form
        ' and runs it.
        OnDialog(Of frmStaff)(Sub(form)
                                  form.txtStaffID.Text = "T1"
                                  form.txtName.Text = "Tech One"
                                  form.txtDepartment.Text = "1"
                                  form.txtStaffGroup.Text = "Admin"
                                  form.btnCreate.PerformClick()

                                  ' Clearing and then searching reloads the fields from the
                                  ' database, so found proves the row was stored, with the
                                  ' logged-in user "Admin" as recorder and the member unlocked.
                                  form.btnClearForm.PerformClick()
                                  form.btnSearch.PerformClick()
                                  found = String.Join(", ", form.txtName.Text, form.txtDepartment.Text, form.txtStaffGroup.Text, form.chkLocked.Checked, form.txtUserRecorder.Text)

                                  form.txtStaffID.Text = ""
                                  ' Each choice is queued before its lookup button is clicked, so
                                  ' the list that button opens picks the matching entry.
                                  ChooseInLOV("Tech")
                                  form.btnLOV_Staff.PerformClick()
                                  form.txtName.Text = "Tech Uno"
                                  form.txtDepartment.Text = ""
                                  ' Searching "ADMIN" yields department ID "1", and the staff ID
                                  ' lookup restored "T1", as chosen asserts.
                                  ChooseInLOV("ADMIN")
                                  form.btnLOV_Department.PerformClick()
                                  ChooseInLOV("Techn")
                                  form.btnLOV_StaffGroup.PerformClick()
                                  chosen = String.Join(", ", form.txtStaffID.Text, form.txtDepartment.Text, form.txtStaffGroup.Text)
                                  form.btnUpdate.PerformClick()
                                  updated = Staff("T1")
                                  form.Close()
                              End Sub)
        main.UsersToolStripMenuUsers.PerformClick()

        Assert.Equal("Tech One, 1, Admin, False, Admin", found)
        Assert.Equal("T1, 1, Techs", chosen)
        Assert.Equal("Tech Uno, 1, Techs, No", updated)
        ' The initial password is the last 10 characters of the create message, so the assertion
        ' below checks the message text with that password appended.
        Dim password As String = Messages(0).Substring(Messages(0).Length - 10)
        Assert.Equal("Create staff: Successful! The initial password is " & password, Messages(0))
        ' The stored value must not contain the plain password, yet logging in with it must still
        ' work.
        Assert.DoesNotContain(password, Scalar("SELECT f_Pass FROM tb_Staff WHERE f_StaffID = 'T1'"))

        LogIn("T1", password)
        ' Two main forms means the second login opened its own window beside the first.
        Assert.Equal(2, Application.OpenForms.OfType(Of frmMisaVia)().Count())
        Assert.Equal("T1", staffID)

        OnDialog(Of frmStaff)(Sub(form)
                                  form.txtStaffID.Text = "T1"
                                  form.btnDelete.PerformClick()
                                  form.Close()
                              End Sub)
        main.UsersToolStripMenuUsers.PerformClick()
        Assert.Equal("", Staff("T1"))
        ' The first message was the create message, and the delete confirmation is answered
        ' without setting Answer.
        Assert.Equal({"Update staff: Successful!", "Delete: Do you delete this staff?", "Delete staff: Successful!"}, Messages.Skip(1))
    End Sub

    <Fact>
    Public Sub WithoutTheStaffRightChangesAreRefusedAndSearchesSayWhatIsMissing()
        Dim main As frmMisaVia = LogInWithout("f_staff")
        OnDialog(Of frmStaff)(Sub(form)
                                  form.txtStaffID.Text = "Admin"
                                  form.txtName.Text = "Changed"
                                  form.btnCreate.PerformClick()
                                  form.btnUpdate.PerformClick()
                                  form.btnDelete.PerformClick()
                                  form.txtStaffID.Text = ""
                                  form.btnSearch.PerformClick()
                                  form.txtStaffID.Text = "Nobody"
                                  form.btnSearch.PerformClick()
                                  form.Close()
                              End Sub)
        main.UsersToolStripMenuUsers.PerformClick()

        ' One refusal each for create, update and delete, then one message for the empty search ID
        ' and one for the unknown ID.
        Assert.Equal(Enumerable.Repeat("Access denied: You do not have the right to do this task.", 3).Concat( _
                     {"Find staff: There is no staff ID to find.", "Search staff: Staff with ID Nobody does not exist."}), Messages)
        ' The Admin row is unchanged, so none of the refused actions wrote anything.
        Assert.Equal("Administrator, 1, Admin, No", Staff("Admin"))
    End Sub

    <Fact>
    Public Sub ADeclinedDeletionKeepsTheStaffMemberAndLogsNothing()
        Dim main As frmMisaVia = LogIn()
        ' Answering No declines the delete confirmation.
        Answer = DialogResult.No
        OnDialog(Of frmStaff)(Sub(form)
                                  form.txtStaffID.Text = "Admin"
                                  form.btnDelete.PerformClick()
                                  form.Close()
                              End Sub)
        main.UsersToolStripMenuUsers.PerformClick()

        Assert.Equal("Administrator, 1, Admin, No", Staff("Admin"))
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = 'staff deletion'"))
    End Sub

    Private Sub ChangePassword(ByVal main As frmMisaVia, ByVal current As String, ByVal new1 As String, ByVal new2 As String)
        OnDialog(Of frmChangePass)(Sub(form)
                                       form.txtCurrentPassword.Text = current
                                       form.txtNewPass1.Text = new1
                                       form.txtNewPass2.Text = new2
                                       form.btnChange.PerformClick()
                                       form.Close()
                                   End Sub)
        main.ChangePasswordToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ChangedPasswordLogsInAndCanBeChangedAgain()
        Dim main As frmMisaVia = LogIn()
        ChangePassword(main, "Admin", "N3w", "N3w")
        ' Using "N3w" as the current password proves the first change was stored.
        ChangePassword(main, "N3w", "N4w", "N4w")

        Assert.Equal({"Change password: Successful!", "Change password: Successful!"}, Messages)
        Assert.DoesNotContain("N4w", Scalar("SELECT f_Pass FROM tb_Staff WHERE f_StaffID = 'Admin'"))
        LogIn("Admin", "N4w")
        Assert.Equal(2, Application.OpenForms.OfType(Of frmMisaVia)().Count())
    End Sub

    <Fact>
    Public Sub AWrongCurrentPasswordOrUnequalNewOnesAreRefused()
        ' Read before logging in, so any later change to the row shows against this value.
        Dim stored As String = Scalar("SELECT f_Pass FROM tb_Staff WHERE f_StaffID = 'Admin'")
        Dim main As frmMisaVia = LogIn()
        ChangePassword(main, "wrong", "N3w", "N3w")
        ChangePassword(main, "Admin", "N3w", "N3W")

        Assert.Equal({"Current password: The current password is not correct.", "New Password: The new passwords do not match."}, Messages)
        Assert.Equal(stored, Scalar("SELECT f_Pass FROM tb_Staff WHERE f_StaffID = 'Admin'"))
        ' Exactly one failure log is expected for the two refused attempts.
        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = 'Admin' AND f_Description = 'password change attempt not successful'"))
    End Sub

End Class
