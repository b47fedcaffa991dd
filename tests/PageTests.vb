''' <summary>
''' Tests of the page through the site that ../start test serves from a temporary copy of src/,
''' whose folder is in SITE_DIR. Each test starts from this project's own data file, with two AD
''' domains and no saved security groups; the tests of one class run one at a time.
''' </summary>
Public Class PageTests
    ''' <summary>
    ''' Each test posts to this fixed local address, so the site must be served on port 8080 while
    ''' the tests run.
    ''' </summary>
    Private Const PageUrl As String = "http://127.0.0.1:8080/admin/securitygroups/addadsg.aspx"

    ''' <summary>
    ''' Redirects are not followed, so the Save and Cancel tests can read the 302 status and its
    ''' Location header themselves instead of getting the list page.
    ''' </summary>
    Private Shared ReadOnly Client As New HttpClient(New HttpClientHandler() With {.AllowAutoRedirect = False})

    Private ReadOnly DataFile As String = Path.Combine(Environment.GetEnvironmentVariable("SITE_DIR"), "App_Data", "Security.xml")

    Public Sub New()
        ' xUnit builds a new instance for each test, so this copy runs before every test; the
        ' overwrite flag replaces any groups that an earlier test's save wrote to the site's file.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Security.xml"), DataFile, True)
    End Sub

    Private Shared Function GetPage() As String
        Return Client.GetStringAsync(PageUrl).Result
    End Function

    ''' <summary>
    ''' Posts the page back as a browser does: its hidden fields, text boxes and selected options,
    ''' then the given fields over them.
    ''' </summary>
    Private Shared Function PostBack(ByVal html As String, ByVal ParamArray fields As String()) As HttpResponseMessage
        Dim form As New List(Of KeyValuePair(Of String, String))
        ' Only inputs whose tag begins with a hidden or text type are gathered, which takes the
        ' page's hidden state fields and its text boxes but no buttons, so no button counts as
        ' clicked unless the test passes its fields.
        For Each input As Match In Regex.Matches(html, "<input type=""(?:hidden|text)""[^>]*>")
            form.Add(New KeyValuePair(Of String, String)(Attribute(input.Value, "name"), Attribute(input.Value, "value")))
        Next
        For Each list As Match In Regex.Matches(html, "<select name=""(\w+)"".*?</select>", RegexOptions.Singleline)
            ' The first selected option; a drop-down list with none selected posts its first option.
            Dim item As Match = Regex.Match(list.Value, "<option selected=""selected""[^>]*>")
            ' A list marked multiple with nothing selected is left out of the form, while a
            ' drop-down list falls back to its first option.
            If Not item.Success AndAlso Not list.Value.Contains("multiple") Then
                item = Regex.Match(list.Value, "<option[^>]*>")
            End If
            If item.Success Then
                form.Add(New KeyValuePair(Of String, String)(list.Groups(1).Value, Attribute(item.Value, "value")))
            End If
        Next
        ' The fields come in name and value pairs. Each given name first removes any gathered
        ' field of that name, so passing SecurityGroupName replaces the text box value read from
        ' the page rather than adding a second one.
        For i As Integer = 0 To fields.Length - 1 Step 2
            Dim name As String = fields(i)
            form.RemoveAll(Function(field) field.Key = name)
            form.Add(New KeyValuePair(Of String, String)(fields(i), fields(i + 1)))
        Next
        Return Client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        ' The leading space keeps the name from matching the end of a longer attribute name, and
        ' the value is HTML-decoded, so an encoded ampersand comes back as a plain one.
        Return WebUtility.HtmlDecode(Regex.Match(tag, " " & name & "=""([^""]*)""").Groups(1).Value)
    End Function

    Private Shared Function Body(ByVal response As HttpResponseMessage) As String
        ' A redirect or an error page fails the test here, before its body is read.
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Return response.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function ListedGroups(ByVal html As String) As String()
        ' Singleline lets the lazy match span the options' lines and stop at this list's own
        ' closing tag.
        Dim list As String = Regex.Match(html, "<select name=""SecurityGroupListBox"".*?</select>", RegexOptions.Singleline).Value
        Return Regex.Matches(list, "<option[^>]*>([^<]*)</option>").Cast(Of Match)().Select(Function(item) item.Groups(1).Value).ToArray()
    End Function

    Private Shared Function Status(ByVal html As String) As String
        Return Regex.Match(html, "<span id=""StatusLabel"">([^<]*)</span>").Groups(1).Value
    End Function

    Private Shared Function TextBoxValue(ByVal html As String, ByVal name As String) As String
        Return Attribute(Regex.Match(html, "<input [^>]*name=""" & name & """[^>]*>").Value, "value")
    End Function

    Private Shared Function Search(ByVal name As String, Optional ByVal ldapFilter As String = "") As String
        ' An image button posts its click point as name.x and name.y, and ASP.NET raises
        ' SearchButton's Click from those fields. Each search starts from a fresh page, so the
        ' first domain is chosen.
        Return Body(PostBack(GetPage(), "SecurityGroupName", name, "ADDomainLDAP", ldapFilter, "SearchButton.x", "5", "SearchButton.y", "5"))
    End Function

    Private Function SavedGroups() As DataRowCollection
        Dim data As New DataSet()
        data.ReadXml(DataFile)
        Return data.Tables("SecurityGroups").Rows
    End Function

    <Fact>
    Public Sub PageOpensWithItsControlsAndScript()
        Dim html As String = GetPage()
        Assert.Contains("Add Active Directory Security Group", html)
        For Each id As String In {"SecurityGroupName", "SearchButton", "ADDomainComboBox", "ADDomainLDAP", "Description",
                                  "ViewDetailsButton", "SecurityGroupListBox", "SaveButton", "SaveAddButton", "CancelButton"}
            Assert.Contains("id=""" & id & """", html)
        Next
        For Each script As String In {"function pageLoad()", "function searchButtonClicked()",
                                      "function viewSecurityGroupMembership()", "function startProcessing()", "function $find("}
            Assert.Contains(script, html)
        Next
        ' The page must render right to its closing tag, not stop partway with an error.
        Assert.EndsWith("</html>", html)
    End Sub

    ' Search, pick, domain change and membership.

    <Fact>
    Public Sub SearchByPartOfNameListsMatchingGroupsInOrder()
        Dim html As String = Search("ales")
        ' The pattern *ales* matches both names, and the expected order is the order in which the
        ' list renders them.
        Assert.Equal({"Sales", "Sales Managers"}, ListedGroups(html))
        Assert.Equal("Status: 2 security group(s) found", Status(html))
    End Sub

    <Fact>
    Public Sub SearchWithEmptyNameListsEveryGroup()
        Assert.Equal({"IT Admins", "Marketing", "Sales", "Sales Managers"}, ListedGroups(Search("")))
    End Sub

    <Fact>
    Public Sub MalformedLdapFilterLeavesListEmptyAndShowsError()
        ' The unclosed parenthesis makes the filter malformed, so the page's catch empties the
        ' list and shows the exception's message.
        Dim html As String = Search("", "(description=*")
        Assert.Empty(ListedGroups(html))
        Assert.Equal("Status: Filter Error", Status(html))
    End Sub

    <Fact>
    Public Sub PickingGroupFillsNameBox()
        Dim html As String = Search("Admins")
        Dim group As String = Attribute(Regex.Match(html, "<option[^>]*>IT Admins<").Value, "value")
        ' Naming the list in __EVENTTARGET, as its auto-postback would, raises
        ' SelectedIndexChanged. The option's value is the group's LDAP path.
        html = Body(PostBack(html, "__EVENTTARGET", "SecurityGroupListBox", "SecurityGroupListBox", group))
        Assert.Equal("IT Admins", TextBoxValue(html, "SecurityGroupName"))
    End Sub

    <Fact>
    Public Sub ChangingDomainShowsItsLdapFilterAndClearsResults()
        ' The search fills the list first, so the test can see the domain change clear it.
        Dim html As String = Body(PostBack(Search("Sales"), "__EVENTTARGET", "ADDomainComboBox", "ADDomainComboBox", "other.local"))
        Assert.Equal("(description=*)", TextBoxValue(html, "ADDomainLDAP"))
        Assert.Empty(ListedGroups(html))
        Assert.Equal("Status: ", Status(html))
    End Sub

    <Fact>
    Public Sub MembershipAnswersWithAlertNamingMembers()
        Dim html As String = Search("Admins")
        Dim group As String = Attribute(Regex.Match(html, "<option[^>]*>IT Admins<").Value, "value")
        ' There is no __EVENTTARGET here: the click comes from the .x and .y fields, and the group
        ' is the one selected in the posted list.
        html = Body(PostBack(html, "SecurityGroupListBox", group, "ViewDetailsButton.x", "5", "ViewDetailsButton.y", "5"))
        ' JavaScriptStringEncode with quotes wraps the text in double quotes and writes each line
        ' feed as \n.
        Assert.Contains("alert(""IT Admins members:\nCarol White\nDave Brown"");", html)
    End Sub

    ' Save, Save & Add Another and Cancel.

    <Fact>
    Public Sub SaveStoresGroupAndRedirectsToList()
        Dim response As HttpResponseMessage = PostBack(GetPage(), "SecurityGroupName", "Sales", "Description", "The sales team", "__EVENTTARGET", "SaveButton")
        ' Response.Redirect answers with 302 Found and the target resolved against the page's
        ' folder.
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/admin/securitygroups/default.aspx", response.Headers.Location.OriginalString)
        ' The row holds name, description and domain in that order, and example.local is the
        ' drop-down's first option, which the form posts when none is selected.
        Assert.Equal({"Sales", "The sales team", "example.local"}, SavedGroups()(0).ItemArray)
    End Sub

    <Fact>
    Public Sub SaveAndAddStoresGroupAndClearsForm()
        Dim html As String = Search("Sales")
        html = Body(PostBack(html, "SecurityGroupName", "Sales", "Description", "The sales team", "__EVENTTARGET", "SaveAddButton"))
        Assert.Equal("Status: Security Group 'Sales' added", Status(html))
        Assert.Empty(ListedGroups(html))
        Assert.Equal("", TextBoxValue(html, "SecurityGroupName"))
        Assert.Equal("", TextBoxValue(html, "Description"))
        Assert.Equal({"Sales", "The sales team", "example.local"}, SavedGroups()(0).ItemArray)
    End Sub

    <Fact>
    Public Sub CancelRedirectsToListAndStoresNothing()
        Dim response As HttpResponseMessage = PostBack(GetPage(), "SecurityGroupName", "Sales", "__EVENTTARGET", "CancelButton")
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/admin/securitygroups/default.aspx", response.Headers.Location.OriginalString)
        Assert.Empty(SavedGroups())
    End Sub

    <Fact>
    Public Sub SaveWithEmptyNameStoresNothing()
        ' Body is called here only for its 200 check. The test expects an empty name to make the
        ' page invalid, so SaveSecurityGroup returns False before it writes anything.
        Body(PostBack(GetPage(), "SecurityGroupName", "", "Description", "The sales team", "__EVENTTARGET", "SaveButton"))
        Assert.Empty(SavedGroups())
    End Sub
End Class
