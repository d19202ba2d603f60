' In PreRender, fills the logo path, title text and title color from the first row of
' dsDirectory1's Config table, which must hold at least one row; the title color is looked up by
' its stored name.
Partial Class ucHeader
    Inherits System.Web.UI.UserControl

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.PreRender
        imgLogo.ImageUrl = "~/images/" & dsDirectory1.Tables("Config").Rows(0)("LogoImage").ToString
        lblDirectoryTitle.Text = dsDirectory1.Tables("Config").Rows(0)("DirectoryTitle").ToString
        lblDirectoryTitle.ForeColor = System.Drawing.Color.FromName(dsDirectory1.Tables("Config").Rows(0)("DirectoryTitleColor").ToString)
    End Sub
End Class
