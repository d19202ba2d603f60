Partial Class ucFooter
    Inherits System.Web.UI.UserControl

    ''' <summary>
    ''' Set on every load, including postbacks, so these override any markup values.
    ''' </summary>
    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        hlAppTitle.Text = AppTitle
        hlAppTitle.NavigateUrl = "About.aspx"

        hlCompany.Text = "©Copyright " & AppCompany
        hlCompany.NavigateUrl = "http://www.privitrasystems.com"
    End Sub
End Class
