''' <summary>
''' Tests the reassigned-details form, which links a business record to a staff member with notes.
''' The constructor seeds business B1 and technician T1 before each test, since xUnit builds a new
''' instance per test. Values arrive through LOV lookups answered by ChooseInLOV, and the tests
''' check tb_ReassignedDetails and the messages, and that refused or failing actions leave the data
''' alone.
''' </summary>
Public Class ReassignDetailsTests
    Inherits FormTest

    Public Sub New()
        Execute("INSERT INTO tb_Business VALUES ('B1', 'A1', '2026-12-01', 'T1', '2026-12-01', '2026-12-08', 0, '2026-12-01', 'Admin')")
        Execute("INSERT INTO tb_Staff VALUES ('T1', 'Tech One', 'p', 1, 'Admin', 'No', '2026-01-01', 'Admin')")
    End Sub

    Private Shared Function OpenReassignDetails(ByVal main As frmMisaVia) As frmRAD
        main.ReassignDetailsToolStripMenuItem.PerformClick()
        Return main.MdiChildren.OfType(Of frmRAD)().Single()
    End Function


    <Fact>
    Public Sub CreateFindUpdateAndDeleteReassignDetails()
        Dim form As frmRAD = OpenReassignDetails(LogIn())
        ' ChooseInLOV comes before each lookup button, as the answer must be queued before the
        ' modal dialog opens.
        ChooseInLOV()
        form.btnLOV_Business.PerformClick()
        ChooseInLOV("Tech")
        form.btnLOV_Staff.PerformClick()
        form.txtLOC.Text = "LOC1"
        form.txtCaseHold.Text = "hold"
        form.txtMessage.Text = "needs a new board"
        form.txtCustomerResponse.Text = "agreed"
        ' The end date is set to a fixed value so the read-back can compare it exactly.
        form.dateEnd.Value = New Date(2026, 12, 20)
        form.btnCreate.PerformClick()
        ' The new record gets ID 1; T1 comes from the staff lookup and Admin is the logged-in
        ' user.
        Assert.Equal("1, B1, LOC1, hold, needs a new board, agreed, T1, Admin", _
                     Rows("SELECT f_ReassignedID, f_BusinessID, f_LOC, f_CaseHold, f_Message, f_CustomerResponse, f_StaffID, f_UserID FROM tb_ReassignedDetails"))

        form.btnClearForm.PerformClick()
        ' The search text "board" finds the record by its message, and the lookup refills every
        ' field, including specification A1 from business B1 and the staff name.
        ChooseInLOV("board")
        form.btnLOV_RAD.PerformClick()
        Assert.Equal("1 B1 A1 LOC1 hold needs a new board agreed T1 Tech One 2026-12-20", String.Join(" ", form.txtReassignedID.Text, form.txtBusinessID.Text, form.txtSpecificationID.Text, _
            form.txtLOC.Text, form.txtCaseHold.Text, form.txtMessage.Text, form.txtCustomerResponse.Text, form.txtStaffID.Text, form.txtStaff.Text, form.dateEnd.Value.ToString("yyyy-MM-dd")))

        form.txtMessage.Text = "board replaced"
        form.btnUpdate.PerformClick()
        Assert.Equal("board replaced", Scalar("SELECT f_Message FROM tb_ReassignedDetails"))

        ' Answer is left unset, so the deletion goes ahead.
        form.btnDelete.PerformClick()
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_ReassignedDetails"))

        Assert.Equal({"Create Reassigned Details: Successful!", "Update re-assigned details: Successful!", "Delete: Do you delete this re-assigned details?", "Delete re-assigned details: Successful!"}, Messages)
    End Sub

    <Fact>
    Public Sub FailedChangesLeaveTheFormUsable()
        Dim form As frmRAD = OpenReassignDetails(LogIn())
        form.txtReassignedID.Text = "1"

        AssertFailuresCloseTheConnection("tb_ReassignedDetails", form.btnSearch, "Reassigned Details search", form.btnCreate, form.btnUpdate, form.btnDelete)
    End Sub

    <Fact>
    Public Sub WithoutTheReassignedRightChangesAreRefused()
        ' Seeds a row with only a business and a message, so after the refused update it must
        ' still read "kept".
        Execute("INSERT INTO tb_ReassignedDetails (f_BusinessID, f_Message) VALUES ('B1', 'kept')")
        Dim form As frmRAD = OpenReassignDetails(LogInWithout("f_reassigned"))
        form.txtReassignedID.Text = "1"
        form.txtBusinessID.Text = "B1"
        form.txtMessage.Text = "changed"

        AssertRefused(form.btnCreate, form.btnUpdate, form.btnDelete)
        ' The count and the message are joined in one query: still one row, still "kept".
        Assert.Equal("1 kept", Scalar("SELECT count(*) || ' ' || max(f_Message) FROM tb_ReassignedDetails"))
    End Sub

End Class
