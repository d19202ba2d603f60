''' <summary>
''' A scratch copy of the built site in src/, served through start.sh on a spare loopback port.
''' </summary>
Public Class Site
    Implements IDisposable

    Public Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../.."))
    Public ReadOnly Folder As String = Directory.CreateTempSubdirectory("dirsite-").FullName
    Public Port As Integer
    Private Server As Process

    ''' <summary>
    ''' Copies src/ without obj/ and the data files made by earlier runs; with seed SQL, makes data/Data.mdb from the structure file and runs it there.
    ''' </summary>
    Public Sub New(Optional seedSql As String = Nothing)
        Dim source As String = Path.Combine(Repo, "src")
        For Each file As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim relative As String = Path.GetRelativePath(source, file)
            If relative.StartsWith("obj") OrElse relative.StartsWith("data/Data") Then Continue For
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(Folder, relative)))
            IO.File.Copy(file, Path.Combine(Folder, relative))
        Next
        If seedSql IsNot Nothing Then Sql(seedSql)
    End Sub

    Public Function DataFile(name As String) As String
        Return Path.Combine(Folder, "data", name)
    End Function

    ''' <summary>
    ''' Runs SQL with the sqlite3 tool on a data file, made from the structure file when missing, and returns its output.
    ''' </summary>
    Public Function Sql(text As String, Optional file As String = "Data.mdb") As String
        If Not IO.File.Exists(DataFile(file)) Then IO.File.Copy(DataFile("Structure1.mdb"), DataFile(file))
        Dim tool As Process = Process.Start(New ProcessStartInfo("sqlite3", {DataFile(file), text}) With {.RedirectStandardOutput = True})
        Dim output As String = tool.StandardOutput.ReadToEnd()
        tool.WaitForExit()
        Return output.Trim()
    End Function

    Public Function Start() As Site
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Server = Process.Start("bash", {Path.Combine(Repo, "start.sh"), Port.ToString(), Folder})
        ' nginx answers 502 until Mono's FastCGI server is up; a static page needs no session or data.
        Using client As New HttpClient()
            Dim deadline As Date = Date.Now.AddSeconds(60)
            Do
                Try
                    If client.GetAsync($"http://127.0.0.1:{Port}/help/errorpages/DataAccessDenied.htm").Result.IsSuccessStatusCode Then Return Me
                Catch ex As AggregateException When Date.Now < deadline
                End Try
                Assert.True(Date.Now < deadline, "the site did not start")
                Threading.Thread.Sleep(200)
            Loop
        End Using
    End Function

    Public Sub [Stop]()
        If Server Is Nothing Then Return
        Process.Start("kill", {"-TERM", Server.Id.ToString()}).WaitForExit()
        Server.WaitForExit()
        Server = Nothing
    End Sub

    Public Function Browser() As Browser
        Return New Browser($"http://127.0.0.1:{Port}/")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' Speaks HTTP as a browser does: keeps the session cookie, follows redirects, and posts a page's
''' form back with its hidden fields, text boxes, checked boxes and chosen options.
''' </summary>
Public Class Browser
    Private ReadOnly Client As HttpClient
    Public Html As String
    Public Url As Uri
    Public Status As HttpStatusCode

    Public Sub New(baseUrl As String)
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {
            .BaseAddress = New Uri(baseUrl), .Timeout = TimeSpan.FromSeconds(120)}
    End Sub

    Public Function [Get](relative As String) As Browser
        Return Load(Client.GetAsync(relative).Result)
    End Function

    ''' <summary>
    ''' Clicks a submit button (or presses Enter when none is named), after typing the "name=value" changes.
    ''' </summary>
    Public Function Submit(button As String, ParamArray changes As String()) As Browser
        Dim fields As Dictionary(Of String, String) = FormFields(changes)
        If button IsNot Nothing Then fields(button) = Attr(Tag("input", button), "value")
        Return Post(fields)
    End Function

    ''' <summary>
    ''' What a __doPostBack link or an AutoPostBack control sends.
    ''' </summary>
    Public Function PostBack(target As String, argument As String, ParamArray changes As String()) As Browser
        Dim fields As Dictionary(Of String, String) = FormFields(changes)
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        Return Post(fields)
    End Function

    ''' <summary>
    ''' Clicks the link whose text is given, following its href or its __doPostBack call.
    ''' </summary>
    Public Function Click(linkText As String) As Browser
        Dim link As Match = Regex.Match(Html, "<a [^>]*href=""([^""]*)""[^>]*>" & Regex.Escape(linkText) & "</a>")
        Assert.True(link.Success, "no link " & linkText)
        Dim href As String = WebUtility.HtmlDecode(link.Groups(1).Value)
        Dim postBack As Match = Regex.Match(href, "__doPostBack\('([^']*)','([^']*)'\)")
        If postBack.Success Then Return Me.PostBack(postBack.Groups(1).Value, postBack.Groups(2).Value)
        Return [Get](New Uri(Url, href).ToString())
    End Function

    Private Function Post(fields As Dictionary(Of String, String)) As Browser
        Dim action As String = WebUtility.HtmlDecode(Attr(Regex.Match(Html, "<form\b[^>]*>").Value, "action"))
        Return Load(Client.PostAsync(New Uri(Url, action), New FormUrlEncodedContent(fields)).Result)
    End Function

    Private Function Load(response As HttpResponseMessage) As Browser
        Status = response.StatusCode
        Url = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        Return Me
    End Function

    Private Function FormFields(changes As String()) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As String = Attr(input.Value, "name")
            If name Is Nothing OrElse input.Value.Contains("disabled=") Then Continue For
            Select Case Attr(input.Value, "type")
                Case "submit", "button", "image"
                Case "checkbox", "radio"
                    If input.Value.Contains("checked=") Then fields(name) = If(Attr(input.Value, "value"), "on")
                Case Else
                    fields(name) = If(Attr(input.Value, "value"), "")
            End Select
        Next
        For Each list As Match In Regex.Matches(Html, "<select\b[^>]*>.*?</select>", RegexOptions.Singleline)
            Dim chosen As Match = Regex.Match(list.Value, "<option selected=""selected"" value=""([^""]*)""")
            If Not chosen.Success AndAlso Attr(list.Value, "size") Is Nothing Then chosen = Regex.Match(list.Value, "<option[^>]* value=""([^""]*)""")
            If chosen.Success Then fields(Attr(list.Value, "name")) = WebUtility.HtmlDecode(chosen.Groups(1).Value)
        Next
        For Each change As String In changes
            Dim parts As String() = change.Split("="c, 2)
            If parts(1) = "" AndAlso Attr(Tag("input", parts(0)), "type") = "checkbox" Then fields.Remove(parts(0)) Else fields(parts(0)) = parts(1)
        Next
        Return fields
    End Function

    ''' <summary>
    ''' The value of a list's option by its text, for choosing it in a change.
    ''' </summary>
    Public Function OptionValue(listId As String, text As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(Element("select", listId), "value=""([^""]*)"">" & Regex.Escape(text) & "<").Groups(1).Value)
    End Function

    Public Function Options(listId As String) As String()
        Return Regex.Matches(Element("select", listId), "<option[^>]*>([^<]*)<").Select(Function(m) WebUtility.HtmlDecode(m.Groups(1).Value)).ToArray()
    End Function

    Public Function Selected(listId As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(Element("select", listId), "<option selected=""selected""[^>]*>([^<]*)<").Groups(1).Value)
    End Function

    Public Function Tag(name As String, id As String) As String
        Return Regex.Match(Html, $"<{name}\b[^>]*\bid=""{id}""[^>]*>").Value
    End Function

    Public Function Element(name As String, id As String) As String
        Return Regex.Match(Html, $"<{name}\b[^>]*\bid=""{id}""[^>]*>.*?</{name}>", RegexOptions.Singleline).Value
    End Function

    ''' <summary>
    ''' The text inside an element, tags left out.
    ''' </summary>
    Public Function Text(name As String, id As String) As String
        Return WebUtility.HtmlDecode(Regex.Replace(Element(name, id), "<[^>]*>", "")).Trim()
    End Function

    Public Function Value(id As String) As String
        Return WebUtility.HtmlDecode(If(Attr(Tag("input", id), "value"), ""))
    End Function

    ''' <summary>
    ''' The rows of a data grid below its header, each as its cells' texts.
    ''' </summary>
    Public Function Rows(gridId As String) As String()()
        Return Regex.Matches(Element("table", gridId), "<tr>(.*?)</tr>", RegexOptions.Singleline).Skip(1).Select(
            Function(row) Regex.Matches(row.Groups(1).Value, "<td>(.*?)</td>", RegexOptions.Singleline).Select(
                Function(cell) WebUtility.HtmlDecode(Regex.Replace(cell.Groups(1).Value, "<[^>]*>", "")).Trim()).ToArray()).ToArray()
    End Function

    Public Shared Function Attr(tag As String, name As String) As String
        Dim found As Match = Regex.Match(tag, $"\b{name}=""([^""]*)""")
        Return If(found.Success, found.Groups(1).Value, Nothing)
    End Function
End Class
