''' <summary>
''' The home page: sections picked by the Config flags, the toolbar, sorting and the vendor filter.
''' </summary>
Public Class HomeTests

    ''' <summary>
    ''' The two Bakers share a last name, so a last-name sort must fall back to first name. Basics
    ''' has VendorTypeID 0, which no VendorTypes row holds. The Links rows are inserted in an order
    ''' that differs from name order.
    ''' </summary>
    Private Const Seed As String =
        "INSERT INTO People (PeopleID, FirstName, LastName, FullName, Title, Location) VALUES " &
        "(1, 'Zoe', 'Baker', 'Zoe Baker', 'Clerk', 'B'), (2, 'Amy', 'Young', 'Amy Young', 'Boss', 'A'), (3, 'Al', 'Baker', 'Al Baker', 'Aide', 'C');" &
        "INSERT INTO Departments (DeptID, DeptName, DeptHead, Location) VALUES (1, 'Sales', 'Amy', 'North'), (2, 'Admin', 'Zoe', 'South');" &
        "INSERT INTO Links (LinkID, LinkName, URL, Description) VALUES (1, 'Wiki', 'http://wiki.example', 'Notes'), (2, 'Intranet', 'http://intra.example', 'News');" &
        "INSERT INTO VendorTypes (VendorTypeID, TypeName) VALUES (1, 'Paper'), (2, 'Toner');" &
        "INSERT INTO Vendors (VendorID, VendorTypeID, CompanyName, Phone, Website, FullAddress) VALUES " &
        "(1, 2, 'Inky', '555-1', 'inky.example', '12 Main St Springfield'), (2, 0, 'Basics', '555-2', 'basics.example', '3 Oak Rd'), (3, 1, 'Pulp', '555-3', 'pulp.example', '9 Elm St');"

    ''' <summary>
    ''' Reads one column of a grid by cell index through Browser.Rows, which drops the header row
    ''' and strips tags from each cell, so a link cell yields only its text.
    ''' </summary>
    Private Shared Function Column(page As Browser, grid As String, index As Integer) As String()
        Return page.Rows(grid).Select(Function(row) row(index)).ToArray()
    End Function

    ''' <summary>
    ''' The toolbar renders a span with id Menu1 holding one link per visible button, in Items
    ''' order. A hidden button is simply absent from this list.
    ''' </summary>
    Private Shared Function Buttons(page As Browser) As String()
        Return Regex.Matches(page.Element("span", "Menu1"), ">([^<]+)</a>").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary>
    ''' Only a selected button is rendered with class="selected", so this returns the buttons the
    ''' page marks as current.
    ''' </summary>
    Private Shared Function SelectedButtons(page As Browser) As String()
        Return Regex.Matches(page.Element("span", "Menu1"), "class=""selected""[^>]*>([^<]+)</a>").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary>
    ''' Reports which sections are on the page by their ids, in this fixed order rather than page
    ''' order, so expected arrays must follow it.
    ''' </summary>
    Private Shared Function Shown(page As Browser) As String()
        Return {"dgPeople", "dgDepts", "dgLinks", "dgVendors", "ddlVendorTypes"}.Where(Function(id) page.Html.Contains($"id=""{id}""")).ToArray()
    End Function

    <Fact>
    Public Sub FirstVisitShowsPeopleByLastThenFirstNameWithEveryButton()
        Using site As New Site(Seed)
            ' Get of the empty path asks for the site root, so this also checks that the root
            ' serves the home page.
            Dim page As Browser = site.Start().Browser().Get("")
            Assert.Equal({"dgPeople"}, Shown(page))
            Assert.Equal({"People", "Departments", "Links", "Vendors"}, Buttons(page))
            Assert.Equal({"People"}, SelectedButtons(page))
            ' Seed order is Zoe Baker, Amy Young, Al Baker. Sorting by last name, then first name
            ' gives Baker/Al, Baker/Zoe, Young/Amy, and these two columns check that together.
            Assert.Equal({"Baker", "Baker", "Young"}, Column(page, "dgPeople", 0))
            Assert.Equal({"Al", "Zoe", "Amy"}, Column(page, "dgPeople", 1))
        End Using
    End Sub

    <Fact>
    Public Sub TheFlagsPickTheFirstSectionAndTheButtons()
        ' With People and Links off, Departments becomes the first section shown, and only the two
        ' remaining buttons render.
        Using site As New Site(Seed & "UPDATE Config SET ShowPeople = 0, ShowLinks = 0;")
            Dim page As Browser = site.Start().Browser().Get("Default.aspx")
            Assert.Equal({"dgDepts"}, Shown(page))
            Assert.Equal({"Departments", "Vendors"}, Buttons(page))
            Assert.Equal({"Admin", "Sales"}, Column(page, "dgDepts", 0))
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarSwitchesSectionsAndHiddenButtonsStayHidden()
        Using site As New Site(Seed & "UPDATE Config SET ShowDepts = 0;")
            Dim page As Browser = site.Start().Browser().Get("Default.aspx")
            Assert.Equal({"People", "Links", "Vendors"}, Buttons(page))

            ' Each toolbar link is a __doPostBack call, so Click posts the form back with the
            ' button's Items index as the argument. The post carries the view state that keeps
            ' Departments hidden afterwards.
            page.Click("Links")
            Assert.Equal({"dgLinks"}, Shown(page))
            Assert.Equal({"Intranet", "Wiki"}, Column(page, "dgLinks", 0))
            ' Link names render as anchors to their URLs, which is why Column reads plain names.
            Assert.Contains("<a href=""http://intra.example"">Intranet</a>", page.Html)
            Assert.Equal({"Links"}, SelectedButtons(page))
            Assert.Equal({"People", "Links", "Vendors"}, Buttons(page))

            page.Click("Vendors")
            Assert.Equal({"dgVendors", "ddlVendorTypes"}, Shown(page))
            Assert.Equal({"Basics", "Inky", "Pulp"}, Column(page, "dgVendors", 0))
            Assert.Equal({"Vendors"}, SelectedButtons(page))
            Assert.Equal({"People", "Links", "Vendors"}, Buttons(page))

            page.Click("People")
            Assert.Equal({"dgPeople"}, Shown(page))
            Assert.Equal({"People", "Links", "Vendors"}, Buttons(page))
        End Using
    End Sub

    <Fact>
    Public Sub AColumnHeaderClickSortsPeopleAndDepartments()
        Using site As New Site(Seed)
            Dim page As Browser = site.Start().Browser().Get("Default.aspx")
            ' Header texts are sort links. First names give Al, Amy, Zoe, and titles give Aide,
            ' Boss, Clerk.
            page.Click("First Name")
            Assert.Equal({"Al", "Amy", "Zoe"}, Column(page, "dgPeople", 1))
            page.Click("Title")
            Assert.Equal({"Aide", "Boss", "Clerk"}, Column(page, "dgPeople", 2))

            page.Click("Departments")
            Assert.Equal({"Admin", "Sales"}, Column(page, "dgDepts", 0))
            page.Click("Location")
            Assert.Equal({"North", "South"}, Column(page, "dgDepts", 2))
            ' Sorting by location puts North before South, and the name column follows, so whole
            ' rows move rather than one column.
            Assert.Equal({"Sales", "Admin"}, Column(page, "dgDepts", 0))
        End Using
    End Sub

    <Fact>
    Public Sub VendorsShowTypeNamesMapLinksAndFilterByType()
        ' Quill's type 9 has no VendorTypes row, like Basics' type 0. Both keep their row with an
        ' empty type cell.
        Using site As New Site(Seed & "INSERT INTO Vendors (VendorID, VendorTypeID, CompanyName, FullAddress) VALUES (4, 9, 'Quill', '1 Ash Rd');")
            Dim page As Browser = site.Start().Browser().Get("Default.aspx").Click("Vendors")
            Assert.Equal({"", "Toner", "Paper", ""}, Column(page, "dgVendors", 1))
            Assert.Equal({"3 Oak Rd", "12 Main St Springfield", "9 Elm St", "1 Ash Rd"}, Column(page, "dgVendors", 4))
            ' Each row has five cells: index 1 is the type name and index 4 the address.
            Assert.Equal(5, page.Rows("dgVendors")(0).Length)
            Dim link As String = Regex.Match(page.Html, "<a [^>]*>12 Main St Springfield</a>").Value
            ' The address is a map search link in which spaces become + in the query, and it opens
            ' a new window.
            Assert.Contains("href=""http://maps.google.com/maps?q=12+Main+St+Springfield""", link)
            Assert.Contains("target=""_blank""", link)
            ' The filter list starts with ALL, then the type names in alphabetical order.
            Assert.Equal({"ALL", "Paper", "Toner"}, page.Options("ddlVendorTypes"))

            ' The filter list posts back with an empty event argument, as an AutoPostBack list
            ' does. Choosing Toner by its option value leaves only Inky.
            page.PostBack("ddlVendorTypes", "", "ddlVendorTypes=" & page.OptionValue("ddlVendorTypes", "Toner"))
            Assert.Equal({"Inky"}, Column(page, "dgVendors", 0))
            Assert.Equal({"Toner"}, Column(page, "dgVendors", 1))

            ' Posting 0 lists all four vendors again, including the two whose type has no row.
            page.PostBack("ddlVendorTypes", "", "ddlVendorTypes=0")
            Assert.Equal({"Basics", "Inky", "Pulp", "Quill"}, Column(page, "dgVendors", 0))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptySectionSaysNoRecordsExist()
        ' Only a Links row is seeded, so People, the first section shown, is empty.
        Using site As New Site("INSERT INTO Links (LinkID, LinkName, URL) VALUES (1, 'Wiki', 'http://wiki.example');")
            Dim page As Browser = site.Start().Browser().Get("Default.aspx")
            Assert.StartsWith("No records exist.", page.Text("span", "lblMessage"))
            page.Click("Links")
            Assert.Equal({"Wiki"}, Column(page, "dgLinks", 0))
            Assert.DoesNotContain("No records exist", page.Html)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoDatabaseFileTheHomePageSendsToTheErrorPage()
        Using site As New Site()
            ' No seed means the harness made no Data.mdb. Removing the structure file leaves no
            ' data file at all.
            File.Delete(site.DataFile("Structure1.mdb"))
            Dim page As Browser = site.Start().Browser().Get("Default.aspx")
            ' HttpClient follows the redirect, so Url is the error page's address and Status is
            ' that page's own 200.
            Assert.EndsWith("/help/errorpages/DataAccessDenied.htm", page.Url.AbsolutePath)
            Assert.Equal(HttpStatusCode.OK, page.Status)
            Assert.Contains("database can't be reached", page.Html)
        End Using
    End Sub

End Class
