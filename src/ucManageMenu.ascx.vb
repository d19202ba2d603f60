' Menu for the management pages, where each click handler hands the request over on the server to
' the page for people, departments, vendors, vendor types or configuration, leaving the browser's
' URL unchanged. The handlers have no Handles clause, so they must be wired up elsewhere.
Partial Class ucManageMenu
    Inherits System.Web.UI.UserControl

    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub
    Private Sub cmdPeople_Click(sender As Object, e As System.EventArgs)
        Server.Transfer("ManagePeople.aspx")
    End Sub

    Private Sub cmdDepartments_Click(sender As Object, e As System.EventArgs)
        Server.Transfer("ManageDepts.aspx")
    End Sub

    Private Sub cmdVendors_Click(sender As Object, e As System.EventArgs)
        Server.Transfer("ManageVendors.aspx")
    End Sub
    Private Sub cmdVendorTypes_Click(sender As Object, e As System.EventArgs)
        Server.Transfer("ManageVendorTypes.aspx")
    End Sub
    Private Sub cmdConfig_Click(sender As Object, e As System.EventArgs)
        Server.Transfer("ManageConfig.aspx")
    End Sub
End Class
