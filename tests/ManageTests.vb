''' <summary>
''' Administration: the login gate, the five list pages, the settings page, and that every change
''' is in the database file.
''' </summary>
Public Class ManageTests

    ''' <summary>
    ''' Picks a list entry by its text the way the AutoPostBack list box does, posting the entry's
    ''' option value with an empty event argument. The same Browser comes back, now holding that
    ''' record's form.
    ''' </summary>
    Private Shared Function Choose(page As Browser, text As String) As Browser
        Return page.PostBack("lbList", "", "lbList=" & page.OptionValue("lbList", text))
    End Function

    ''' <summary>
    ''' A button counts as enabled when its tag lacks a disabled attribute. Browser.FormFields also
    ''' leaves such inputs out of a post.
    ''' </summary>
    Private Shared Function Enabled(page As Browser, button As String) As Boolean
        Return Not page.Tag("input", button).Contains("disabled=")
    End Function

    ''' <summary>
    ''' A list page opens, and returns after Save and Delete, with only Save enabled.
    ''' </summary>
    Private Shared Sub AssertNewRecordMode(page As Browser)
        ' Assert.Equal compares the two sequences element by element, in New, Delete, Save, Undo
        ' order.
        Assert.Equal({False, False, True, False}, {"cmdNew", "cmdDelete", "cmdSave", "cmdUndo"}.Select(Function(b) Enabled(page, b)))
    End Sub

    Private Shared Function IsLoginPage(page As Browser) As Boolean
        ' Tag returns an empty string when nothing matches. The login page has the password box
        ' but no record list. The id match is exact, so the settings page's txtAdminPassword does
        ' not count.
        Return page.Tag("input", "txtPassword") <> "" AndAlso page.Tag("select", "lbList") = ""
    End Function

    <Fact>
    Public Sub WithNoAdminPasswordManageOpensThePeoplePage()
        Using site As New Site()
            ' Without a seed the harness writes no Data.mdb, and Manage is expected to go straight
            ' to People in new-record mode, with no login.
            Dim page As Browser = site.Start().Browser().Get("Default.aspx").Click("Manage")
            Assert.Equal("Manage People", page.Text("span", "Label1"))
            AssertNewRecordMode(page)
        End Using
    End Sub

    <Fact>
    Public Sub AnAdminPasswordGatesEveryManagePageUntilTheHomePageIsVisited()
        ' The password is seeded as plain text, and the login is expected to accept it as stored.
        Using site As New Site("UPDATE Config SET AdminPassword = 'secret'")
            Dim page As Browser = site.Start().Browser()
            Dim pages As String() = {"ManagePeople.aspx", "ManageDepts.aspx", "ManageLinks.aspx", "ManageVendors.aspx", "ManageVendorTypes.aspx", "ManageConfig.aspx"}
            For Each path As String In pages
                ' Every manage page, settings included, shows the login instead of its content
                ' when asked for directly.
                Assert.True(IsLoginPage(page.Get(path)), path)
            Next
            Assert.True(IsLoginPage(page.Get("Default.aspx").Click("Manage")))
            ' No attempt has been made yet, so the error label must be absent.
            Assert.DoesNotContain("Invalid password", page.Html)

            ' Submit with no button presses Enter, posting the form without any button field.
            page.Submit(Nothing, "txtPassword=wrong")
            Assert.True(IsLoginPage(page))
            Assert.Equal("Invalid password", page.Text("span", "lblInvalidPassword"))

            page.Submit(Nothing, "txtPassword=secret")
            ' A correct password redirects to the People page.
            Assert.EndsWith("/ManagePeople.aspx", page.Url.AbsolutePath)
            Assert.Equal("Manage People", page.Text("span", "Label1"))
            For Each path As String In pages
                ' The Browser keeps the session cookie, so one login opens all six pages.
                Assert.False(IsLoginPage(page.Get(path)), path)
            Next

            ' Visiting the home page ends the access the login granted, so the next manage page
            ' asks again.
            page.Get("Default.aspx")
            Assert.True(IsLoginPage(page.Get("ManageLinks.aspx")))
        End Using
    End Sub

    <Fact>
    Public Sub PeopleAreAddedListedEditedUndoneAndDeleted()
        Using site As New Site()
            Dim page As Browser = site.Start().Browser().Get("ManagePeople.aspx")
            AssertNewRecordMode(page)
            ' Saving in new-record mode adds a record. The second save leaves title and email
            ' empty.
            page.Submit("cmdSave", "txtFirstName=Zoe", "txtLastName=Young", "txtTitle=Boss", "txtEmail=zoe@example.com")
            page.Submit("cmdSave", "txtFirstName=Al", "txtLastName=Baker")
            ' The list is sorted by full name, so Al Baker comes before Zoe Young, though Zoe was
            ' saved first.
            Assert.Equal({"Al Baker", "Zoe Young"}, page.Options("lbList"))

            Choose(page, "Zoe Young")
            Assert.Equal({"Zoe", "Young", "Boss", "zoe@example.com"}, {"txtFirstName", "txtLastName", "txtTitle", "txtEmail"}.Select(Function(id) page.Value(id)))
            ' With a record chosen, New, Delete and Undo become enabled.
            Assert.True(Enabled(page, "cmdNew") AndAlso Enabled(page, "cmdDelete") AndAlso Enabled(page, "cmdUndo"))
            ' Only the first name is typed; the other fields go back as the page rendered them.
            ' The listed full name follows the new first name, and the page returns to new-record
            ' mode.
            page.Submit("cmdSave", "txtFirstName=Zed")
            Assert.Equal({"Al Baker", "Zed Young"}, page.Options("lbList"))
            AssertNewRecordMode(page)

            ' Undo throws away the typed title and last name and shows the stored values again.
            Choose(page, "Zed Young").Submit("cmdUndo", "txtTitle=Temp", "txtLastName=Other")
            Assert.Equal({"Zed", "Young", "Boss"}, {"txtFirstName", "txtLastName", "txtTitle"}.Select(Function(id) page.Value(id)))
            page.Submit("cmdDelete")
            Assert.Equal({"Al Baker"}, page.Options("lbList"))
            AssertNewRecordMode(page)

            ' Leaving either name empty refuses the save with the same message and adds nothing.
            page.Submit("cmdSave", "txtFirstName=", "txtLastName=Solo")
            Assert.Equal("First Name and Last Name are Required Fields", page.Text("span", "lblMessage"))
            page.Submit("cmdSave", "txtFirstName=Solo", "txtLastName=")
            Assert.Equal("First Name and Last Name are Required Fields", page.Text("span", "lblMessage"))
            Assert.Equal({"Al Baker"}, page.Options("lbList"))
            ' sqlite3 prints columns separated by |, and FullName in the file is first and last
            ' name joined by a space.
            Assert.Equal("Al|Baker|Al Baker", site.Sql("SELECT FirstName, LastName, FullName FROM People"))
        End Using
    End Sub

    <Fact>
    Public Sub DepartmentsAreAddedListedEditedUndoneAndDeleted()
        Using site As New Site()
            Dim page As Browser = site.Start().Browser().Get("ManageDepts.aspx")
            AssertNewRecordMode(page)
            page.Submit("cmdSave", "txtDeptName=Sales", "txtDeptHead=Amy", "txtLocation=North")
            page.Submit("cmdSave", "txtDeptName=Admin", "txtDeptHead=Zoe")
            ' Departments list by name, so Admin precedes Sales.
            Assert.Equal({"Admin", "Sales"}, page.Options("lbList"))

            Choose(page, "Sales")
            Assert.Equal({"Sales", "Amy", "North"}, {"txtDeptName", "txtDeptHead", "txtLocation"}.Select(Function(id) page.Value(id)))
            ' Renaming Sales to Marketing moves it to its sorted place after Admin.
            page.Submit("cmdSave", "txtDeptName=Marketing")
            Assert.Equal({"Admin", "Marketing"}, page.Options("lbList"))

            ' Undo restores the stored head, Amy, over the typed Bob.
            Choose(page, "Marketing").Submit("cmdUndo", "txtDeptHead=Bob")
            Assert.Equal("Amy", page.Value("txtDeptHead"))
            page.Submit("cmdDelete")
            Assert.Equal({"Admin"}, page.Options("lbList"))
            AssertNewRecordMode(page)

            ' A missing department name refuses the save even with a head given.
            page.Submit("cmdSave", "txtDeptName=", "txtDeptHead=Nobody")
            Assert.Equal("Department Name is a Required Field", page.Text("span", "lblMessage"))
            Assert.Equal({"Admin"}, page.Options("lbList"))
            ' Only Admin remains in the file, so the delete reached the database.
            Assert.Equal("Admin|Zoe", site.Sql("SELECT DeptName, DeptHead FROM Departments"))
        End Using
    End Sub

    <Fact>
    Public Sub LinksAreAddedListedEditedUndoneAndDeleted()
        Using site As New Site()
            Dim page As Browser = site.Start().Browser().Get("ManageLinks.aspx")
            AssertNewRecordMode(page)
            page.Submit("cmdSave", "txtLinkName=Wiki", "txtURL=http://wiki.example", "txtDescription=Notes")
            page.Submit("cmdSave", "txtLinkName=Intranet", "txtURL=http://intra.example")
            ' Intranet, added second, lists first by name.
            Assert.Equal({"Intranet", "Wiki"}, page.Options("lbList"))

            Choose(page, "Wiki")
            Assert.Equal({"Wiki", "http://wiki.example", "Notes"}, {"txtLinkName", "txtURL", "txtDescription"}.Select(Function(id) page.Value(id)))
            ' Renaming Wiki to Handbook keeps its URL and description, which Undo then shows.
            page.Submit("cmdSave", "txtLinkName=Handbook")
            Assert.Equal({"Handbook", "Intranet"}, page.Options("lbList"))

            Choose(page, "Handbook").Submit("cmdUndo", "txtURL=http://other.example")
            Assert.Equal("http://wiki.example", page.Value("txtURL"))
            page.Submit("cmdDelete")
            Assert.Equal({"Intranet"}, page.Options("lbList"))
            AssertNewRecordMode(page)

            ' Link name and URL are both required, and each is left empty in turn.
            page.Submit("cmdSave", "txtLinkName=Mail", "txtURL=")
            Assert.Equal("Link Name and URL are Required Fields", page.Text("span", "lblMessage"))
            page.Submit("cmdSave", "txtLinkName=", "txtURL=http://mail.example")
            Assert.Equal("Link Name and URL are Required Fields", page.Text("span", "lblMessage"))
            Assert.Equal({"Intranet"}, page.Options("lbList"))
            Assert.Equal("Intranet|http://intra.example", site.Sql("SELECT LinkName, URL FROM Links"))
        End Using
    End Sub

    <Fact>
    Public Sub VendorTypesCycleAndATypeInUseIsNotDeleted()
        ' Type 7 is in use by the seeded vendor Inky, which later blocks its deletion.
        Using site As New Site("INSERT INTO VendorTypes (VendorTypeID, TypeName) VALUES (7, 'Used');" &
                               "INSERT INTO Vendors (VendorID, VendorTypeID, CompanyName) VALUES (1, 7, 'Inky');")
            Dim page As Browser = site.Start().Browser().Get("ManageVendorTypes.aspx")
            AssertNewRecordMode(page)
            page.Submit("cmdSave", "txtTypeName=Toner")
            page.Submit("cmdSave", "txtTypeName=Paper")
            ' New types sort by name among the seeded one.
            Assert.Equal({"Paper", "Toner", "Used"}, page.Options("lbList"))

            Choose(page, "Toner")
            Assert.Equal("Toner", page.Value("txtTypeName"))
            page.Submit("cmdSave", "txtTypeName=Ink")
            Assert.Equal({"Ink", "Paper", "Used"}, page.Options("lbList"))
            Choose(page, "Ink").Submit("cmdUndo", "txtTypeName=Changed")
            Assert.Equal("Ink", page.Value("txtTypeName"))
            page.Submit("cmdDelete")
            Assert.Equal({"Paper", "Used"}, page.Options("lbList"))

            ' Deleting a type that a vendor uses is refused with a message, and the list keeps it.
            Choose(page, "Used").Submit("cmdDelete")
            Assert.Equal("Can't delete a Vendor Type that is being used by a Vendor record.", page.Text("span", "lblMessage"))
            Assert.Equal({"Paper", "Used"}, page.Options("lbList"))

            ' cmdNew first leaves the Used record that the refused delete kept chosen; then an
            ' empty name is refused.
            page.Submit("cmdNew").Submit("cmdSave", "txtTypeName=")
            Assert.Equal("Vendor Type Name is a Required Field", page.Text("span", "lblMessage"))
            ' sqlite3 prints one row per line and Sql trims the last newline, so two rows are
            ' joined by vbLf.
            Assert.Equal("Paper" & vbLf & "Used", site.Sql("SELECT TypeName FROM VendorTypes ORDER BY TypeName"))
        End Using
    End Sub

    <Fact>
    Public Sub VendorsAreSavedWithTheChosenTypeOrTypeZero()
        ' Type ids 3 and 4 are seeded so that a saved vendor's VendorTypeID can be told apart from
        ' 0.
        Using site As New Site("INSERT INTO VendorTypes (VendorTypeID, TypeName) VALUES (3, 'Toner'), (4, 'Paper');")
            Dim page As Browser = site.Start().Browser().Get("ManageVendors.aspx")
            AssertNewRecordMode(page)
            ' The vendor type list opens with a blank choice, then the names in alphabetical
            ' order.
            Assert.Equal({"", "Paper", "Toner"}, page.Options("ddlVendorTypes"))
            page.Submit("cmdSave", "txtCompanyName=Pulp", "ddlVendorTypes=" & page.OptionValue("ddlVendorTypes", "Paper"), "txtFullAddress=9 Elm St")
            ' No type is chosen here, so the Browser posts the first option, the blank one, as a
            ' browser does for a list without a selection. The vendor is stored with type 0.
            page.Submit("cmdSave", "txtCompanyName=Basics", "txtPhone=555-2")
            Assert.Equal({"Basics", "Pulp"}, page.Options("lbList"))
            ' Pulp stores 4, Paper's id, from the option value chosen above.
            Assert.Equal("Basics|0" & vbLf & "Pulp|4", site.Sql("SELECT CompanyName, VendorTypeID FROM Vendors ORDER BY CompanyName"))

            Choose(page, "Pulp")
            Assert.Equal("Paper", page.Selected("ddlVendorTypes"))
            Assert.Equal("9 Elm St", page.Value("txtFullAddress"))
            ' Name and type are changed in one save.
            page.Submit("cmdSave", "txtCompanyName=Paperworks", "ddlVendorTypes=" & page.OptionValue("ddlVendorTypes", "Toner"))
            Assert.Equal({"Basics", "Paperworks"}, page.Options("lbList"))

            ' Undo discards the typed phone and type, bringing back Toner and the empty phone Pulp
            ' was saved with.
            Choose(page, "Paperworks").Submit("cmdUndo", "txtPhone=000", "ddlVendorTypes=0")
            Assert.Equal("Toner", page.Selected("ddlVendorTypes"))
            Assert.Equal("", page.Value("txtPhone"))
            page.Submit("cmdDelete")
            Assert.Equal({"Basics"}, page.Options("lbList"))
            AssertNewRecordMode(page)

            ' An empty company name refuses the save, and the file still holds just Basics.
            page.Submit("cmdSave", "txtCompanyName=", "txtPhone=555-9")
            Assert.Equal("Company Name is a Required Field", page.Text("span", "lblMessage"))
            Assert.Equal("Basics|0|555-2", site.Sql("SELECT CompanyName, VendorTypeID, Phone FROM Vendors"))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreSavedCheckedKeptAndReloaded()
        Using site As New Site("UPDATE Config SET AdminPassword = 'old'")
            ' Logs in with the seeded password, then opens the settings page in the same session.
            Dim page As Browser = site.Start().Browser().Get("Default.aspx").Click("Manage").Submit(Nothing, "txtPassword=old").Get("ManageConfig.aspx")
            ' The seed changes only the password, so this title and colour come from the structure
            ' file.
            Assert.Equal("Company Directory", page.Value("txtDirectoryTitle"))
            Assert.Equal("Navy", page.Selected("ddlColors"))

            ' An empty change to a checkbox drops it from the post, as unchecking does. With all
            ' four sections off, the save is refused and the title change is not written.
            page.Submit("cmdSave", "cbShowPeople=", "cbShowDepts=", "cbShowLinks=", "cbShowVendors=", "txtDirectoryTitle=Lost")
            Assert.Equal("Changes not saved.  You must show at least one directory.", page.Text("span", "lblMessage"))
            Assert.Equal("Company Directory|1", site.Sql("SELECT DirectoryTitle, ShowPeople FROM Config"))

            ' Leaving the admin password box empty keeps the stored one, which the query below
            ' shows as old.
            page.Submit("cmdSave", "txtDirectoryTitle=Staff List", "ddlColors=Crimson", "txtLogoImage=staff.png", "cbShowPeople=", "cbShowLinks=")
            ' The header shows the new title and colour in the same response.
            Assert.Equal("Staff List", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            Assert.Contains("color:Crimson", page.Tag("span", "UcHeader1_lblDirectoryTitle"))
            Assert.Equal("Staff List|Crimson|staff.png|old|0|1|0|1", site.Sql("SELECT DirectoryTitle, DirectoryTitleColor, LogoImage, AdminPassword, ShowPeople, ShowDepts, ShowLinks, ShowVendors FROM Config"))
            page.Submit("cmdSave", "txtAdminPassword=new")
            ' A typed password is stored hashed. Twenty-two characters plus == is base64 of 16
            ' bytes, and 43 plus = is base64 of 32 bytes.
            Assert.Matches("^PBKDF2\$[A-Za-z0-9+/]{22}==\$[A-Za-z0-9+/]{43}=$", site.Sql("SELECT AdminPassword FROM Config"))
            ' A second Browser has its own cookies, so this is a fresh session that must log in
            ' with the new password.
            Assert.EndsWith("/ManagePeople.aspx", site.Browser().Get("Default.aspx").Click("Manage").Submit(Nothing, "txtPassword=new").Url.AbsolutePath)

            ' Changed directly in the file while the site is running.
            site.Sql("UPDATE Config SET DirectoryTitle = 'Edited Outside', ShowPeople = 1")
            ' Reload reads the settings from the file again, refreshing the form, the checkbox and
            ' the header.
            page.Submit("cmdReload")
            Assert.Equal("Edited Outside", page.Value("txtDirectoryTitle"))
            Assert.Contains("checked=", page.Tag("input", "cbShowPeople"))
            Assert.Equal("Edited Outside", page.Text("span", "UcHeader1_lblDirectoryTitle"))
        End Using
    End Sub

    <Fact>
    Public Sub ChangesOutliveARestartOfTheSite()
        Using site As New Site()
            Dim page As Browser = site.Start().Browser().Get("ManagePeople.aspx")
            page.Submit("cmdSave", "txtFirstName=Zoe", "txtLastName=Young")
            ' Each Get and Submit returns the same Browser, so these chains stay in one session.
            page.Get("ManageVendorTypes.aspx").Submit("cmdSave", "txtTypeName=Toner")
            page.Get("ManageConfig.aspx").Submit("cmdSave", "txtDirectoryTitle=Kept Title", "ddlColors=Olive")
            ' Stop ends the server process; the scratch folder and its data file stay.
            site.Stop()

            ' Start takes a new free port, so a new Browser is made for the new address.
            page = site.Start().Browser().Get("ManagePeople.aspx")
            Assert.Equal("Kept Title", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            Assert.Equal({"Zoe Young"}, page.Options("lbList"))
            ' A record can still be added after the restart, alongside the kept one.
            page.Submit("cmdSave", "txtFirstName=Al", "txtLastName=Baker")
            Assert.Equal({"Al Baker", "Zoe Young"}, page.Options("lbList"))
            Assert.Equal({"", "Toner"}, page.Get("ManageVendors.aspx").Options("ddlVendorTypes"))
            ' The home page grid shows the same people, ordered by last name.
            Assert.Equal({"Baker", "Young"}, page.Get("Default.aspx").Rows("dgPeople").Select(Function(row) row(0)))
        End Using
    End Sub

End Class
