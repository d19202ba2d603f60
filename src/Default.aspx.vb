' Serves the directory's front page: four grids (people, departments, links, vendors) filled from
' tables of dsDirectory1, and a toolbar that switches which grid is visible. On the first load,
' Page_Load reads the Config row to decide which toolbar buttons show and which grid opens. It
' then binds every grid and the vendor-type filter list. Later requests rebind only through the
' sort, filter and toolbar handlers. The Show methods keep toolbar selection and grid visibility
' in step, and Page_PreRender then shows the empty-grid message for the visible grid.
Imports System
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI.WebControls
Imports Infragistics.WebUI.UltraWebToolbar

Public Class _Default
    Inherits System.Web.UI.Page

    Protected WithEvents UcHeader1 As ucHeader
    Protected WithEvents Menu1 As Global.Infragistics.WebUI.UltraWebToolbar.UltraWebToolbar
    Protected WithEvents cmdManage As Global.System.Web.UI.WebControls.LinkButton
    Protected WithEvents dgPeople As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents dgDepts As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents dgLinks As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents lblShow As Global.System.Web.UI.WebControls.Label
    Protected WithEvents ddlVendorTypes As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents dgVendors As Global.System.Web.UI.WebControls.DataGrid
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UcFooter1 As ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' A new page instance is created for each request, so these views start empty every time; each
    ''' handler reattaches its view to the table before sorting or filtering.
    ''' </summary>
    Dim dvPeople As New DataView
    Dim dvDepts As New DataView
    Dim dvVendors As New DataView
    Dim dvVendorTypes As New DataView
    Dim dvLinks As New DataView
    ''' <summary>
    ''' Shared scratch row that holds the Config row during Page_Load and the looked-up vendor type
    ''' during dgVendors_ItemDataBound.
    ''' </summary>
    Dim DR As DataRow

#Region " Web Form Designer Generated Code "

    'This call is required by the Web Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

    End Sub

    Protected WithEvents UltraWebToolbar1 As Global.Infragistics.WebUI.UltraWebToolbar.UltraWebToolbar


    'NOTE: The following procedure is required by the Web Form Designer
    'DO NOT MODIFY IT WITH THE CODE EDITOR
    Private Sub Page_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Init
        'CODEGEN: This method call is required by the Web Form Designer
        'Do not modify it using the code editor.
        InitializeComponent()
    End Sub

