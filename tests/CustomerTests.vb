''' <summary>
''' Drives frmCustomer as a user would. It covers the full create, find, update and delete cycle
''' with its messages and log, refusal for a group without the customer right, searches that clear
''' the form, and the customer's name showing on a specification.
''' </summary>
Public Class CustomerTests
    Inherits FormTest

    Private Shared Function OpenCustomers(ByVal main As frmMisaVia) As frmCustomer
        main.CustomersToolStripMenuItem.PerformClick()
        ' Last takes the newest customer form if an earlier one is still open.
        Return main.MdiChildren.OfType(Of frmCustomer)().Last()
    End Function

    Private Shared Function Customers() As String
        Return Rows("SELECT f_CustomerID, f_Name, f_Address FROM tb_Customer")
    End Function

    <Fact>
    Public Sub CreateFindByIDAndByLOVUpdateAndDelete()
        Dim form As frmCustomer = OpenCustomers(LogIn())
        ' The recorder box starts as the logged-in staff ID.
        Assert.Equal("Admin", form.txtUserRecorder.Text)

        form.txtCustomerID.Text = "C001"
        form.txtName.Text = "Jane Doe"
        form.txtAddress.Text = "12 High St"
        form.btnCreate.PerformClick()
        Assert.Equal("C001, Jane Doe, 12 High St", Customers())

        form.btnClearForm.PerformClick()
        ' Clearing keeps the ID, so this search finds C001 and fills the form back.
        form.btnSearch.PerformClick()
        Assert.Equal({"Jane Doe", "12 High St", "Admin"}, {form.txtName.Text, form.txtAddress.Text, form.txtUserRecorder.Text})

        form.btnClearForm.PerformClick()
        form.txtCustomerID.Text = ""
        ' Typing Jane lists the matching name, and the pick runs a search, the second one in the
        ' log.
        ChooseInLOV("Jane")
        form.btnLOV_Customer.PerformClick()
        Assert.Equal({"C001", "Jane Doe"}, {form.txtCustomerID.Text, form.txtName.Text})

        form.txtName.Text = "Jane Smith"
        form.txtAddress.Text = "3 Low Rd"
        form.btnUpdate.PerformClick()
        Assert.Equal("C001, Jane Smith, 3 Low Rd", Customers())

        ' Delete asks first; Answer, Yes, lets it go on.
        form.btnDelete.PerformClick()
        Assert.Equal("", Customers())

        Assert.Equal({"Create customer: Successful!", "Update customer: Successful!", "Delete: Do you delete this customer?", "Delete customer: Successful!"}, Messages)
        ' The two searches are the one after clearing and the one the list pick ran.
        Assert.Equal("customer creation | customer search | customer search | customer update | customer deletion", Rows("SELECT f_Name FROM tb_Log WHERE f_Description = 'C001'"))
    End Sub

    <Fact>
    Public Sub AGroupWithoutTheCustomerRightIsRefused()
        Execute("INSERT INTO tb_Customer VALUES ('C001', 'Jane Doe', '12 High St', '2026-01-01', 'Admin')")
        Dim form As frmCustomer = OpenCustomers(LogInWithout("f_customer"))
        form.txtCustomerID.Text = "C001"
        form.txtName.Text = "Changed"

        AssertRefused(form.btnCreate, form.btnUpdate, form.btnDelete)
        ' All three refusals leave the seeded row as it was.
        Assert.Equal("C001, Jane Doe, 12 High St", Customers())
    End Sub

    <Fact>
    Public Sub SearchWithNoIDOrAnUnknownIDClearsTheForm()
        Dim form As frmCustomer = OpenCustomers(LogIn())
        form.txtName.Text = "left over"
        ' With no ID, search clears the form and logs nothing.
        form.btnSearch.PerformClick()
        Assert.Equal("", form.txtName.Text)

        form.txtCustomerID.Text = "C404"
        form.txtName.Text = "left over"
        form.btnSearch.PerformClick()
        ' An unknown ID clears the form too, after a message naming it.
        Assert.Equal("", form.txtName.Text)

        Assert.Equal({"Find customer: There is no customer ID to find.", "Search customer: Customer with ID C404 does not exist."}, Messages)
    End Sub

    <Fact>
    Public Sub ASpecificationShowsItsCustomersName()
        Dim main As frmMisaVia = LogIn()
        Dim form As frmCustomer = OpenCustomers(main)
        form.txtCustomerID.Text = "C001"
        form.txtName.Text = "Jane Doe"
        form.btnCreate.PerformClick()
        ' The specification row is inserted straight into the table with customer C001; its form
        ' looks up the name from it.
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_CustomerID, f_Date, f_Assigned) VALUES ('A1', 'AB1', 'C001', '2026-12-01', 'No')")

        main.SpecificationsToolStripMenuItem.PerformClick()
        Dim specification As frmSpecification = main.MdiChildren.OfType(Of frmSpecification)().Single()
        specification.txtSpecificationID.Text = "A1"
        specification.btnSearch.PerformClick()

        Assert.Equal("Jane Doe", specification.txtCustomer.Text)
    End Sub

End Class
