''' <summary>
''' Code-behind of ~/admin/securitygroups/addadsg.aspx: the controls that the compiled page builds,
''' and their handlers. SupportAutoEvents is False, so handlers are attached with Handles.
''' </summary>
Public Class admin_securitygroups_addadsg
    Inherits System.Web.UI.Page

    Protected WithEvents litHead As Literal
    Protected WithEvents RadCodeBlock1 As Telerik.Web.UI.RadCodeBlock
    Protected WithEvents Head1 As System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents RadScriptManager1 As Telerik.Web.UI.RadScriptManager
    Protected WithEvents RadAjaxManager1 As Telerik.Web.UI.RadAjaxManager
    Protected WithEvents Image2 As Image
    Protected WithEvents RadTabStrip1 As Telerik.Web.UI.RadTabStrip
    Protected WithEvents SecurityGroupLabel As Label
    Protected WithEvents SecurityGroupName As TextBox
    Protected WithEvents SearchButton As ImageButton
    Protected WithEvents ADDomainComboBox As Telerik.Web.UI.RadComboBox
    Protected WithEvents ADDomainLDAP As TextBox
    Protected WithEvents Label1 As Label
    Protected WithEvents Description As TextBox
    Protected WithEvents loadingImage1 As Image
    Protected WithEvents RadAjaxLoadingPanel1 As Telerik.Web.UI.RadAjaxLoadingPanel
    Protected WithEvents ViewDetailsButton As ImageButton
    Protected WithEvents SecurityGroupListBox As Telerik.Web.UI.RadListBox
    Protected WithEvents RadAjaxPanel1 As Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents SecurityGroupDetailsPage As Telerik.Web.UI.RadPageView
    Protected WithEvents RadMultiPage1 As Telerik.Web.UI.RadMultiPage
    Protected WithEvents StatusLabel As Label
    Protected WithEvents SaveButton As LinkButton
    Protected WithEvents SaveAddButton As LinkButton
    Protected WithEvents CancelButton As LinkButton
    Protected WithEvents loadingImage2 As Image
    Protected WithEvents RadAjaxLoadingPanel2 As Telerik.Web.UI.RadAjaxLoadingPanel
    Protected WithEvents MainPanel As Telerik.Web.UI.RadAjaxPanel
    Protected WithEvents RequiredFieldValidator1 As RequiredFieldValidator
    Protected WithEvents ValidationSummary1 As ValidationSummary
    Protected WithEvents form1 As System.Web.UI.HtmlControls.HtmlForm

    ' The AD domains and the saved security groups.
    Private Const SecurityDataPath As String = "~/App_Data/Security.xml"

    ''' <summary>Reads the AD domains and the saved security groups anew.</summary>
    Private Function ReadSecurityData() As DataSet
        Dim data As New DataSet()
        data.ReadXml(Server.MapPath(SecurityDataPath))
        Return data
    End Function

    ''' <summary>The AD domain chosen in ADDomainComboBox, which is bound to the domains in their order.</summary>
    Private Function SelectedDomain() As DataRow
        Return ReadSecurityData().Tables("ADDomains").Rows(ADDomainComboBox.SelectedIndex)
    End Function

    Private Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not IsPostBack Then
            Dim domains As DataTable = ReadSecurityData().Tables("ADDomains")
            ADDomainComboBox.DataSource = domains
            ADDomainComboBox.DataTextField = "DomainName"
            ADDomainComboBox.DataValueField = "DomainName"
            ADDomainComboBox.DataBind()
            ADDomainLDAP.Text = domains.Rows(0)("LDAPFilter").ToString()
        End If
    End Sub

    ' The list and the status belong to the domain that was chosen before.
    Private Sub ADDomainComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ADDomainComboBox.SelectedIndexChanged
        ADDomainLDAP.Text = SelectedDomain()("LDAPFilter").ToString()
        SecurityGroupListBox.Items.Clear()
        StatusLabel.Text = "Status: "
    End Sub

    ''' <summary>
    ''' Lists the chosen domain's security groups whose name contains the name box's text, narrowed
    ''' by the LDAP filter box. An empty name finds every group.
    ''' </summary>
    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles SearchButton.Click
        Dim namePattern As String = If(SecurityGroupName.Text = "", "*", "*" & SecurityGroupName.Text & "*")
        SecurityGroupListBox.Items.Clear()
        Try
            Dim searcher As New DirectorySearcher(New DirectoryEntry(SelectedDomain()("LDAPPath").ToString()), "(&(objectClass=group)(cn=" & namePattern & ")" & ADDomainLDAP.Text & ")", {"cn"})
            For Each result As SearchResult In searcher.FindAll()
                SecurityGroupListBox.Items.Add(New ListItem(result.Properties("cn")(0).ToString(), result.Path))
            Next
            StatusLabel.Text = "Status: " & SecurityGroupListBox.Items.Count & " security group(s) found"
        Catch ex As Exception
            ' The directory is unreachable or the LDAP filter is malformed.
            SecurityGroupListBox.Items.Clear()
            StatusLabel.Text = "Status: " & ex.Message
        End Try
    End Sub

    Private Sub SecurityGroupListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecurityGroupListBox.SelectedIndexChanged
        If SecurityGroupListBox.SelectedItem IsNot Nothing Then
            SecurityGroupName.Text = SecurityGroupListBox.SelectedItem.Text
        End If
    End Sub

    ''' <summary>
    ''' Shows the members of the selected group in a message box. Its Ajax setting updates only this
    ''' button, so the answer is a startup script.
    ''' </summary>
    Private Sub ViewDetailsButton_Click(ByVal sender As Object, ByVal e As ImageClickEventArgs) Handles ViewDetailsButton.Click
        Dim group As ListItem = SecurityGroupListBox.SelectedItem
        ' The item's value is the group's path, ldap://server/DN: each member's DN is read on that server.
        Dim server As String = group.Value.Substring(0, group.Value.IndexOf("/"c, "ldap://".Length) + 1)
        Dim members As String = group.Text & " members:"
        For Each member As String In New DirectoryEntry(group.Value).Properties("member")
            members &= vbLf & New DirectoryEntry(server & member).Properties("cn").Value.ToString()
        Next
        ClientScript.RegisterStartupScript(Me.GetType(), "members", "alert(" & HttpUtility.JavaScriptStringEncode(members, True) & ");", True)
    End Sub

    ''' <summary>Saves the security group and goes back to the list of security groups.</summary>
    Private Sub SaveButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveButton.Click
        If SaveSecurityGroup() Then
            Response.Redirect("default.aspx")
        End If
    End Sub

    ''' <summary>Saves the security group and clears the form for the next one.</summary>
    Private Sub SaveAddButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveAddButton.Click
        If SaveSecurityGroup() Then
            StatusLabel.Text = "Status: Security Group '" & SecurityGroupName.Text & "' added"
            SecurityGroupName.Text = ""
            Description.Text = ""
            SecurityGroupListBox.Items.Clear()
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Response.Redirect("default.aspx")
    End Sub

    ''' <summary>
    ''' Adds the security group in the name box, with its description and AD domain, to the saved
    ''' security groups. Nothing is saved when the page is not valid.
    ''' </summary>
    Private Function SaveSecurityGroup() As Boolean
        If Not IsValid Then
            Return False
        End If
        Dim data As DataSet = ReadSecurityData()
        data.Tables("SecurityGroups").Rows.Add(SecurityGroupName.Text, Description.Text, ADDomainComboBox.SelectedValue)
        data.WriteXml(Server.MapPath(SecurityDataPath), XmlWriteMode.WriteSchema)
        Return True
    End Function
End Class
