''' <summary>
''' Drives the parameters form, where one screen edits several small lookup tables chosen in
''' cmbTable. OpenParameters opens it from the menu and picks the table; the tests then create,
''' find, update, delete and look up records in it and check messages, tb_Model rows and tb_Log
''' entries. Refused and failing actions are checked to leave the data alone.
''' </summary>
Public Class ParameterTests
    Inherits FormTest

    Private Shared Function OpenParameters(ByVal main As frmMisaVia, ByVal list As String) As frmOptions
        main.ParametersToolStripMenuItem.PerformClick()
        Dim form As frmOptions = main.MdiChildren.OfType(Of frmOptions)().Single()
        ' An empty name leaves no table picked, which one test needs in order to reach the
        ' select-a-parameter refusal.
        If list <> "" Then form.cmbTable.SelectedItem = list
        Return form
    End Function

    Private Shared Function Models() As String
        Return Rows("SELECT f_ModelID, f_Name, f_Description FROM tb_Model")
    End Function

    <Fact>
    Public Sub CreateFindUpdateAndDeleteAModelAndFindItByLOV()
        ' Seeds model 1 so the model created next gets ID 2.
        Execute("INSERT INTO tb_Model (f_Name, f_Description, f_Date, f_UserID) VALUES ('Nokia 3310', 'NOKIA', '2026-01-01', 'Admin')")
        Dim form As frmOptions = OpenParameters(LogIn(), "Model")

        form.txtName.Text = "Galaxy S9"
        form.btnCreate.PerformClick()
        ' The new ID comes back into txtID, and the stored description is the upper-cased name
        ' followed by "DESCRIPTION".
        Assert.Equal("2", form.txtID.Text)
        Assert.Equal("1, Nokia 3310, NOKIA | 2, Galaxy S9, GALAXY S9 DESCRIPTION", Models())

        form.btnClearForm.PerformClick()
        form.txtID.Text = "2"
        form.btnSearch.PerformClick()
        Assert.Equal({"Galaxy S9", "GALAXY S9 DESCRIPTION", "Admin"}, {form.txtName.Text, form.txtDescription.Text, form.txtUserRecorder.Text})

        form.txtName.Text = "Galaxy S10"
        form.btnUpdate.PerformClick()
        ' After update the stored name is upper-cased and the description is the typed name plus "
        ' description", the reverse of what create stored.
        Assert.Equal("1, Nokia 3310, NOKIA | 2, GALAXY S10, Galaxy S10 description", Models())

        form.btnClearForm.PerformClick()
        Dim listed, narrowed As Integer
        OnDialog(Of frmLOV)(Sub(lov)
                                listed = CType(lov.dgSearchResult.DataSource, DataTable).Rows.Count
                                ' The search is typed in upper case to match the name as update
                                ' stored it; two models are listed and one remains.
                                lov.txtSearchString.Text = "GALAXY"
                                narrowed = CType(lov.dgSearchResult.DataSource, DataTable).Rows.Count
                                lov.btnSelect.PerformClick()
                            End Sub)
        form.btnLOV.PerformClick()
        Assert.Equal({2, 1}, {listed, narrowed})
        Assert.Equal({"2", "GALAXY S10"}, {form.txtID.Text, form.txtName.Text})

        ' The confirmation appears in Messages and, with Answer left unset, the deletion goes
        ' ahead.
        form.btnDelete.PerformClick()
        Assert.Equal("1, Nokia 3310, NOKIA", Models())

        Assert.Equal({"Create Model: Successful!", "Update Model: Successful!", "Delete: Do you delete this Model?", "Delete Model: Successful!"}, Messages)
        ' Each log entry carries the model ID as its description; picking through the LOV also
        ' logs a search.
        Assert.Equal("Model creation, 2 | Model search, 2 | Model udpate, 2 | Model search, 2 | Model deletion, 2", Rows("SELECT f_Name, f_Description FROM tb_Log WHERE f_Name LIKE 'Model%'"))
    End Sub

    <Fact>
    Public Sub FailedChangesLeaveTheFormUsable()
        Dim form As frmOptions = OpenParameters(LogIn(), "Model")
        form.txtID.Text = "1"
        form.txtName.Text = "Galaxy S9"

        ' The helper receives the table, the search button with its log name, and the change
        ' buttons to press.
        AssertFailuresCloseTheConnection("tb_Model", form.btnSearch, "Model search", form.btnCreate, form.btnUpdate, form.btnDelete)
    End Sub

    <Fact>
    Public Sub WithNoListPickedLOVAndChangesAreRefusedAndAnUnknownIDIsNamed()
        Dim main As frmMisaVia = LogIn()
        ' With no table chosen, the LOV asks for one and create, update and delete are each
        ' refused as access denied.
        Dim form As frmOptions = OpenParameters(main, "")
        form.txtID.Text = "1"
        form.txtName.Text = "x"
        form.btnLOV.PerformClick()
        form.btnCreate.PerformClick()
        form.btnUpdate.PerformClick()
        form.btnDelete.PerformClick()

        form.cmbTable.SelectedItem = "Fault"
        form.txtID.Text = "99"
        form.txtName.Text = "left over"
        ' Searching an absent ID names it in the message and clears the leftover name.
        form.btnSearch.PerformClick()

        Assert.Equal({"Select parameter: Please, select the parameter to proceed."}.Concat(Enumerable.Repeat("Access denied: You do not have the right to do this task.", 3)).Concat( _
                     {"Search: Fault parameter with ID 99 does not exist."}), Messages)
        Assert.Equal("", form.txtName.Text)
        ' tb_Department still holds its single row after the refused changes.
        Assert.Equal("1", Scalar("SELECT count(*) FROM tb_Department"))
    End Sub

    <Theory>
    <InlineData("f_repairstatus", "0")>
    <InlineData("f_repairs", "1")>
    Public Sub RepairStatusIsGuardedByTheRepairStatusRight(ByVal rightTaken As String, ByVal created As String)
        Dim form As frmOptions = OpenParameters(LogInWithout(rightTaken), "Repair Status")
        form.txtName.Text = "Waiting for parts"

        form.btnCreate.PerformClick()

        Assert.Equal(created, Scalar("SELECT count(*) FROM tb_RepairStatus"))
    End Sub

    <Fact>
    Public Sub AModelMadeHereIsNamedInTheSpecificationLookUp()
        Dim main As frmMisaVia = LogIn()
        Dim form As frmOptions = OpenParameters(main, "Model")
        form.txtName.Text = "Galaxy S9"
        form.btnCreate.PerformClick()
        ' The specification row points at the new model by the ID the form shows, so the
        ' specification search has to turn that ID into the model's name.
        Execute("INSERT INTO tb_Specification (f_SpecificationID, f_SN, f_ModelID, f_Date, f_Assigned) VALUES ('A1', 'AB1', '" & form.txtID.Text & "', '2026-12-01', 'No')")

        main.SpecificationsToolStripMenuItem.PerformClick()
        Dim specification As frmSpecification = main.MdiChildren.OfType(Of frmSpecification)().Single()
        specification.txtSpecificationID.Text = "A1"
        specification.btnSearch.PerformClick()

        Assert.Equal("Galaxy S9", specification.txtModel.Text)
    End Sub

End Class
