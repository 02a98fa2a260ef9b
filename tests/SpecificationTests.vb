''' <summary>
''' Covers the specification form, the record for an item that ties together entries from five
''' lookup tables and a customer. The constructor seeds one row in each lookup table and customer
''' C001. The tests fill the form through LOV picks, create a record with a generated ID, read it
''' back by lookup, update and delete it, and check refusals, declined deletions and failures.
''' </summary>
Public Class SpecificationTests
    Inherits FormTest

    Public Sub New()
        For Each table As String In {"SVCType", "CP", "Model", "Fault", "WtyStatus"}
            ' Each seeded name is the table name plus " one", so every lookup has one row with ID
            ' 1.
            Execute("INSERT INTO tb_" & table & " (f_Name, f_Description, f_Date, f_UserID) VALUES ('" & table & " one', '', '2026-01-01', 'Admin')")
        Next
        Execute("INSERT INTO tb_Customer VALUES ('C001', 'Jane Doe', '12 High St', '2026-01-01', 'Admin')")
    End Sub

    Private Shared Function OpenSpecifications(ByVal main As frmMisaVia) As frmSpecification
        main.btnSpecification.PerformClick()
        Return main.MdiChildren.OfType(Of frmSpecification)().Single()
    End Function


    <Fact>
    Public Sub CreateFindUpdateAndDeleteASpecificationWithItsNames()
        Dim form As frmSpecification = OpenSpecifications(LogIn())
        ' With no serial number the create is refused with the SN prompt and nothing is stored.
        form.btnCreate.PerformClick()
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Specification"))

        form.txtGSPN.Text = "g1"
        form.txtCID.Text = "c1"
        form.txtIMEI.Text = "356000000000001"
        ' Lower-case entries are stored upper-cased, as the row check shows with G1, C1 and AB123.
        form.txtSN.Text = "ab123"
        form.txtInitialPayment.Text = "20"
        form.cmbPaid.Text = "Yes"
        For Each button As Button In {form.btnLOV_SVCType, form.btnLOV_CP, form.btnLOV_Model, form.btnLOV_Fault, form.btnLOV_WtyStatus, form.btnLOV_Customer}
            ChooseInLOV()
            button.PerformClick()
        Next
        Assert.Equal("1 SVCType one 1 CP one 1 Model one 1 Fault one 1 WtyStatus one C001 Jane Doe", String.Join(" ", _
            form.txtSVCTypeID.Text, form.txtSVCType.Text, form.txtCPID.Text, form.txtCP.Text, form.txtModelID.Text, form.txtModel.Text, form.txtFaultID.Text, form.txtFault.Text, _
            form.txtWtyStatusID.Text, form.txtWtyStatus.Text, form.txtCustomerID.Text, form.txtCustomer.Text))
        form.btnCreate.PerformClick()
        Dim id As String = form.txtSpecificationID.Text
        ' The ID is "A", today's date as ddMMyyyy, then six digits.
        Assert.Matches("^A" & Now.ToString("ddMMyyyy") & "\d{6}$", id)
        ' f_Assigned starts as "No", and the recorded user is the logged-in Admin.
        Assert.Equal(id & ", G1, C1, 1, 1, 1, 356000000000001, AB123, 1, 1, C001, 20, Yes, Admin, No", _
                     Rows("SELECT f_SpecificationID, f_GSPN, f_CID, f_SVCTypeID, f_CPID, f_ModelID, f_IMEI, f_SN, f_FaultID, f_WtyStatusID, f_CustomerID, f_InitialPayment, f_PaidYesNo, f_UserID, f_Assigned FROM tb_Specification"))

        form.btnClearForm.PerformClick()
        ChooseInLOV()
        form.btnLOV_Specification.PerformClick()
        ' The read-back shows lookup names instead of IDs and turns f_Assigned "No" into an
        ' unchecked box, printed as False.
        Assert.Equal(id & " G1 C1 356000000000001 AB123 20 Yes Admin False SVCType one CP one Model one Fault one WtyStatus one Jane Doe", String.Join(" ", _
            form.txtSpecificationID.Text, form.txtGSPN.Text, form.txtCID.Text, form.txtIMEI.Text, form.txtSN.Text, form.txtInitialPayment.Text, form.cmbPaid.Text, form.txtUserRecorder.Text, _
            form.chkAssigned.Checked, form.txtSVCType.Text, form.txtCP.Text, form.txtModel.Text, form.txtFault.Text, form.txtWtyStatus.Text, form.txtCustomer.Text))

        form.txtIMEI.Text = "356000000000002"
        form.btnUpdate.PerformClick()
        Assert.Equal("356000000000002", Scalar("SELECT f_IMEI FROM tb_Specification"))

        form.btnDelete.PerformClick()
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Specification"))

        Assert.Equal({"Serial number: Please enter the SN of the item.", "Create Specification: Successful!", "Update specification: Successful!", _
                      "Delete: Do you delete this specification?", "Delete specification: Successful!"}, Messages)
        ' Each log description starts with the ID and a space, so the LIKE pattern picks out this
        ' record's four entries in order.
        Assert.Equal("Specification creation | Specification search | Specification update | Specification delete", Rows("SELECT f_Name FROM tb_Log WHERE f_Description LIKE '" & id & " %'"))
    End Sub

    <Fact>
    Public Sub ItemsCreatedInOneMinuteGetTheirOwnIDs()
        Dim form As frmSpecification = OpenSpecifications(LogIn())
        form.txtSN.Text = "ab1"
        form.btnCreate.PerformClick()
        ' Waits just over a second between the two creates; the IDs must still differ.
        Threading.Thread.Sleep(1100)
        form.txtSN.Text = "ab2"
        form.btnCreate.PerformClick()

        Assert.Equal({"Create Specification: Successful!", "Create Specification: Successful!"}, Messages)
        Assert.Equal("2", Scalar("SELECT count(DISTINCT f_SpecificationID) FROM tb_Specification"))
    End Sub

    <Fact>
    Public Sub FailedChangesLeaveTheFormUsable()
        Dim form As frmSpecification = OpenSpecifications(LogIn())
        form.txtSpecificationID.Text = "A1"
        form.txtSN.Text = "ab1"

        AssertFailuresCloseTheConnection("tb_Specification", form.btnSearch, "Specification search", form.btnCreate, form.btnUpdate, form.btnDelete)
    End Sub

    <Fact>
    Public Sub ADeclinedDeletionKeepsTheItemAndLogsNothing()
        ' Seeds A1 directly so the delete has a row to decline.
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_Date, f_Assigned) VALUES ('A1', 'AB1', '2026-12-01', 'No')")
        Dim form As frmSpecification = OpenSpecifications(LogIn())
        form.txtSpecificationID.Text = "A1"
        ' Setting Answer to No declines the delete confirmation, so the row stays and no delete is
        ' logged.
        Answer = DialogResult.No
        form.btnDelete.PerformClick()

        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_Specification"))
        Assert.Equal("0", Scalar("SELECT count(*) FROM tb_Log WHERE f_Name = 'Specification delete'"))
    End Sub

    <Fact>
    Public Sub WithoutTheSpecificationRightChangesAreRefused()
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_Date, f_Assigned) VALUES ('A1', 'AB1', '2026-12-01', 'No')")
        Dim form As frmSpecification = OpenSpecifications(LogInWithout("f_specification"))
        form.txtSpecificationID.Text = "A1"
        form.txtSN.Text = "changed"

        AssertRefused(form.btnCreate, form.btnUpdate, form.btnDelete)
        ' Both the ID and the SN are unchanged after the refused update.
        Assert.Equal("A1 AB1", Scalar("SELECT f_SpecificationID || ' ' || f_SN FROM tb_Specification"))
    End Sub

End Class
