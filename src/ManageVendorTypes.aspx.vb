' Edits the VendorTypes table in the shared modCommon.dsDirectory1 dataset through a list bound to
' a TypeName-sorted view, with VendorTypeID as each item's value. Each load finds the selected row
' by key into DR before click handlers run, so ShowRecord, Undo and Save act on it. A disabled
' cmdNew marks add mode, where Save appends a new row instead of updating DR, and saves and
' deletes return the buttons to that mode. Delete needs a browser confirm and is refused while a
' Vendors row uses the type. Changes go through SaveData(Me), then the list is rebound.
Partial Public Class ManageVendorTypes
    Inherits ManageBasePage

    Protected WithEvents UcHeader1 As Global.ucHeader
    Protected WithEvents UcManageMenu1 As Global.ucManageMenu
    Protected WithEvents Label1 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lblMessage As Global.System.Web.UI.WebControls.Label
    Protected WithEvents lbList As Global.System.Web.UI.WebControls.ListBox
    Protected WithEvents lbl As Global.System.Web.UI.WebControls.Label
    Protected WithEvents txtTypeName As Global.System.Web.UI.WebControls.TextBox
    Protected WithEvents cmdNew As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdDelete As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdSave As Global.System.Web.UI.WebControls.Button
    Protected WithEvents cmdUndo As Global.System.Web.UI.WebControls.Button
    Protected WithEvents Label12 As Global.System.Web.UI.WebControls.Label
    Protected WithEvents UcFooter1 As Global.ucFooter
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Dim dvVendorTypes As New DataView
    Dim TableName As String = "VendorTypes"
    Dim DR As DataRow

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not Page.IsPostBack Then
            RefreshList()
        End If

        If lbList.SelectedValue <> "" Then
            DR = modCommon.dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue)
        End If

        cmdDelete.Attributes.Add("onclick", "return confirm('Are you sure you wish to DELETE this record?');")

        SetFocus(txtTypeName)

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
        If txtTypeName.Text = "" Then
            lblMessage.Text = "Vendor Type Name is a Required Field"
            lblMessage.Visible = True
            Exit Sub
        End If

        If Not cmdNew.Enabled Then DR = modCommon.dsDirectory1.Tables(TableName).NewRow
        DR("TypeName") = txtTypeName.Text
        If Not cmdNew.Enabled Then modCommon.dsDirectory1.Tables(TableName).Rows.Add(DR)

        SaveData(Me)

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
        Dim DRs() As DataRow
        DRs = modCommon.dsDirectory1.Tables("Vendors").Select("VendorTypeID = " & lbList.SelectedValue)
        If DRs.GetUpperBound(0) > -1 Then
            lblMessage.Text = "Can't delete a Vendor Type that is being used by a Vendor record."
            lblMessage.Visible = True
        Else
            modCommon.dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue).Delete()
            SaveData(Me)
            RefreshList()
            lbList.ClearSelection()
            cmdNew.Enabled = False
            cmdDelete.Enabled = False
            cmdSave.Enabled = True
            cmdUndo.Enabled = False
            ClearFields()
        End If
    End Sub

    Private Sub RefreshList()
        dvVendorTypes.Table = modCommon.dsDirectory1.Tables(TableName)
        dvVendorTypes.Sort = "TypeName"
        lbList.DataSource = dvVendorTypes
        lbList.DataTextField = "TypeName"
        lbList.DataValueField = "VendorTypeID"
        lbList.DataBind()
    End Sub

    Private Sub ShowRecord()
        txtTypeName.Text = CStr(DR("TypeName"))
        cmdNew.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = True
        cmdUndo.Enabled = True
    End Sub

    Private Sub ClearFields()
        txtTypeName.Text = ""
    End Sub
End Class
