''' <summary>
''' Exercises the login form end to end: a valid admin login, refused logins with their messages,
''' the help button and exit. LogIn returns the main window on success and Nothing on refusal, and
''' the tests read privilege flags, the status bar and tb_Log to confirm what a login changed.
''' </summary>
Public Class LoginTests
    Inherits FormTest

    <Fact>
    Public Sub AdminLogsInToTheMainWindow()
        Dim main As frmMisaVia = LogIn()

        Assert.NotNull(main)
        Assert.Empty(Messages)
        ' After a good login the login form stays open but hidden, so exactly one frmLogin
        ' remains.
        Assert.False(Application.OpenForms.OfType(Of frmLogin)().Single().Visible)
        Assert.Equal("[ MisaVia Phone Repairs ] - MisaVia®", main.Text)
        Assert.Contains("Logged in staff: Admin [Admin]", main.ToolStripStatusLabel1.Text)
        Assert.Equal("Yes", priv_svctype)
        Assert.Equal("Yes", priv_log)
        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = 'Staff login' AND f_StaffID = 'Admin'"))

        ' The stored password differs from the typed one, so typing the stored column value back
        ' in must be refused as a wrong password.
        Dim stored As String = Scalar("SELECT f_Pass FROM tb_Staff WHERE f_StaffID = 'Admin'")
        Assert.NotEqual("Admin", stored)
        LogIn("Admin", stored)
        Assert.Equal({"Login: The password is not correct."}, Messages)
    End Sub

    <Theory>
    <InlineData("", "Admin", "Login - Staff ID: Please enter your Staff ID.")>
    <InlineData("Admin", "", "Login - Password: Please enter your password.")>
    <InlineData("Nobody", "Admin", "Login: Staff with ID Nobody does not exist.")>
    <InlineData("Admin", "wrong", "Login: The password is not correct.")>
    <InlineData("Locked", "secret", "Staff - Locked: This Staff has been locked. Please see the administrator.")>
    Public Sub RefusedLoginsSayWhyAndOpenNoMainWindow(ByVal staffID As String, ByVal password As String, ByVal message As String)
        ' Locked is inserted with its lock column set to Yes and a correct password, so in the
        ' last case only the lock can refuse it.
        Execute("INSERT INTO tb_Staff VALUES ('Locked', 'Locked Out', 'secret', 1, 'Admin', 'Yes', '2026-01-01', 'Admin')")

        Assert.Null(LogIn(staffID, password))
        Assert.Equal({message}, Messages)
        ' No refused attempt writes any record to tb_Log.
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Log"))
    End Sub

    <Fact>
    Public Sub HelpGivesTheFirstLoginAndClearsBothBoxes()
        Dim start As New frmLogin
        start.Show()
        start.txtStaffID.Text = "Admin"
        start.txtPass.Text = "x"

        ' Help shows the first-login hint and empties both boxes, even though they hold text here.
        start.btnHelp.PerformClick()

        Assert.Equal({"Login: Use Admin as both ID and Password as first time login. Please change the password after login."}, Messages)
        Assert.Equal("", start.txtStaffID.Text)
        Assert.Equal("", start.txtPass.Text)
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        Dim start As New frmLogin
        start.Show()

        start.btnExit.PerformClick()

        ' Exit closes every form, including any hidden ones, leaving none open.
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub

End Class
