''' <summary>
''' The built site started on its data: the About page, header and footer, and the database file
''' chosen at the first session's start.
''' </summary>
Public Class SiteTests

    <Fact>
    Public Sub AboutPageShowsTheAppWithHeaderAndFooterAndOkGoesHome()
        ' The constructor's SQL sets the Config values that the header assertions below expect to
        ' find after start.
        Using site As New Site("UPDATE Config SET DirectoryTitle = 'Acme Staff', DirectoryTitleColor = 'Maroon', LogoImage = 'acme.gif'")
            Dim page As Browser = site.Start().Browser().Get("About.aspx")
            Assert.Equal("Company Directory", page.Text("span", "lblAppName"))
            Assert.Equal("version 2.1", page.Text("span", "lblVersion"))
            Assert.Equal("©Copyright Privitra Systems", page.Text("span", "lblCopyright"))
            Assert.Equal("Acme Staff", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            ' The colour is matched as a substring of the span's tag, so other style text around
            ' it does not fail the test.
            Assert.Contains("color:Maroon", page.Tag("span", "UcHeader1_lblDirectoryTitle"))
            ' The logo source is the LogoImage value under images/, so acme.gif is expected as
            ' images/acme.gif.
            Assert.Equal("images/acme.gif", Browser.Attr(page.Tag("img", "UcHeader1_imgLogo"), "src"))
            Assert.Equal("About.aspx", Browser.Attr(page.Tag("a", "UcFooter1_hlAppTitle"), "href"))

            ' Submitting cmdOK should land on Default.aspx, where the header must still show the
            ' same Config title.
            page.Submit("cmdOK")
            Assert.EndsWith("/Default.aspx", page.Url.AbsolutePath)
            Assert.Equal("Acme Staff", page.Text("span", "UcHeader1_lblDirectoryTitle"))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoChoiceFileTheSiteMakesDataMdbFromTheStructureFile()
        Using site As New Site()
            ' The title is written into Structure1.mdb before start; seeing it in the page and in
            ' the default query shows that the database was made from that structure file.
            site.Sql("UPDATE Config SET DirectoryTitle = 'From Structure'", "Structure1.mdb")
            Dim page As Browser = site.Start().Browser().Get("About.aspx")
            Assert.Equal("From Structure", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            Assert.Equal("From Structure", site.Sql("SELECT DirectoryTitle FROM Config"))
        End Using
    End Sub

    <Fact>
    Public Sub TheChoiceFileNamesTheDatabaseWhichIsMadeWhenMissing()
        Using site As New Site()
            ' The choice file ends with a line break, so Other.mdb is only used if the name is
            ' read without it.
            File.WriteAllText(site.DataFile("DBFileToUse.txt"), "Other.mdb" & vbCrLf)
            site.Sql("UPDATE Config SET DirectoryTitle = 'Other Directory'", "Structure1.mdb")
            Dim page As Browser = site.Start().Browser().Get("About.aspx")
            Assert.Equal("Other Directory", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            Assert.True(File.Exists(site.DataFile("Other.mdb")))
            ' Data.mdb must not appear, so the choice file replaces the default name rather than
            ' adding a second database.
            Assert.False(File.Exists(site.DataFile("Data.mdb")))
        End Using
    End Sub

    <Fact>
    Public Sub VisitorsArrivingTogetherAllGetTheDirectory()
        Using site As New Site("INSERT INTO People (PeopleID, FirstName, LastName) VALUES (1, 'Amy', 'Young'), (2, 'Al', 'Baker');")
            site.Start()
            ' Eight requests run at once on pool tasks so that several reach the first-session
            ' setup together, and .Result waits for all of them.
            Dim visits As Browser() = Threading.Tasks.Task.WhenAll(Enumerable.Range(0, 8).Select(Function(i) Threading.Tasks.Task.Run(Function() site.Browser().Get("Default.aspx")))).Result
            For Each page As Browser In visits
                ' The last names must come back as Baker then Young on every page, so no
                ' concurrent visitor sees an empty or partial grid.
                Assert.Equal({"Baker", "Young"}, page.Rows("dgPeople").Select(Function(row) row(0)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AnExistingDatabaseFileIsReadAndNeverOverwritten()
        Using site As New Site("UPDATE Config SET DirectoryTitle = 'Existing Data'")
            Dim page As Browser = site.Start().Browser().Get("About.aspx")
            Assert.Equal("Existing Data", page.Text("span", "UcHeader1_lblDirectoryTitle"))
            ' The title read back after start shows that the file prepared by the constructor was
            ' kept, not replaced by a fresh copy.
            Assert.Equal("Existing Data", site.Sql("SELECT DirectoryTitle FROM Config"))
        End Using
    End Sub

End Class