#End Region

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All setup below runs only on the first request; postbacks do no binding here and depend
        ' on the sort, filter and toolbar handlers to rebind.
        If Page.IsPostBack = False Then

            'check to see if a database file is configured
            If DatabaseFile = "" Then
                'simply redirect the user to the error page
                Response.Redirect("~/help/errorpages/DataAccessDenied.htm")
            End If

            'reset this value when loading the front end
            Session("LoggedAsAdmin") = Nothing

            ' The Config table must have at least one row, otherwise Rows(0) throws.
            DR = dsDirectory1.Tables("Config").Rows(0)

            'Show menu items based on config file
            Dim tbButton As TBarButton = Me.Menu1.Items(0)
            ' Items 0 to 3 must stay in the order People, Departments, Links, Vendors, because the
            ' Show methods select by the same positions; the column values are converted to
            ' Boolean implicitly.
            tbButton.Visible = DR("ShowPeople")

            tbButton = Menu1.Items(1)
            tbButton.Visible = DR("ShowDepts")

            tbButton = Menu1.Items(2)
            tbButton.Visible = DR("ShowLinks")

            tbButton = Menu1.Items(3)
            tbButton.Visible = DR("ShowVendors")

            ' The first enabled section opens. If ShowPeople, ShowDepts and ShowLinks are all
            ' false, vendors open even when ShowVendors is also false. For example, ShowPeople
            ' false and ShowDepts true opens the departments grid.
            If DR("ShowPeople") Then
                Call ShowPeople()
            ElseIf DR("ShowDepts") Then
                Call ShowDepartments()
            ElseIf DR("ShowLinks") Then
                Call ShowLinks()
            Else
                Call ShowVendors()
            End If

            ' All four grids are bound whatever is visible, so a later toolbar switch only changes
            ' visibility.
            dvPeople.Table = dsDirectory1.Tables("People")
            dvPeople.Sort = "LastName, FirstName"
            dgPeople.DataSource = dvPeople
            dgPeople.DataBind()

            dvDepts.Table = dsDirectory1.Tables("Departments")
            dvDepts.Sort = "DeptName"
            dgDepts.DataSource = dvDepts
            dgDepts.DataBind()

            dvLinks.Table = dsDirectory1.Tables("Links")
            dvLinks.Sort = "LinkName"
            dgLinks.DataSource = dvLinks
            dgLinks.DataBind()

            ' Only rows in the Unchanged state appear, sorted by TypeName; added or modified
            ' VendorTypes rows are left out of the list.
            dvVendorTypes = New DataView(dsDirectory1.Tables("VendorTypes"), "", "TypeName", DataViewRowState.Unchanged)
            ddlVendorTypes.DataSource = dvVendorTypes
            ddlVendorTypes.DataTextField = "TypeName"
            ddlVendorTypes.DataValueField = "VendorTypeID"
            ddlVendorTypes.DataBind()

            ' Inserted after DataBind so binding does not drop it; the value "0" is the no-filter
            ' choice that both filter branches test through index 0.
            ddlVendorTypes.Items.Insert(0, New ListItem("ALL", "0"))
            ddlVendorTypes.SelectedIndex = 0

            dvVendors.Table = dsDirectory1.Tables("Vendors")
            dvVendors.Sort = "CompanyName"
            dgVendors.DataSource = dvVendors

            ' Index 0 ("ALL") clears the filter; any other choice filters on its value, so value 3
            ' gives "VendorTypeID = 3".
            If ddlVendorTypes.SelectedIndex = 0 Then
                dvVendors.RowFilter = ""
            Else
                dvVendors.RowFilter = "VendorTypeID = " & ddlVendorTypes.SelectedValue
            End If

            dgVendors.DataBind()
        End If
        'Hide the "no records found" message
        lblMessage.Visible = False
    End Sub

    ''' <summary>
    ''' PreRender runs after Page_Load and the control event handlers, so visibility here already
    ''' reflects a toolbar click on this request; Page_Load hid lblMessage, and it comes back only
    ''' for an empty visible grid.
    ''' </summary>
    Private Sub Page_PreRender(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.PreRender
        'Show the "no records found" message
        If dgPeople.Visible And dgPeople.Items.Count = 0 Then ShowNoRecords()
        If dgDepts.Visible And dgDepts.Items.Count = 0 Then ShowNoRecords()
        If dgLinks.Visible And dgLinks.Items.Count = 0 Then ShowNoRecords()
        If dgVendors.Visible And dgVendors.Items.Count = 0 Then ShowNoRecords()
    End Sub

    Private Sub dgPeople_SortCommand(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridSortCommandEventArgs) Handles dgPeople.SortCommand
        dvPeople.Table = dsDirectory1.Tables("People")
        ' Replaces the default "LastName, FirstName" order with the clicked column's sort
        ' expression.
        dvPeople.Sort = e.SortExpression
        dgPeople.DataSource = dvPeople
        dgPeople.DataBind()
    End Sub

    Private Sub dgDepts_SortCommand(ByVal source As System.Object, ByVal e As System.Web.UI.WebControls.DataGridSortCommandEventArgs) Handles dgDepts.SortCommand
        ' Same pattern as the people grid; the default order from Page_Load was "DeptName".
        dvDepts.Table = dsDirectory1.Tables("Departments")
        dvDepts.Sort = e.SortExpression
        dgDepts.DataSource = dvDepts
        dgDepts.DataBind()
    End Sub

    Private Sub cmdManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdManage.Click
        ' Server.Transfer runs ManagePeople.aspx within this request, so the browser's address bar
        ' still shows this page.
        Server.Transfer("ManagePeople.aspx")
    End Sub

    Private Sub dgVendors_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.DataGridItemEventArgs) Handles dgVendors.ItemDataBound
        Dim ctl As HyperLink
        Dim name As String

        ' Header, footer and other row types are skipped; only data rows carry a type ID in cell 1
        ' and an address in cell 5.
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            'Get type name from Vendor Types table
            If e.Item.Cells(1).Text <> "0" Then
                ' Val turns text such as "3" into 3 for Rows.Find, which needs a primary key on
                ' VendorTypes; an ID with no matching row is shown blank, like "0".
                DR = dsDirectory1.Tables("VendorTypes").Rows.Find(Val(e.Item.Cells(1).Text))
                If DR Is Nothing Then
                    e.Item.Cells(1).Text = ""
                Else
                    e.Item.Cells(1).Text = DR("TypeName").ToString
                End If
            Else
                e.Item.Cells(1).Text = ""
            End If

            ' The template's hlAddress link shows the raw address from cell 5 and opens in a new
            ' window.
            ctl = e.Item.FindControl("hlAddress")
            ctl.Target = "_blank"
            ctl.Text = e.Item.Cells(5).Text

            ' HtmlDecode first turns entities such as "&amp;" back into "&", so they are not
            ' URL-encoded a second time.
            name = Trim(e.Item.Cells(5).Text)
            ' The address is URL-encoded, so spaces become "+". For example, "12 Main St" gives the
            ' query string q=12+Main+St.
            ctl.NavigateUrl = "http://maps.google.com/maps?q=" & Server.UrlEncode(Server.HtmlDecode(name))

        End If
    End Sub

    Private Sub ddlVendorTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlVendorTypes.SelectedIndexChanged
        ' The view is rebuilt and resorted by CompanyName before the filter is applied, matching
        ' the first-load setup in Page_Load.
        dvVendors.Table = dsDirectory1.Tables("Vendors")
        dvVendors.Sort = "CompanyName"
        dgVendors.DataSource = dvVendors

        If ddlVendorTypes.SelectedIndex = 0 Then
            dvVendors.RowFilter = ""
        Else
            dvVendors.RowFilter = "VendorTypeID = " & ddlVendorTypes.SelectedValue
        End If

        dgVendors.DataBind()
    End Sub

    Private Sub Menu1_ButtonClicked(ByVal sender As Object, ByVal be As Infragistics.WebUI.UltraWebToolbar.ButtonEvent) Handles Menu1.ButtonClicked
        ' Keys must match the toolbar buttons' Key values; a button with any other key changes
        ' nothing.
        If be.Button.Key = "Employees" Then ShowPeople()
        If be.Button.Key = "Departments" Then ShowDepartments()
        If be.Button.Key = "Links" Then ShowLinks()
        If be.Button.Key = "Vendors" Then ShowVendors()
    End Sub

    ''' <summary>
    ''' Each Show method sets all four toolbar items and all six controls, so a call fully replaces
    ''' the previous view; the item positions must match those used in Page_Load.
    ''' </summary>
    Private Sub ShowPeople()
        'Show the People grid and hide others
        Menu1.Items(0).selected = True
        Menu1.Items(1).selected = False
        Menu1.Items(2).selected = False
        Menu1.Items(3).selected = False

        dgPeople.Visible = True
        dgDepts.Visible = False
        dgLinks.Visible = False
        ddlVendorTypes.Visible = False
        lblShow.Visible = False
        dgVendors.Visible = False
    End Sub

    Private Sub ShowDepartments()
        'Show the Departments grid and hide others
        Menu1.Items(0).selected = False
        Menu1.Items(1).selected = True
        Menu1.Items(2).selected = False
        Menu1.Items(3).selected = False

        dgPeople.Visible = False
        dgDepts.Visible = True
        dgLinks.Visible = False
        ddlVendorTypes.Visible = False
        lblShow.Visible = False
        dgVendors.Visible = False
    End Sub

    Private Sub ShowLinks()
        'Show the Links grid and hide others
        Menu1.Items(0).selected = False
        Menu1.Items(1).selected = False
        Menu1.Items(2).selected = True
        Menu1.Items(3).selected = False

        dgPeople.Visible = False
        dgDepts.Visible = False
        dgLinks.Visible = True
        ddlVendorTypes.Visible = False
        lblShow.Visible = False
        dgVendors.Visible = False
    End Sub

    Private Sub ShowVendors()
        'Show the Vendors grid and hide others
        Menu1.Items(0).selected = False
        Menu1.Items(1).selected = False
        Menu1.Items(2).selected = False
        Menu1.Items(3).selected = True

        dgPeople.Visible = False
        dgDepts.Visible = False
        dgLinks.Visible = False
        ' Only the vendor view shows the type filter and its label.
        ddlVendorTypes.Visible = True
        lblShow.Visible = True
        dgVendors.Visible = True
    End Sub

    Private Sub ShowNoRecords()
        ' Page_PreRender may call this more than once on one request when several checks match; it
        ' sets the same text each time.
        lblMessage.Text = "No records exist.  Click 'Manage' in the upper right to add records"
        lblMessage.Visible = True
    End Sub

End Class
