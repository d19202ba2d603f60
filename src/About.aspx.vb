Partial Public Class About
    Inherits System.Web.UI.Page

    Protected WithEvents UcHeader1 As Global.ucHeader
    Protected WithEvents lblAppName As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblVersion As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblCopyright As Global.System.Web.UI.WebControls.Label
    Protected WithEvents hlLS As Global.System.Web.UI.WebControls.HyperLink
    Protected WithEvents cmdOK As Global.System.Web.UI.WebControls.Button
    Protected WithEvents UcFooter1 As Global.ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Label text is kept in view state, so it is only set on the first request.
        If Not Page.IsPostBack Then
            lblAppName.Text = AppTitle
            lblCopyright.Text = "©Copyright " & AppCompany
            lblVersion.Text = "version " & AppVersion
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The OK button leaves the page and returns to the home page.
        Response.Redirect("Default.aspx")
    End Sub
End Class
