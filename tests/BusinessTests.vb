''' <summary>
''' Drives frmBusiness through creating, finding, updating and deleting a business, and through a
''' re-assignment. Each step checks the tables, the message boxes and the tb_Log rows it leaves. The
''' constructor seeds one customer, an unassigned specification A1 of that customer and staff T1, so
''' each test begins with something to assign.
''' </summary>
Public Class BusinessTests
    Inherits FormTest

    Public Sub New()
        Execute("INSERT INTO tb_Customer VALUES ('C001', 'Jane Doe', '12 High St', '2026-01-01', 'Admin')")
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_CustomerID, f_Date, f_Assigned) VALUES ('A1', 'AB1', 'C001', '2026-12-01', 'No')")
        Execute("INSERT INTO tb_Staff VALUES ('T1', 'Tech One', 'p', 1, 'Admin', 'No', '2026-01-01', 'Admin')")
    End Sub

    Private Shared Function OpenBusiness(ByVal main As frmMisaVia) As frmBusiness
        main.btnBusiness.PerformClick()
        ' Single fails the test if the click opened no business form or more than one.
        Return main.MdiChildren.OfType(Of frmBusiness)().Single()
    End Function


    ''' <summary>
    ''' Reads the assigned box through a newly opened frmSpecification, taking the last one, so it
    ''' shows the table as it stands after the latest change.
    ''' </summary>
    Private Shared Function Assigned(ByVal main As frmMisaVia) As Boolean
        main.btnSpecification.PerformClick()
        Dim specification As frmSpecification = main.MdiChildren.OfType(Of frmSpecification)().Last()
        specification.txtSpecificationID.Text = "A1"
        specification.btnSearch.PerformClick()
        Return specification.chkAssigned.Checked
    End Function

    <Fact>
    Public Sub CreateAssignsTheItemFindUpdateAndDeleteFreesIt()
        Dim main As frmMisaVia = LogIn()
        Dim form As frmBusiness = OpenBusiness(main)
        ' Creating before a specification is chosen gives the first message checked at the end and
        ' adds no row.
        form.btnCreate.PerformClick()

        ' Answers are queued in the order the dialogs open: C001 for the specification list, then
        ' Tech for the staff list.
        ChooseInLOV("C001")
        form.btnLOV_Specification.PerformClick()
        ChooseInLOV("Tech")
        form.btnLOV_Staff.PerformClick()
        Assert.Equal("A1 C001 T1 Tech One", String.Join(" ", form.txtSpecificationID.Text, form.txtCustomerID.Text, form.txtStaffID.Text, form.txtStaff.Text))
        form.btnCreate.PerformClick()
        Dim id As String = form.txtBusinessID.Text
        ' The ID must be A, today's date written ddMMyyyy, and six digits. Its row records A1,
        ' staff T1, 0 for no re-assignment, and the logged-in Admin.
        Assert.Matches("^A" & Now.ToString("ddMMyyyy") & "\d{6}$", id)
        Assert.Equal(id & ", A1, T1, 0, Admin", Rows("SELECT f_BusinessID, f_SpecificationID, f_StaffID, f_ReassignedID, f_UserID FROM tb_Business"))
        Assert.True(Assigned(main))

        form.btnClearForm.PerformClick()
        ChooseInLOV("T1")
        form.btnLOV_Business.PerformClick()
        ' A pick in the business list fills the form, including customer C001, and leaves both
        ' re-assignment fields empty.
        Assert.Equal(id & " A1 T1 Tech One C001  ", String.Join(" ", form.txtBusinessID.Text, form.txtSpecificationID.Text, form.txtStaffID.Text, form.txtStaff.Text, form.txtCustomerID.Text, form.txtReassigedID.Text, form.txtprevBusinessID.Text))

        form.txtStaffID.Text = "Admin"
        form.btnUpdate.PerformClick()
        Assert.Equal("Admin", Scalar("SELECT f_StaffID FROM tb_Business"))

        form.btnDelete.PerformClick()
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Business"))
        ' Deleting the business frees the specification again.
        Assert.False(Assigned(main))

        Assert.Equal({"Business ID: Please enter the specification of the item.", "Create Business: Successful!", "Update business: Successful!", _
                      "Delete: Do you delete this business?", "Delete business: Successful!"}, Messages)
        ' All four steps are logged under the business ID; the search is the one the list pick
        ' ran.
        Assert.Equal("Business creation | Business search | business update | business delete", Rows("SELECT f_Name FROM tb_Log WHERE f_Description = '" & id & "'"))
    End Sub

    <Fact>
    Public Sub AReassignmentNamesThePreviousBusinessAndOpensReassignDetails()
        ' B2 already holds A1; the details rows let the re-assignment list offer B1 and B2.
        Execute("INSERT INTO tb_Business VALUES ('B2', 'A1', '2026-12-01', 'T1', '2026-12-01', '2026-12-08', 0, '2026-12-01', 'Admin')")
        Execute("INSERT INTO tb_ReassignedDetails (f_BusinessID, f_CustomerResponse) VALUES ('B1', 'agreed'), ('B2', 'waits')")
        Dim form As frmBusiness = OpenBusiness(LogIn())
        ' With no business on the form, the details button only shows a message.
        form.btnRRDetails.PerformClick()

        form.txtBusinessID.Text = "B2"
        form.btnSearch.PerformClick()
        ' Picking B2's own row is refused. Picking B1 then sets the re-assignment, which the
        ' update saves and a fresh search shows as 1 and B1.
        ChooseInLOV("waits")
        form.btnLOV_Reassigned.PerformClick()
        ChooseInLOV("agreed")
        form.btnLOV_Reassigned.PerformClick()
        form.btnUpdate.PerformClick()
        form.btnClearForm.PerformClick()
        form.txtBusinessID.Text = "B2"
        form.btnSearch.PerformClick()
        Assert.Equal("1 B1", form.txtReassigedID.Text & " " & form.txtprevBusinessID.Text)

        Dim opened As String = ""
        OnDialog(Of frmRAD)(Sub(rad)
                                opened = rad.txtBusinessID.Text & " " & rad.txtSpecificationID.Text
                                rad.Close()
                            End Sub)
        ' Once a business is found, the details button opens frmRAD with its business and
        ' specification.
        form.btnRRDetails.PerformClick()
        Assert.Equal("B2 A1", opened)

        Assert.Equal({"Re-assignment: There is no selected business to record re-assignment details.", "Error: You cannot choose the same business.", "Update business: Successful!"}, Messages)
    End Sub

    <Fact>
    Public Sub BusinessesCreatedInOneMinuteGetTheirOwnIDs()
        Dim form As frmBusiness = OpenBusiness(LogIn())
        form.txtSpecificationID.Text = "A1"
        form.btnCreate.PerformClick()
        ' The pause puts the two creates more than a second apart; both must succeed with distinct
        ' IDs.
        Threading.Thread.Sleep(1100)
        form.btnCreate.PerformClick()

        Assert.Equal({"Create Business: Successful!", "Create Business: Successful!"}, Messages)
        Assert.Equal("2", Scalar("SELECT count(DISTINCT f_BusinessID) FROM tb_Business"))
    End Sub

    <Fact>
    Public Sub FailedChangesLeaveTheFormUsable()
        Dim form As frmBusiness = OpenBusiness(LogIn())
        form.txtBusinessID.Text = "B1"
        form.txtSpecificationID.Text = "A1"

        ' Create, update and delete each fail while tb_Business is renamed, and the search after
        ' each must still log.
        AssertFailuresCloseTheConnection("tb_Business", form.btnSearch, "Business search", form.btnCreate, form.btnUpdate, form.btnDelete)
    End Sub

    <Fact>
    Public Sub WithoutTheBusinessRightChangesAreRefused()
        Dim form As frmBusiness = OpenBusiness(LogInWithout("f_business"))
        form.txtBusinessID.Text = "B1"
        form.txtSpecificationID.Text = "A1"

        AssertRefused(form.btnCreate, form.btnUpdate, form.btnDelete)
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Business"))
    End Sub

End Class
