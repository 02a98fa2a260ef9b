Public Class frmAbout

    ''' <summary>
    ''' The office's details are the module values, loaded at start by frmMisaVia and replaced when
    ''' frmOffice saves.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblOfficeName.Text = OfficeName
        lblCEO.Text = "CEO: " & CEO
        lblAddress.Text = "Address: " & Address
        lblEmail.Text = "Email: " & Email
        lblTelephone.Text = "Telephone: " & Telephone
        lblWebsite.Text = "Website: " & Website
    End Sub

End Class
