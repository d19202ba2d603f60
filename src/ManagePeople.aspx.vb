' Edits the People table of dsDirectory1 through a list box and a set of text boxes. Page_Load
' looks up the selected row into DR on every request, and the select, undo and save handlers then
' work on that row. The enabled state of cmdNew serves as the mode flag: when it is disabled,
' cmdSave_Click adds a new row instead of updating DR. Each save or delete calls SaveData, rebinds
' the list and clears the fields.
Partial Class ManagePeople
    Inherits ManageBasePage
    Dim dvPeople As New DataView
    Dim TableName As String = "People"
    ''' <summary>
    ''' Row being edited. Its value does not last between requests, so Page_Load sets it again each
    ''' time from the list selection.
    ''' </summary>
    Dim DR As DataRow

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Page.IsPostBack = False Then
            RefreshList()
        End If

        ' Page_Load runs before control event handlers, so DR already holds the newly chosen row
        ' when lbList_SelectedIndexChanged calls ShowRecord. Rows.Find searches the primary key,
        ' so that key must match the PeopleID values in the list.
        If lbList.SelectedValue <> "" Then
            DR = dsDirectory1.Tables(TableName).Rows.Find(lbList.SelectedValue)
        End If

        ' If the user cancels the dialog, the script returns false and no delete postback is sent.
        cmdDelete.Attributes.Add("onclick", "return confirm('Are you sure you wish to DELETE this record?');")

        SetFocus(txtFirstName)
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
        If txtFirstName.Text = "" Or txtLastName.Text = "" Then
            lblMessage.Text = "First Name and Last Name are Required Fields"
            lblMessage.Visible = True
            Exit Sub
        End If

        ' A disabled cmdNew means New was pressed or a save or delete just finished, so a fresh
        ' row is built rather than overwriting DR.
        If Not cmdNew.Enabled Then
            DR = dsDirectory1.Tables(TableName).NewRow()
        End If

        ' For example, Ann and Lee give the list text "Ann Lee".
        DR("FullName") = txtFirstName.Text & " " & txtLastName.Text
        DR("FirstName") = txtFirstName.Text
        DR("LastName") = txtLastName.Text
        DR("Title") = txtTitle.Text
        DR("Location") = txtLocation.Text
        DR("Phone") = txtPhone.Text
        DR("Extension") = txtExtension.Text
        DR("Cell") = txtCell.Text
        DR("Email") = txtEmail.Text

        If Not cmdNew.Enabled Then
            dsDirectory1.Tables(TableName).Rows.Add(DR)
        End If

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
        ' Delete only marks the row as deleted, and SaveData runs next.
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

    Private Sub RefreshList()
        dvPeople.Table = dsDirectory1.Tables(TableName)
        ' Sorted by last name then first name, while the displayed text puts the first name first.
        dvPeople.Sort = "LastName, FirstName"

        lbList.DataSource = dvPeople
        lbList.DataTextField = "FullName"
        lbList.DataValueField = "PeopleID"

        lbList.DataBind()
    End Sub

    ''' <summary>
    ''' Reads from the DR found in Page_Load, so cmdUndo_Click discards unsaved edits by reloading
    ''' the row's stored values.
    ''' </summary>
    Private Sub ShowRecord()
        txtFirstName.Text = DR("FirstName")
        txtLastName.Text = DR("LastName")
        txtTitle.Text = DR("Title")
        txtLocation.Text = DR("Location")
        txtPhone.Text = DR("Phone")
        txtExtension.Text = DR("Extension")
        txtCell.Text = DR("Cell")
        txtEmail.Text = DR("Email")

        cmdNew.Enabled = True
        cmdDelete.Enabled = True
        cmdSave.Enabled = True
        cmdUndo.Enabled = True
    End Sub

    Private Sub ClearFields()
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtTitle.Text = ""
        txtLocation.Text = ""
        txtPhone.Text = ""
        txtExtension.Text = ""
        txtCell.Text = ""
        txtEmail.Text = ""
    End Sub
End Class
