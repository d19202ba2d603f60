' Maintains the Links table of dsDirectory1 through a list box and text boxes for the name, URL
' and description, using the same request flow as the department page. Page_Load finds the
' selected row and stores it in DR, the handlers edit or create that row, and then SaveData is
' called and RefreshList rebinds the list. When cmdNew is disabled, the next save adds a row; when
' it is enabled, the save updates the selected one.
Partial Public Class ManageLinks
  Inherits ManageBasePage

    Protected WithEvents UcHeader1 As Global.ucHeader
    Protected WithEvents UcManageMenu1 As Global.ucManageMenu
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lbList As Global.System.Web.UI.WebControls.ListBox
    Protected WithEvents lbl As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtLinkName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label3 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtURL As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents Label4 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtDescription As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents cmdNew As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdDelete As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdUndo As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UcFooter1 As Global.ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Dim dvLinks As New DataView
    Dim TableName As String = "Links"
    ''' <summary>
    ''' Empty at the start of each request until Page_Load finds the selected row or cmdSave_Click
    ''' creates one.
    ''' </summary>
    Dim DR As DataRow

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Later postbacks keep the list items and the selection from view state, so the list is
        ' bound only once.
        If Not Page.IsPostBack Then
            Call RefreshList()
        End If

        ' DR is found again on every request, before any click handler runs. Find needs LinkID as
        ' the primary key.
        If lbList.SelectedValue <> "" Then DR = dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue)
      ' Cancelling the browser confirm stops the postback, so the delete handler does not run.
      cmdDelete.Attributes.Add("onclick", "return confirm('Are you sure you wish to DELETE this record?');")

        Call SetFocus(txtLinkName)
        lblMessage.Visible = False
    End Sub

    ''' <summary>
    ''' Clearing the selection stops Page_Load from filling DR on the next request, and the disabled
    ''' cmdNew marks the next save as an insert.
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
        ' Both the name and the URL must be non-empty; the description may be blank.
        If txtLinkName.Text = "" Or txtURL.Text = "" Then
            lblMessage.Text = "Link Name and URL are Required Fields"
            lblMessage.Visible = True
            Exit Sub
        End If

        ' With cmdNew disabled a new row is built; otherwise the assignments below change the row
        ' selected in the list.
        If cmdNew.Enabled = False Then DR = dsDirectory1.Tables(TableName).NewRow
        DR("LinkName") = txtLinkName.Text
        DR("URL") = txtURL.Text
        DR("Description") = txtDescription.Text
        ' Only a newly built row is added; an edited row already belongs to the table.
        If cmdNew.Enabled = False Then dsDirectory1.Tables(TableName).Rows.Add(DR)
        Call SaveData(Me)

        ' After a save the page returns to insert mode with empty fields.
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
    ''' Restores the text boxes from DR's stored values, discarding unsaved edits.
    ''' </summary>
    Private Sub cmdUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUndo.Click
        Call ShowRecord()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' The row is marked deleted, and the rebind below omits it because a DataView shows only
        ' current rows by default.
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
        ' Items appear sorted by link name, and their values are the LinkID keys that Page_Load
        ' looks up.
        dvLinks.Table = dsDirectory1.Tables(TableName)
        dvLinks.Sort = "LinkName"
        lbList.DataSource = dvLinks
        lbList.DataTextField = "LinkName"
        lbList.DataValueField = "LinkID"
        lbList.DataBind()
    End Sub

    ''' <summary>
    ''' Enabling cmdNew puts the page in edit mode, so Save updates this row.
    ''' </summary>
    Private Sub ShowRecord()
      txtLinkName.Text = DR("LinkName")
      txtURL.Text = DR("URL")
      txtDescription.Text = DR("Description")
      cmdNew.Enabled = True
      cmdDelete.Enabled = True
      cmdSave.Enabled = True
      cmdUndo.Enabled = True
    End Sub

    Private Sub ClearFields()
      txtLinkName.Text = ""
      txtURL.Text = ""
      txtDescription.Text = ""
    End Sub

End Class
