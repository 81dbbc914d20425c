''' <summary>
''' Fills the About box's labels when the form loads, and answers clicks on the two links and the
''' close button. The website link passes the address from GetWebsiteUrl to OpenWebsiteURL. The
''' e-mail link passes EMAIL_ADDRESS to CreateClientSideEmail.
''' </summary>
Public Class frmAbout

#Region "Form Events"
    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every text is read from the program's own assembly attributes.
        lblTitle.Text = GetProductName()
        lblSubTitle.Text = GetProductDescription()
        lblVersion.Text = "Version " & GetVersion()
        lblCopyright.Text = GetCopyright()
        lblCompany.Text = GetCompanyName()
        lnkWebsite.Text = GetWebsiteUrl()
        lnkEmail.Text = EMAIL_ADDRESS
    End Sub

    Private Sub lnkWebsite_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        ' The address comes from GetWebsiteUrl again, not from the link's text.
        OpenWebsiteURL(GetWebsiteUrl(), Me)
    End Sub

    Private Sub lnkEmail_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkEmail.LinkClicked
        CreateClientSideEmail(Me, EMAIL_ADDRESS)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

End Class
