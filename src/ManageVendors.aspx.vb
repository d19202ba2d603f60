' Lets a user list, add, edit and delete vendor rows in the Vendors table of dsDirectory1,
' choosing each vendor's type from the VendorTypes table. The list box shows vendors sorted by
' company name and uses VendorID as each item's value. On every request, Page_Load looks up the
' selected row into DR before any button handler runs, so the handlers work on that row. The
' enabled state of cmdNew doubles as the mode flag: when it is disabled a save creates a row,
' otherwise a save edits DR. After a save or delete, SaveData(Me) is called and the list is bound
' again.
Imports System.Web.UI.WebControls

Public Class ManageVendors
    Inherits ManageBasePage
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents UcHeader1 As Global.ucHeader
    Protected WithEvents UcManageMenu1 As Global.ucManageMenu
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lbList As Global.System.Web.UI.WebControls.ListBox
    Protected WithEvents lbl As Global.System.Web.UI.WebControls.Label
    Protected WithEvents ddlVendorTypes As Global.System.Web.UI.WebControls.DropDownList
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtCompanyName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtPhone As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtWebsite As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtFullAddress As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label2 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents Label7 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents cmdNew As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdDelete As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdUndo As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UcFooter1 As Global.ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' These fields live only for one request, so DR must be looked up again on each postback
    ''' rather than kept from the previous one.
    ''' </summary>
    Dim dvVendors As DataView = New DataView
    Dim TableName As String = "Vendors"
    Dim DR As DataRow

    Protected ReadOnly Property Profile() As Global.System.Web.Profile.DefaultProfile
        Get
            Return CType(Me.Context.Profile, Global.System.Web.Profile.DefaultProfile)
        End Get
    End Property

    Protected ReadOnly Property ApplicationInstance() As Global.[Global]
        Get
            Return CType(Me.Context.ApplicationInstance, Global.[Global])
        End Get
    End Property

#Region "General Routines"

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.Page.IsPostBack = False Then
            RefreshList()

            ' The Unchanged row-state filter leaves out type rows that are added or modified but
            ' not yet accepted.
            ddlVendorTypes.DataSource = New DataView(dsDirectory1.Tables("VendorTypes"), "", "TypeName", DataViewRowState.Unchanged)
            ddlVendorTypes.DataTextField = "TypeName"
            ddlVendorTypes.DataValueField = "VendorTypeID"
            ddlVendorTypes.DataBind()
            ' The blank item sits at index 0 with value "0", so ClearFields can reset to it, and
            ' saving with no type chosen stores Val("0") = 0.
            ddlVendorTypes.Items.Insert(0, New ListItem("", "0"))
            ddlVendorTypes.SelectedIndex = 0
        End If
        ' Rows.Find searches by the table's primary key. It uses the value posted back from the
        ' list, so the click handlers and ShowRecord see the row the user picked.
        If lbList.SelectedValue <> "" Then
            DR = dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue)
        End If

        ' If the user cancels the browser prompt, the script returns false and the delete postback
        ' is not sent.
        cmdDelete.Attributes.Add("onclick", "return confirm('Are you sure you wish to DELETE this record?');")

        Me.SetFocus(txtCompanyName)
        lblMessage.Visible = False
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearFields()
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        cmdUndo.Enabled = False
        lbList.ClearSelection()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtCompanyName.Text = "" Then
            lblMessage.Text = "Company Name is a Required Field"
            lblMessage.Visible = True
            Exit Sub
        End If
        ' A disabled cmdNew means new-record mode, set by cmdNew_Click and left in place after a
        ' save or delete. ShowRecord enables cmdNew, so a save after picking a vendor overwrites
        ' DR in place.
        If cmdNew.Enabled = False Then
            DR = dsDirectory1.Tables(TableName).NewRow
        End If

        ' Val turns the selected value into a number. Text that is not numeric gives 0.
        DR("VendorTypeID") = Val(ddlVendorTypes.SelectedValue)
        DR("CompanyName") = txtCompanyName.Text
        DR("Phone") = txtPhone.Text
        DR("Website") = txtWebsite.Text
        DR("FullAddress") = txtFullAddress.Text

        ' The new row is added only after every column is filled, so it enters the table complete.
        If cmdNew.Enabled = False Then
            dsDirectory1.Tables(TableName).Rows.Add(DR)
        End If

        SaveData(Me)
        ' Puts the form back into new-record mode, so the next save creates another row.
        cmdNew.Enabled = False
        cmdSave.Enabled = True
        cmdDelete.Enabled = False
        cmdUndo.Enabled = False

        RefreshList()
        ClearFields()
    End Sub

    Private Sub lbList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbList.SelectedIndexChanged
        ShowRecord()
    End Sub

    Private Sub cmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        ShowRecord()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue).Delete()
        SaveData(Me)
        RefreshList()
        lbList.ClearSelection()
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        cmdUndo.Enabled = False
        ClearFields()
    End Sub

    ''' <summary>
    ''' Binding the list to VendorID is what lets Page_Load find the row again from the selected
    ''' value.
    ''' </summary>
    Private Sub RefreshList()
        dvVendors.Table = dsDirectory1.Tables(TableName)
        dvVendors.Sort = "CompanyName"
        lbList.DataSource = dvVendors
        lbList.DataTextField = "CompanyName"
        lbList.DataValueField = "VendorID"
        lbList.DataBind()
    End Sub

    ''' <summary>
    ''' Copies DR into the form and enables all four buttons, which switches the form to edit mode.
    ''' Used by Undo, it reloads the stored values and discards any edits typed into the boxes.
    ''' </summary>
    Private Sub ShowRecord()
        ddlVendorTypes.SelectedValue = DR.Item("VendorTypeID")
        txtCompanyName.Text = DR.Item("CompanyName")
        txtWebsite.Text = DR.Item("Website")
        txtPhone.Text = DR.Item("Phone")
        txtFullAddress.Text = DR.Item("FullAddress")
        cmdNew.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = True
        cmdUndo.Enabled = True
    End Sub

    Private Sub ClearFields()
        ' Index 0 is the blank entry that Page_Load inserted.
        ddlVendorTypes.SelectedIndex = 0
        txtCompanyName.Text = ""
        txtWebsite.Text = ""
        txtPhone.Text = ""
        txtFullAddress.Text = ""
    End Sub

#End Region

End Class
