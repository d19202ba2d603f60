Imports System.Data

Public Class ManageBasePage
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Redirect to login if not logged in and an admin password exists
        'The login page will transfer back to this page on successful login (Session("LoggedAsAdmin") = True)

        Dim dr As DataRow = dsDirectory1.Tables("Config").Rows(0)
        ' Turns a null password into an empty string so the check below treats it as no password.
        If Convert.IsDBNull(dr("AdminPassword")) Then
            dr("AdminPassword") = ""
        End If

        If Session("LoggedAsAdmin") Is Nothing And dr("AdminPassword") <> "" Then
            Server.Transfer("Login.aspx")
        End If
    End Sub
End Class
