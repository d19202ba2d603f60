Imports System.Web.UI

Public Class Login
    Inherits System.Web.UI.Page

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Page.SetFocus(Me.txtPassword)
        If Me.Page.IsPostBack Then
            ' The form posts back to this page, and each postback checks the typed password
            ' against the stored AdminPassword value. A match sets the admin session flag and
            ' redirects.
            If PasswordMatches(Me.txtPassword.Text, dsDirectory1.Tables("Config").Rows(0)("AdminPassword").ToString()) Then
                Session("LoggedAsAdmin") = True
                Me.Response.Redirect("ManagePeople.aspx")
            Else
                Me.lblInvalidPassword.Visible = True
            End If
        End If
    End Sub

End Class
