' Lets a user browse, add, edit and delete rows of the Departments table in dsDirectory1 through a
' list box and a set of text boxes. On every request Page_Load finds the selected row and stores
' it in DR. The click handlers then read or write DR, call SaveData and rebind the list with
' RefreshList. The Enabled state of cmdNew doubles as the mode flag: False means the next save
' inserts a new row, and True means it edits the row picked in the list.
Partial Public Class ManageDepts
  Inherits ManageBasePage

    Protected WithEvents UcHeader1 As Global.ucHeader
    Protected WithEvents UcManageMenu1 As Global.ucManageMenu
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lbList As Global.System.Web.UI.WebControls.ListBox
    Protected WithEvents lbl As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtDeptName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtLocation As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtPhone As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label5 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtExtension As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label6 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtDeptHead As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents cmdNew As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdDelete As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdUndo As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UcFooter1 As Global.ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Dim dvDepts As New DataView
    Dim TableName As String = "Departments"
    ''' <summary>
    ''' Row being shown or edited; as a page field it starts empty on each request until Page_Load
    ''' or cmdSave_Click sets it.
    ''' </summary>
    Dim DR As DataRow

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is bound only on the first request; on postbacks its items come back from view
        ' state, so SelectedValue still holds the user's pick.
        If Not Page.IsPostBack Then
            Call RefreshList()
        End If

        ' Page fields are rebuilt on every request, so the selected row is looked up again here.
        ' Load runs before the button and list events, and they all rely on DR. Find needs DeptID
        ' to be the table's primary key.
        If lbList.SelectedValue <> "" Then DR = dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue)
      ' Returning false from confirm on Cancel stops the postback, so cmdDelete_Click does not
      ' run.
      cmdDelete.Attributes.Add("onclick", "return confirm('Are you sure you wish to DELETE this record?');")

        Call SetFocus(txtDeptName)
        ' Hidden on each request so a validation message appears only on the response that raised
        ' it.
        lblMessage.Visible = False
    End Sub

    ''' <summary>
    ''' Disabling cmdNew puts the page in insert mode for the next save, and clearing the selection
    ''' stops Page_Load from loading an old row into DR.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Call ClearFields()
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        cmdUndo.Enabled = False
        lbList.ClearSelection()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If txtDeptName.Text = "" Then
            lblMessage.Text = "Department Name is a Required Field"
            lblMessage.Visible = True
            Exit Sub
        End If

        ' In insert mode a fresh row replaces DR; otherwise DR is the row Page_Load found for the
        ' selected DeptID, and the lines below edit it in place.
        If cmdNew.Enabled = False Then DR = dsDirectory1.Tables(TableName).NewRow
        DR("DeptName") = txtDeptName.Text
      DR("DeptHead") = txtDeptHead.Text
      DR("Phone") = txtPhone.Text
      DR("Extension") = txtExtension.Text
      DR("Location") = txtLocation.Text

        ' A new row is added only after its fields are filled; an edited row is already in the
        ' table.
        If cmdNew.Enabled = False Then dsDirectory1.Tables(TableName).Rows.Add(DR)

        Call SaveData(Me)

        ' Leaves the page in insert mode, so another save without a list pick adds another
        ' department.
        cmdNew.Enabled = False
        cmdSave.Enabled = True
        cmdDelete.Enabled = False
        cmdUndo.Enabled = False
        
        Call RefreshList()
      Call ClearFields()

    End Sub

    Private Sub lbList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbList.SelectedIndexChanged
        Call ShowRecord()
    End Sub

    ''' <summary>
    ''' DR still holds the stored values, so this discards any unsaved edits in the text boxes.
    ''' </summary>
    Private Sub cmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        Call ShowRecord()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Delete only marks the row; RefreshList leaves it out because a DataView shows current
        ' rows by default.
        dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue).Delete()
      Call SaveData(Me)

        Call RefreshList()

        lbList.ClearSelection()
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        cmdUndo.Enabled = False
      Call ClearFields()
    End Sub

    Private Sub RefreshList()
        ' Items are sorted by name, for example Accounting before Sales, and each value is the
        ' DeptID that Page_Load passes to Rows.Find.
        dvDepts.Table = dsDirectory1.Tables(TableName)
        dvDepts.Sort = "DeptName"
        lbList.DataSource = dvDepts
        lbList.DataTextField = "DeptName"
        lbList.DataValueField = "DeptID"
        lbList.DataBind()
    End Sub

    ''' <summary>
    ''' Enabling cmdNew switches to edit mode, so the next save updates DR instead of adding a row.
    ''' </summary>
    Private Sub ShowRecord()
      txtDeptName.Text = DR("DeptName")
      txtDeptHead.Text = DR("DeptHead")
      txtLocation.Text = DR("Location")
      txtPhone.Text = DR("Phone")
      txtExtension.Text = DR("Extension")

        cmdNew.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = True
        cmdUndo.Enabled = True
    End Sub

    Private Sub ClearFields()
      txtDeptName.Text = ""
      txtDeptHead.Text = ""
      txtLocation.Text = ""
      txtPhone.Text = ""
      txtExtension.Text = ""
    End Sub


End Class
