''' <summary>
''' Checks that the About dialog shows the office row as it was at login, and shows a CEO newly
''' saved in frmOffice without logging in again.
''' </summary>
Public Class AboutTests
    Inherits FormTest

    Private Function AboutText(ByVal main As frmMisaVia) As String
        Dim shown As String = ""
        ' The handler is queued before the menu click because the dialog is modal. The click
        ' returns only after the timer has run the handler and OK has closed the dialog.
        OnDialog(Of frmAbout)(Sub(about)
                                  shown = String.Join(" | ", about.Controls.OfType(Of Label)().Select(Function(label) label.Text))
                                  about.btnOK.PerformClick()
                              End Sub)
        main.AboutToolStripMenuItem.PerformClick()
        Return shown
    End Function

    <Fact>
    Public Sub ShowsTheOfficeAndTheCEOSavedInOffice()
        Execute("UPDATE tb_Office SET f_CEO = 'Ann Lee', f_Address = '1 Main St', f_Email = 'desk@shop.test', f_Telephone = '555 0100', f_Website = 'shop.test'")
        Dim main As frmMisaVia = LogIn()

        Assert.Equal("MisaVia® | MisaVia Phone Repairs | CEO: Ann Lee | Address: 1 Main St | Email: desk@shop.test | Telephone: 555 0100 | Website: shop.test", AboutText(main))

        OnDialog(Of frmOffice)(Sub(office)
                                   office.txtCEO.Text = "Bo Chen"
                                   office.btnSave.PerformClick()
                                   office.Close()
                               End Sub)
        main.OfficeToolStripMenuItem.PerformClick()

        Assert.Contains("CEO: Bo Chen", AboutText(main))
        ' Only the save's own message box may appear; the About dialogs show none.
        Assert.Equal({"Save office: Successful!"}, Messages)
    End Sub

End Class
