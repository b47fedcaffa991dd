''' <summary>
''' Tests of the page, served by ../start test from a temporary copy of src/ whose folder is in
''' SITE_DIR. They share that copy's data file, so they run one at a time.
''' </summary>
Public Class PageTests
    Private Const PageUrl As String = "http://127.0.0.1:8080/admin/securitygroups/addadsg.aspx"

    Private Shared ReadOnly Client As New HttpClient()

    <Fact>
    Public Sub PageOpensWithItsControlsAndScript()
        Dim response As HttpResponseMessage = Client.GetAsync(PageUrl).Result
        Dim html As String = response.Content.ReadAsStringAsync().Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("Add Active Directory Security Group", html)
        For Each id As String In {"SecurityGroupName", "SearchButton", "ADDomainComboBox", "ADDomainLDAP", "Description",
                                  "ViewDetailsButton", "SecurityGroupListBox", "SaveButton", "SaveAddButton", "CancelButton"}
            Assert.Matches("id=""" & id & """", html)
        Next
        For Each script As String In {"function pageLoad()", "function searchButtonClicked()",
                                      "function viewSecurityGroupMembership()", "function startProcessing()", "function $find("}
            Assert.Contains(script, html)
        Next
        Assert.EndsWith("</html>", html)
    End Sub
End Class
