''' <summary>
''' Tests the repairs form, where each repair references a business and three lookup tables. The
''' constructor seeds business B1 and one row in each of tb_TechnicalRemark, tb_ReplacementPart and
''' tb_RepairStatus, so each lookup has a single entry with ID 1. The tests create, read back,
''' update and delete a repair, and check that without the repairs right nothing is written.
''' </summary>
Public Class RepairTests
    Inherits FormTest

    Public Sub New()
        Execute("INSERT INTO tb_Business VALUES ('B1', 'A1', '2026-12-01', 'T1', '2026-12-01', '2026-12-08', 0, '2026-12-01', 'Admin')")
        For Each table As String In {"TechnicalRemark", "ReplacementPart", "RepairStatus"}
            ' Names are built from the table name, as in "TechnicalRemark one", which the
            ' read-back later expects.
            Execute("INSERT INTO tb_" & table & " (f_Name, f_Description, f_Date, f_UserID) VALUES ('" & table & " one', '', '2026-01-01', 'Admin')")
        Next
    End Sub

    Private Shared Function OpenRepairs(ByVal main As frmMisaVia) As frmRepairs
        main.btnRepairs.PerformClick()
        Return main.MdiChildren.OfType(Of frmRepairs)().Single()
    End Function


    <Fact>
    Public Sub CreateFindUpdateAndDeleteARepair()
        Dim form As frmRepairs = OpenRepairs(LogIn())
        ' Each lookup is answered with its only row, filling the business and the three lookup
        ' IDs.
        For Each button As Button In {form.btnLOV_Business, form.btnLOV_TechnicalRemark, form.btnLOV_ReplacementPart, form.btnLOV_RepairStatus}
            ChooseInLOV()
            button.PerformClick()
        Next
        form.txtDescription.Text = "new screen"
        form.txtQCTested.Text = "Passed"
        form.txtCostofRepair.Text = "150"
        form.cmbPaid.Text = "Yes"
        form.btnCreate.PerformClick()
        ' The three lookup IDs are 1 because each table holds only its seeded row.
        Assert.Equal("1, B1, new screen, 1, 1, Passed, 150, 1, Yes, Admin", Rows("SELECT f_RepairID, f_BusinessID, f_RepairDescription, f_TechnicalRemarkID, " & _
                     "f_ReplacementPartID, f_QCTested, f_CostofRepair, f_RepairStatusID, f_PaidYesNo, f_UserID FROM tb_Repairs"))

        form.btnClearForm.PerformClick()
        ChooseInLOV()
        form.btnLOV_Repair.PerformClick()
        ' Reading back shows names rather than IDs and pulls specification A1 from business B1.
        Assert.Equal("1 B1 A1 new screen TechnicalRemark one ReplacementPart one Passed 150 RepairStatus one Yes", String.Join(" ", form.txtRepairID.Text, form.txtBusinessID.Text, _
            form.txtSpecificationID.Text, form.txtDescription.Text, form.txtTechnicalRemark.Text, form.txtReplacementPart.Text, form.txtQCTested.Text, form.txtCostofRepair.Text, _
            form.txtRepairStatus.Text, form.cmbPaid.Text))

        ' A fractional cost checks that 175.5 survives the update intact.
        form.txtCostofRepair.Text = "175.5"
        form.btnUpdate.PerformClick()
        Assert.Equal("175.5", Scalar("SELECT f_CostofRepair FROM tb_Repairs"))

        form.btnDelete.PerformClick()
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Repairs"))

        Assert.Equal({"Create Repairs: Successful!", "Update Repairs: Successful!", "Delete: Do you delete this Repairs?", "Delete Repairs: Successful!"}, Messages)
    End Sub

    <Fact>
    Public Sub WithoutTheRepairsRightChangesAreRefused()
        Dim form As frmRepairs = OpenRepairs(LogInWithout("f_repairs"))
        form.txtRepairID.Text = "1"
        form.txtBusinessID.Text = "B1"

        ' After create, update and delete are pressed and refused, tb_Repairs is still empty.
        AssertRefused(form.btnCreate, form.btnUpdate, form.btnDelete)
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Repairs"))
    End Sub

End Class
