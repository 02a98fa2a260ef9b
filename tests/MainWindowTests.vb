''' <summary>
''' Checks that every menu item and button on the main window opens the right form and that logging
''' off closes everything. Forms opened as MDI children stay in main.MdiChildren, while modal
''' dialogs are caught by OnDialog handlers that record the form name and close it so the click can
''' return.
''' </summary>
Public Class MainWindowTests
    Inherits FormTest

    <Fact>
    Public Sub EachMenuItemAndButtonOpensItsForm()
        Dim main As frmMisaVia = LogIn()
        Dim dialogs As New List(Of String)
        ' Five handlers, one for each modal dialog opened below; each records the form's name and
        ' closes it.
        For i As Integer = 1 To 5
            OnDialog(Of Form)(Sub(form)
                                  dialogs.Add(form.Name)
                                  form.Close()
                              End Sub)
        Next

        For Each item As ToolStripItem In {main.CustomersToolStripMenuItem, main.SpecificationsToolStripMenuItem, main.BusinessToolStripMenuItem, main.RepairsToolStripMenuItem, _
                                           main.ReassignDetailsToolStripMenuItem, main.ReportsToolStripMenuItem, main.ParametersToolStripMenuItem}
            item.PerformClick()
        Next
        ' The four buttons open a second copy of forms the menu items already opened, which is why
        ' those four names appear twice in MdiChildren.
        For Each button As Button In {main.btnCustomer, main.btnSpecification, main.btnBusiness, main.btnRepairs}
            button.PerformClick()
        Next
        ' These five open modally, so they never join MdiChildren and show up only in the dialogs
        ' list.
        For Each item As ToolStripItem In {main.OfficeToolStripMenuItem, main.UsersToolStripMenuUsers, main.ChangePasswordToolStripMenuItem, main.UserGroupsToolStripMenuUserGroup, main.AboutToolStripMenuItem}
            item.PerformClick()
        Next

        Assert.Equal({"frmCustomer", "frmSpecification", "frmBusiness", "frmRepairs", "frmRAD", "frmReport", "frmOptions", "frmCustomer", "frmSpecification", "frmBusiness", "frmRepairs"}, _
                     main.MdiChildren.Select(Function(form) form.Name))
        Assert.Empty(Messages)
        Assert.Equal({"frmOffice", "frmStaff", "frmChangePass", "frmStaffGroup", "frmAbout"}, dialogs)
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub LogOffEndsTheProgram()
        Dim main As frmMisaVia = LogIn()

        main.ExitToolStripMenuItem.PerformClick()

        Assert.Equal(0, Application.OpenForms.Count)
    End Sub

End Class
