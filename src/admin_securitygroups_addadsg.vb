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
End Class
