Imports System.Web.UI

''' <summary>
''' Admin page for the directory's single settings row: fields are loaded from the row before
''' rendering and written back to it on save.
''' </summary>
Public Class ManageConfig
    Inherits ManageBasePage
    Private TableName As String = "Config"
    ''' <summary>
    ''' Row 0 of the Config table, looked up again on every request, since page fields do not
    ''' survive between requests.
    ''' </summary>
    Private DR As DataRow

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFocus(Me.txtDirectoryTitle)

        ' Requires the Config table to hold at least one row; this row is the only one read or
        ' written.
        DR = dsDirectory1.Tables(TableName).Rows(0)

        ' The colour list is built only on the first request; on postbacks the dropdown relies on
        ' view state to keep its items.
        If Not Page.IsPostBack Then
            FillColorDropDown()
        End If

    End Sub

    ''' <summary>
    ''' Runs after the click handlers, so the controls show the row as the handler left it: edited
    ''' values after a save, or re-read values after a reload.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.PreRender

        txtDirectoryTitle.Text = CStr(DR("DirectoryTitle"))
        ' The stored colour must be one of the names added in FillColorDropDown, or setting
        ' SelectedValue throws.
        ddlColors.SelectedValue = CStr(DR("DirectoryTitleColor"))
        txtLogoImage.Text = CStr(DR("LogoImage"))


        cbShowPeople.Checked = CBool(DR("ShowPeople"))
        cbShowDepts.Checked = CBool(DR("ShowDepts"))
        cbShowVendors.Checked = CBool(DR("ShowVendors"))
        cbShowLinks.Checked = CBool(DR("ShowLinks"))

    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdSave.Click

        ' The save is refused when all four directory checkboxes are cleared, so the row always
        ' keeps at least one directory shown.
        If Not cbShowPeople.Checked And Not cbShowDepts.Checked And Not _
            cbShowLinks.Checked And Not cbShowVendors.Checked Then
            lblMessage.Text = "Changes not saved.  You must show at least one directory."
            lblMessage.Visible = True
        Else

            lblMessage.Visible = False

            DR("DirectoryTitle") = txtDirectoryTitle.Text

            DR("DirectoryTitleColor") = ddlColors.SelectedValue
            DR("LogoImage") = txtLogoImage.Text
            ' An empty password box leaves the stored hash unchanged; only a typed value replaces
            ' it.
            If txtAdminPassword.Text.Length > 0 Then
                DR("AdminPassword") = HashPassword(txtAdminPassword.Text)
            End If

            DR("ShowPeople") = cbShowPeople.Checked
            DR("ShowDepts") = cbShowDepts.Checked
            DR("ShowVendors") = cbShowVendors.Checked
            DR("ShowLinks") = cbShowLinks.Checked

            SaveData(Me)

        End If

    End Sub

    ''' <summary>
    ''' Hard-coded colour names; stored DirectoryTitleColor values must match one of these exactly.
    ''' </summary>
    Private Sub FillColorDropDown()
        ddlColors.Items.Add("Aqua")
        ddlColors.Items.Add("AquaMarine")
        ddlColors.Items.Add("Black")
        ddlColors.Items.Add("Blue")
        ddlColors.Items.Add("BlueViolet")
        ddlColors.Items.Add("Brown")
        ddlColors.Items.Add("Chocolate")
        ddlColors.Items.Add("Coral")
        ddlColors.Items.Add("Crimson")
        ddlColors.Items.Add("DarkBlue")
        ddlColors.Items.Add("DarkCyan")
        ddlColors.Items.Add("DarkGray")
        ddlColors.Items.Add("DarkGreen")
        ddlColors.Items.Add("DarkOliveGreen")
        ddlColors.Items.Add("DarkOrange")
        ddlColors.Items.Add("DarkRed")
        ddlColors.Items.Add("DeepPink")
        ddlColors.Items.Add("DeepSkyBlue")
        ddlColors.Items.Add("ForestGreen")
        ddlColors.Items.Add("Gold")
        ddlColors.Items.Add("Gray")
        ddlColors.Items.Add("Green")
        ddlColors.Items.Add("GreenYellow")
        ddlColors.Items.Add("Magenta")
        ddlColors.Items.Add("Maroon")
        ddlColors.Items.Add("MediumBlue")
        ddlColors.Items.Add("MediumPurple")
        ddlColors.Items.Add("MidnightBlue")
        ddlColors.Items.Add("Navy")
        ddlColors.Items.Add("Olive")
        ddlColors.Items.Add("Orange")
        ddlColors.Items.Add("OrangeRed")
        ddlColors.Items.Add("Plum")
        ddlColors.Items.Add("Purple")
        ddlColors.Items.Add("Red")
        ddlColors.Items.Add("RosyBrown")
        ddlColors.Items.Add("RoyalBlue")
        ddlColors.Items.Add("SandyBrown")
        ddlColors.Items.Add("SeaGreen")
        ddlColors.Items.Add("Silver")
        ddlColors.Items.Add("SkyBlue")
        ddlColors.Items.Add("SlateGray")
        ddlColors.Items.Add("SteelBlue")
        ddlColors.Items.Add("Tomato")
        ddlColors.Items.Add("Violet")
        ddlColors.Items.Add("Yellow")
        ddlColors.Items.Add("YellowGreen")
    End Sub

    Protected Sub cmdReload_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdReload.Click
        ' DR is re-read after GetData so PreRender fills the controls from the reloaded row, not
        ' the previous one.
        GetData()
        DR = dsDirectory1.Tables(TableName).Rows(0)
    End Sub

End Class
