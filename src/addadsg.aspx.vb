Namespace ASP
''' <summary>
''' Page class for ~/admin/securitygroups/addadsg.aspx; it adds only markup construction on top of
''' the inherited page class, and the per-request processing stays in the base class.
''' </summary>
Public Class admin_securitygroups_addadsg_aspx
    Inherits Global.admin_securitygroups_addadsg

    ''' <summary>
    ''' True once the string resource and dependency list have been loaded into the Shared fields;
    ''' after that, every new instance skips the loading block in New.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' The page's text resource, read once and handed to SetStringResourcePointer so that
    ''' WriteUTF8ResourceString and CreateResourceBasedLiteralControl can copy slices of it by
    ''' offset and length.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Wrapped form of the two dependency paths built in New; FrameworkInitialize registers it on
    ''' every instance after the control tree is built.
    ''' </summary>
    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        ' Set before the one-time block so the virtual path is already known when
        ' ReadStringResource runs for the first instance.
        Me.AppRelativeVirtualPath = "~/admin/securitygroups/addadsg.aspx"
        ' Only the first instance in the application domain gets here; later instances reuse the
        ' Shared values unchanged.
        If Not __initialized Then
            __stringResource = Me.ReadStringResource()
            ' In Visual Basic the bound is the highest index, so dependencies(1) holds two paths,
            ' at indexes 0 and 1: the markup file and its code file.
            Dim dependencies(1) As String
            dependencies(0) = "~/admin/securitygroups/addadsg.aspx"
            dependencies(1) = "~/admin/securitygroups/addadsg.aspx.vb"
            __fileDependencies = GetWrappedFileDependencies(dependencies)
            __initialized = True
        End If
    End Sub

    ''' <summary>
    ''' Returning False turns off AutoEventWireup, so handlers named like Page_Load are not bound by
    ''' name; page events must be attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As Global.System.Web.UI.HtmlControls.HtmlLink
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlLink()
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As Global.System.Web.UI.HtmlControls.HtmlTitle
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlTitle()
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As Global.System.Web.UI.WebControls.Literal
        Dim ctrl As New Global.System.Web.UI.WebControls.Literal()
        Me.litHead = ctrl
        ctrl.ID = "litHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As Global.Telerik.Web.UI.RadCodeBlock
        Dim ctrl As New Global.Telerik.Web.UI.RadCodeBlock()
        Me.RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        ctrl.SetRenderMethodDelegate(New Global.System.Web.UI.RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
        Return ctrl
    End Function

    ''' <summary>
    ''' Writes the page's inline script by alternating fixed text with the ClientIDs of
    ''' SecurityGroupName, SecurityGroupListBox and ADDomainComboBox. The resource slices follow one
    ''' another with no gap: 0 + 337 = 337, 337 + 1408 = 1745, and 1745 + 818 = 2563, where the
    ''' first resource literal of the details page begins. Because the ClientIDs are read while the
    ''' page renders, the script always names the ids the browser actually receives. All three
    ''' controls must still exist then, or reading ClientID fails.
    ''' </summary>
    Private Sub __RenderRadCodeBlock1(ByVal __w As Global.System.Web.UI.HtmlTextWriter, ByVal parameterContainer As Global.System.Web.UI.Control)
        __w.Write(vbCrLf & "   <script type=""text/javascript"">" & vbCrLf & vbCrLf & "       function pageLoad() {" & vbCrLf & "           setTimeout(function () {" & vbCrLf & "               document.getElementById('")
        ' The group-name text box's rendered id goes straight into the getElementById call opened
        ' at the end of the previous write.
        __w.Write(SecurityGroupName.ClientID)
        ' Copies bytes 0 to 336 of the string resource, which continue the script after the
        ' text-box id.
        Me.WriteUTF8ResourceString(__w, 0, 337, True)
        ' First of two places where the list box's rendered id is written into the script.
        __w.Write(SecurityGroupListBox.ClientID)
        ' Copies 1408 bytes starting at offset 337, which is where the previous slice ended.
        Me.WriteUTF8ResourceString(__w, 337, 1408, True)
        ' The closing quote in the next write ends the string this id was written into.
        __w.Write(SecurityGroupListBox.ClientID)
        ' After the list-box lookup, the script reads the selected item and opens a $find call for
        ' the domain combo box, storing the result in ADDomainListBox.
        __w.Write(""");" & vbCrLf & "           var listBox1Selected = 'True';" & vbCrLf & "           var selectedItem1 = listBox1.get_selectedItem();" & vbCrLf & vbCrLf & "           ADDomainListBox = $find(""")
        ' The combo box's rendered id completes the $find argument opened by the previous write.
        __w.Write(ADDomainComboBox.ClientID)
        ' Final slice, 818 bytes at offset 1745, which ends at 2563 and closes the script block.
        Me.WriteUTF8ResourceString(__w, 1745, 818, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As Global.System.Web.UI.HtmlControls.HtmlHead
        ' The string argument is the tag name the head element renders with.
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlHead("head")
        Me.Head1 = ctrl
        ctrl.ID = "Head1"
        ' Head children are added in the order they render: stylesheet link, the two script
        ' includes, title, litHead, then the inline script block.
        Dim link As Global.System.Web.UI.HtmlControls.HtmlLink = Me.__BuildControl__control2()
        Dim title As Global.System.Web.UI.HtmlControls.HtmlTitle
        Dim headLiteral As Global.System.Web.UI.WebControls.Literal
        Dim codeBlock As Global.Telerik.Web.UI.RadCodeBlock
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(link)
        ' These src paths are written as given: they start with "/" and get no "~" resolution,
        ' unlike the stylesheet link.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8000.min.js""></script>" & vbCrLf & "    "))
        title = Me.__BuildControl__control3()
        parser.AddParsedSubObject(title)
        headLiteral = Me.__BuildControllitHead()
        parser.AddParsedSubObject(headLiteral)
        codeBlock = Me.__BuildControlRadCodeBlock1()
        ' Added last, so the inline script follows the jQuery and library includes in the head.
        parser.AddParsedSubObject(codeBlock)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As Global.Telerik.Web.UI.RadScriptManager
        ' Script manager for the page; it sits in the form ahead of every Ajax control that needs
        ' it.
        Dim ctrl As New Global.Telerik.Web.UI.RadScriptManager()
        Me.RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ' ScriptManager.AsyncPostBackTimeout is in seconds, so partial postbacks may run for up to
        ' 3600 s, one hour, before the client gives up.
        ctrl.AsyncPostBackTimeout = 3600
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As Global.Telerik.Web.UI.AjaxUpdatedControl
        ' Target of the SearchButton setting: the whole MainPanel is refreshed, with
        ' RadAjaxLoadingPanel1 shown while the request runs. Both are matched by ID string, so
        ' renaming either control breaks the link silently.
        Dim ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ctrl.ControlID = "MainPanel"
        ctrl.LoadingPanelID = "RadAjaxLoadingPanel1"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        ' The collection gets exactly one updated control, the MainPanel entry built above.
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control7()
        __ctrl.Add(updatedControl)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As Global.Telerik.Web.UI.AjaxSetting
        ' An Ajax postback started by SearchButton updates the controls listed in UpdatedControls
        ' instead of reloading the page.
        Dim ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "SearchButton"
        Me.__BuildControl__control6(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ' ViewDetailsButton updates only itself, so its click refreshes just the button and leaves
        ' the rest of MainPanel in place.
        ctrl.ControlID = "ViewDetailsButton"
        ' Inline render mode wraps the updated control in an inline element, so the 16-pixel icon
        ' stays on its line in the table cell.
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control10()
        __ctrl.Add(updatedControl)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "ViewDetailsButton"
        Me.__BuildControl__control9(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As Global.Telerik.Web.UI.AjaxUpdatedControl
        Dim ctrl As New Global.Telerik.Web.UI.AjaxUpdatedControl()
        ' SaveButton also updates only itself, with RadAjaxLoadingPanel2 (the last control in
        ' MainPanel) as its loading indicator.
        ctrl.ControlID = "SaveButton"
        ctrl.LoadingPanelID = "RadAjaxLoadingPanel2"
        ctrl.UpdatePanelRenderMode = Global.System.Web.UI.UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As Global.Telerik.Web.UI.AjaxUpdatedControlsCollection)
        Dim updatedControl As Global.Telerik.Web.UI.AjaxUpdatedControl = Me.__BuildControl__control13()
        __ctrl.Add(updatedControl)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As Global.Telerik.Web.UI.AjaxSetting
        Dim ctrl As New Global.Telerik.Web.UI.AjaxSetting()
        ctrl.AjaxControlID = "SaveButton"
        Me.__BuildControl__control12(ctrl.UpdatedControls)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal __ctrl As Global.Telerik.Web.UI.AjaxSettingsCollection)
        Dim searchSetting As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control5()
        __ctrl.Add(searchSetting)
        Dim viewDetailsSetting As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control8()
        __ctrl.Add(viewDetailsSetting)
        Dim saveSetting As Global.Telerik.Web.UI.AjaxSetting = Me.__BuildControl__control11()
        __ctrl.Add(saveSetting)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As Global.Telerik.Web.UI.RadAjaxManager
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxManager()
        Me.RadAjaxManager1 = ctrl
        ' ApplyStyleSheetSkin runs before the other properties are set, so values set explicitly
        ' below win over any stylesheet-theme skin; every skinnable builder in the page follows
        ' the same order.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        ' Fills AjaxSettings with the three initiator-to-target mappings built above.
        Me.__BuildControl__control4(ctrl.AjaxSettings)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As New Global.System.Web.UI.WebControls.Image()
        Me.Image2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image2"
        ' The "~" path is resolved to the application root when the image renders.
        ctrl.ImageUrl = "~/images/black-security-groups-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.Baseline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As Global.Telerik.Web.UI.RadTab
        Dim ctrl As New Global.Telerik.Web.UI.RadTab()
        ctrl.ApplyStyleSheetSkin(Me)
        ' The only tab, matching the single page view in RadMultiPage1.
        ctrl.Text = "Security Group Details"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As Global.Telerik.Web.UI.RadTabCollection)
        Dim tab As Global.Telerik.Web.UI.RadTab = Me.__BuildControl__control15()
        __ctrl.Add(tab)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As Global.Telerik.Web.UI.RadTabStrip
        Dim ctrl As New Global.Telerik.Web.UI.RadTabStrip()
        Me.RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ctrl.Orientation = Global.Telerik.Web.UI.TabStripOrientation.HorizontalTop
        ' The strip is 697 px wide, 2 px wider than the 695 px multipage beneath it.
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(697.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.SelectedIndex = 0
        ' MultiPageID links the tab strip to RadMultiPage1 by ID; together with SelectedIndex 0 on
        ' both controls, the single tab opens the single page view.
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.Skin = "Metro"
        ' Tab clicks don't trigger RequiredFieldValidator1, so an empty group name doesn't block
        ' switching tabs.
        ctrl.CausesValidation = False
        Me.__BuildControl__control14(ctrl.Tabs)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSecurityGroupLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.SecurityGroupLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SecurityGroupLabel"
        ctrl.Text = "Security Group Name"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSecurityGroupName() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        Me.SecurityGroupName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SecurityGroupName"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(480.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Rendered as the maxlength attribute, which caps input in the browser at 255 characters.
        ctrl.MaxLength = 255
        ' Pressing Enter (keyCode 13) clicks the element whose id is 'SearchButton' and returns
        ' false to stop the browser's default form submit. This works only as long as the search
        ' button's rendered id is exactly 'SearchButton'.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeydown", "if (event.keyCode == 13) { document.getElementById('SearchButton').click(); return false; }")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSearchButton() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As New Global.System.Web.UI.WebControls.ImageButton()
        Me.SearchButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SearchButton"
        ctrl.ImageUrl = "/images/search.gif"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.AbsMiddle
        ' The postback goes ahead only when searchButtonClicked() returns a true value; a false
        ' return cancels it on the client.
        ctrl.OnClientClick = "return searchButtonClicked();"
        ' Searching does not run validation, so it works before the required group name has a
        ' value.
        ctrl.CausesValidation = False
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -4px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlADDomainComboBox() As Global.Telerik.Web.UI.RadComboBox
        Dim ctrl As New Global.Telerik.Web.UI.RadComboBox()
        Me.ADDomainComboBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ADDomainComboBox"
        ctrl.Skin = "Metro"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(506.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Picking a domain posts back at once; with CausesValidation False that postback isn't
        ' blocked by the empty-name validator.
        ctrl.AutoPostBack = True
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlADDomainLDAP() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        Me.ADDomainLDAP = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ADDomainLDAP"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(503.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The LDAP filter is capped at 100 characters in the browser, shorter than the 255 allowed
        ' for the name and description.
        ctrl.MaxLength = 100
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Text = "Description"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDescription() As Global.System.Web.UI.WebControls.TextBox
        Dim ctrl As New Global.System.Web.UI.WebControls.TextBox()
        Me.Description = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Description"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(503.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Same 255-character browser cap as the group name.
        ctrl.MaxLength = 255
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlloadingImage1() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As New Global.System.Web.UI.WebControls.Image()
        Me.loadingImage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "loadingImage1"
        ' The same loading image is also built for the second loading panel.
        ctrl.ImageUrl = "~/images/loading.gif"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxLoadingPanel1() As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxLoadingPanel()
        Me.RadAjaxLoadingPanel1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxLoadingPanel1"
        ' A sticky loading panel shows at its own place in the markup instead of covering the
        ' updated control.
        ctrl.IsSticky = True
        Dim loadingImage As Global.System.Web.UI.WebControls.Image = Me.__BuildControlloadingImage1()
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(loadingImage)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlViewDetailsButton() As Global.System.Web.UI.WebControls.ImageButton
        Dim ctrl As New Global.System.Web.UI.WebControls.ImageButton()
        Me.ViewDetailsButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ViewDetailsButton"
        ctrl.ImageUrl = "~/images/black-view-members-16.png"
        ctrl.ImageAlign = Global.System.Web.UI.WebControls.ImageAlign.TextTop
        ' Alternate text shows when the icon can't load and gives the image button an accessible
        ' name.
        ctrl.AlternateText = "Click to view membership of the selected Security Group"
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(16.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(16.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The click posts back only when viewSecurityGroupMembership() returns a true value.
        ctrl.OnClientClick = "return viewSecurityGroupMembership();"
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSecurityGroupListBox() As Global.Telerik.Web.UI.RadListBox
        Dim ctrl As New Global.Telerik.Web.UI.RadListBox()
        Me.SecurityGroupListBox = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SecurityGroupListBox"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(300.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(655.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ctrl.Skin = "Metro"
        ' Several groups may be chosen at once; items are kept in ascending order.
        ctrl.SelectionMode = Global.Telerik.Web.UI.ListBoxSelectionMode.Multiple
        ctrl.Sort = Global.Telerik.Web.UI.RadListBoxSort.Ascending
        ' Each selection change posts back; because the list box sits inside RadAjaxPanel1, that
        ' postback is sent as an Ajax request.
        ctrl.AutoPostBack = True
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxPanel1() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxPanel()
        Me.RadAjaxPanel1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxPanel1"
        Dim listBox As Global.Telerik.Web.UI.RadListBox
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        ' Whitespace literals around the list box keep the rendered markup laid out like the
        ' source.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                        "))
        listBox = Me.__BuildControlSecurityGroupListBox()
        parser.AddParsedSubObject(listBox)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(" " & vbCrLf & "                    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSecurityGroupDetailsPage() As Global.Telerik.Web.UI.RadPageView
        Dim ctrl As New Global.Telerik.Web.UI.RadPageView()
        Me.SecurityGroupDetailsPage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SecurityGroupDetailsPage"
        Dim groupLabel As Global.System.Web.UI.WebControls.Label
        Dim ajaxPanel As Global.Telerik.Web.UI.RadAjaxPanel
        Dim groupName As Global.System.Web.UI.WebControls.TextBox
        Dim searchImageButton As Global.System.Web.UI.WebControls.ImageButton
        Dim domainComboBox As Global.Telerik.Web.UI.RadComboBox
        Dim ldapTextBox As Global.System.Web.UI.WebControls.TextBox
        Dim descriptionLabel As Global.System.Web.UI.WebControls.Label
        Dim descriptionTextBox As Global.System.Web.UI.WebControls.TextBox
        Dim loadingPanel As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim viewDetailsImageButton As Global.System.Web.UI.WebControls.ImageButton
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        ' Markup stored in the resource, 474 bytes starting at 2563, where the inline script's
        ' last slice ended. The later slices continue in order: 2563 + 474 = 3037, 3037 + 282 =
        ' 3319, and 3319 + 487 = 3806.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2563, 474, True))
        groupLabel = Me.__BuildControlSecurityGroupLabel()
        parser.AddParsedSubObject(groupLabel)
        ' The asterisk marks the name as required; the actual check is RequiredFieldValidator1.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("<span class=""requiredField"">*</span></td>" & vbCrLf & "                            <td>" & vbCrLf & "                            "))
        groupName = Me.__BuildControlSecurityGroupName()
        parser.AddParsedSubObject(groupName)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                            "))
        searchImageButton = Me.__BuildControlSearchButton()
        parser.AddParsedSubObject(searchImageButton)
        ' The AD Domain row is also marked required in the markup, but no validator in the form
        ' checks the combo box.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td style=""height: 30px; width: 150px;"">AD Domain <span class=""requiredField"">*</span></td>" & vbCrLf & "                            <td>"))
        domainComboBox = Me.__BuildControlADDomainComboBox()
        parser.AddParsedSubObject(domainComboBox)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                        </tr>" & vbCrLf & "                         <tr>" & vbCrLf & "                            <td style=""vertical-align: top; height: 30px; width: 150px;"">LDAP Filter :</td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        ldapTextBox = Me.__BuildControlADDomainLDAP()
        parser.AddParsedSubObject(ldapTextBox)
        ' The 282 bytes at offset 3037 close the LDAP row and open the description row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3037, 282, True))
        descriptionLabel = Me.__BuildControlLabel1()
        parser.AddParsedSubObject(descriptionLabel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</td>" & vbCrLf & "                            <td style=""height: 30px;"">"))
        descriptionTextBox = Me.__BuildControlDescription()
        parser.AddParsedSubObject(descriptionTextBox)
        ' The 487 bytes at offset 3319 lead up to the cell that holds the first loading panel.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3319, 487, True))
        loadingPanel = Me.__BuildControlRadAjaxLoadingPanel1()
        ' RadAjaxLoadingPanel1 is placed here, and being sticky it appears at this spot during
        ' searches that refresh MainPanel.
        parser.AddParsedSubObject(loadingPanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</div>" & vbCrLf & "                <div style=""float: right; width: 20px; padding-right: 3px;"">"))
        viewDetailsImageButton = Me.__BuildControlViewDetailsButton()
        parser.AddParsedSubObject(viewDetailsImageButton)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("</div>" & vbCrLf & "                </td></tr>" & vbCrLf & "                <tr><td>" & vbCrLf & "                    "))
        ' The list box gets its own row below the search fields and the view-details icon.
        ajaxPanel = Me.__BuildControlRadAjaxPanel1()
        parser.AddParsedSubObject(ajaxPanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "            </table>         " & vbCrLf & "        </div>" & vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As Global.Telerik.Web.UI.RadMultiPage
        Dim ctrl As New Global.Telerik.Web.UI.RadMultiPage()
        Me.RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ' With only one page view, index 0 is the only valid selection.
        ctrl.SelectedIndex = 0
        Dim pageView As Global.Telerik.Web.UI.RadPageView
        Dim parser As Global.System.Web.UI.IParserAccessor
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(695.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' The multipage takes its styling from the multiPage class.
        ctrl.CssClass = "multiPage"
        parser = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        ' The page view is surrounded by whitespace and HTML comment literals that render as plain
        ' text.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "        <!-- Beginning of Security Group Tab -->" & vbCrLf & "        "))
        pageView = Me.__BuildControlSecurityGroupDetailsPage()
        parser.AddParsedSubObject(pageView)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <!-- End of Security Group Tab -->" & vbCrLf & vbCrLf & "      "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlStatusLabel() As Global.System.Web.UI.WebControls.Label
        Dim ctrl As New Global.System.Web.UI.WebControls.Label()
        Me.StatusLabel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "StatusLabel"
        ctrl.Text = "Status: "
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.CssClass = "stLink2"
        ' startProcessing() is called without return, so its result never cancels the save
        ' postback.
        ctrl.OnClientClick = "startProcessing();"
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Save"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveAddButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.SaveAddButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveAddButton"
        ctrl.CssClass = "stLink2"
        ' Same client call as Save; the postback always continues after it.
        ctrl.OnClientClick = "startProcessing();"
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Save & Add Another"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCancelButton() As Global.System.Web.UI.WebControls.LinkButton
        Dim ctrl As New Global.System.Web.UI.WebControls.LinkButton()
        Me.CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CancelButton"
        ctrl.CssClass = "stLink2"
        ctrl.CausesValidation = False
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("Cancel"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlloadingImage2() As Global.System.Web.UI.WebControls.Image
        Dim ctrl As New Global.System.Web.UI.WebControls.Image()
        Me.loadingImage2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "loadingImage2"
        ctrl.ImageUrl = "~/images/loading.gif"
        ' The loadingImage class and the 2 px top margin position this image; the panel has no
        ' IsSticky setting, unlike RadAjaxLoadingPanel1.
        ctrl.CssClass = "loadingImage"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: 2px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxLoadingPanel2() As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxLoadingPanel()
        Me.RadAjaxLoadingPanel2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxLoadingPanel2"
        Dim loadingImage As Global.System.Web.UI.WebControls.Image = Me.__BuildControlloadingImage2()
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(loadingImage)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As Global.Telerik.Web.UI.RadAjaxPanel
        Dim ctrl As New Global.Telerik.Web.UI.RadAjaxPanel()
        ' MainPanel wraps nearly all visible content; it is the region the SearchButton setting
        ' replaces.
        Me.MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        Dim titleImage As Global.System.Web.UI.WebControls.Image
        Dim tabStrip As Global.Telerik.Web.UI.RadTabStrip
        Dim multiPage As Global.Telerik.Web.UI.RadMultiPage
        Dim statusText As Global.System.Web.UI.WebControls.Label
        Dim saveLink, saveAddLink, cancelLink As Global.System.Web.UI.WebControls.LinkButton
        Dim loadingPanel As Global.Telerik.Web.UI.RadAjaxLoadingPanel
        Dim parser As Global.System.Web.UI.IParserAccessor
        ' Width and height are 100 percent of the containing element rather than fixed pixels.
        ctrl.Width = New Global.System.Web.UI.WebControls.Unit(100.0, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(100.0, Global.System.Web.UI.WebControls.UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        parser = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "        <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "        <div class=""title"">"))
        titleImage = Me.__BuildControlImage2()
        parser.AddParsedSubObject(titleImage)
        ' The title text follows the image, separated by a non-breaking space.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("&nbsp;Add Active Directory Security Group</div> " & vbCrLf & "        <div class=""line"" style=""width: 320px;""></div>  " & vbCrLf & vbCrLf & "        To add a new Active Directory Security Group to Passwordstate, please use the search feature below." & vbCrLf & "        <br /><br />" & vbCrLf & "         "))
        tabStrip = Me.__BuildControlRadTabStrip1()
        parser.AddParsedSubObject(tabStrip)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "    "))
        multiPage = Me.__BuildControlRadMultiPage1()
        parser.AddParsedSubObject(multiPage)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "          <table style=""width: 700px; margin-top: 8px;"">" & vbCrLf & "                <tr>" & vbCrLf & "                    <td>" & vbCrLf & "                        <div style=""text-align: left"">" & vbCrLf & "                            "))
        ' The status label starts as "Status: ", and any text set on it later replaces this.
        statusText = Me.__BuildControlStatusLabel()
        parser.AddParsedSubObject(statusText)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </td>" & vbCrLf & "                    <td>" & vbCrLf & "                        <div style=""text-align: right"">" & vbCrLf & "                            "))
        ' Save and Save & Add Another keep the default CausesValidation of True, so an empty group
        ' name stops them through RequiredFieldValidator1.
        saveLink = Me.__BuildControlSaveButton()
        parser.AddParsedSubObject(saveLink)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                            "))
        saveAddLink = Me.__BuildControlSaveAddButton()
        parser.AddParsedSubObject(saveAddLink)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                            "))
        ' Cancel alone turns validation off, so it posts back even when the form is incomplete.
        cancelLink = Me.__BuildControlCancelButton()
        parser.AddParsedSubObject(cancelLink)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                        </div>" & vbCrLf & "                    </td>" & vbCrLf & "                </tr>" & vbCrLf & "            </table>" & vbCrLf & "        </div>" & vbCrLf & vbCrLf & "        "))
        ' Placed last inside MainPanel; the SaveButton Ajax setting refers to it by ID.
        loadingPanel = Me.__BuildControlRadAjaxLoadingPanel2()
        parser.AddParsedSubObject(loadingPanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        </div>" & vbCrLf & "        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator1() As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim ctrl As New Global.System.Web.UI.WebControls.RequiredFieldValidator()
        Me.RequiredFieldValidator1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator1"
        ' The target is named by ID string; renaming the text box's ID without updating this
        ' string breaks the validator.
        ctrl.ControlToValidate = "SecurityGroupName"
        ' Display None shows nothing next to the field; the message only reaches the user through
        ' ValidationSummary1.
        ctrl.Display = Global.System.Web.UI.WebControls.ValidatorDisplay.None
        ctrl.ErrorMessage = "Security Group Name is a required field"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidationSummary1() As Global.System.Web.UI.WebControls.ValidationSummary
        Dim ctrl As New Global.System.Web.UI.WebControls.ValidationSummary()
        Me.ValidationSummary1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ValidationSummary1"
        ctrl.Height = New Global.System.Web.UI.WebControls.Unit(67.0, Global.System.Web.UI.WebControls.UnitType.Pixel)
        ' Errors appear in a browser alert box, and with ShowSummary False nothing is written into
        ' the page.
        ctrl.ShowMessageBox = True
        ctrl.ShowSummary = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlForm()
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManager As Global.Telerik.Web.UI.RadScriptManager
        Dim ajaxManager As Global.Telerik.Web.UI.RadAjaxManager
        Dim mainAjaxPanel As Global.Telerik.Web.UI.RadAjaxPanel
        Dim requiredValidator As Global.System.Web.UI.WebControls.RequiredFieldValidator
        Dim summary As Global.System.Web.UI.WebControls.ValidationSummary
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(ctrl, Global.System.Web.UI.IParserAccessor)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        ' The script manager is added to the form before the Ajax manager and the panels, since
        ' ASP.NET Ajax controls need it to come first.
        scriptManager = Me.__BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    "))
        ajaxManager = Me.__BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        "))
        mainAjaxPanel = Me.__BuildControlMainPanel()
        ' MainPanel holds all the visible content; the validator and summary come after it but
        ' stay inside the outer container div.
        parser.AddParsedSubObject(mainAjaxPanel)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        requiredValidator = Me.__BuildControlRequiredFieldValidator1()
        parser.AddParsedSubObject(requiredValidator)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "        "))
        summary = Me.__BuildControlValidationSummary1()
        parser.AddParsedSubObject(summary)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "    </div>  " & vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal __ctrl As admin_securitygroups_addadsg_aspx)
        ' Set on the page before any child exists, so this page's view state is always encrypted
        ' no matter what controls ask for.
        __ctrl.ViewStateEncryptionMode = Global.System.Web.UI.ViewStateEncryptionMode.Always
        ' Culture is set before the controls are built, so culture-dependent setup in the builders
        ' sees the request's culture.
        Me.InitializeCulture()
        Dim head As Global.System.Web.UI.HtmlControls.HtmlHead
        Dim form As Global.System.Web.UI.HtmlControls.HtmlForm
        Dim parser As Global.System.Web.UI.IParserAccessor = CType(__ctrl, Global.System.Web.UI.IParserAccessor)
        ' The doctype and opening html tag are plain literal text, not server controls.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = Me.__BuildControlHead1()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = Me.__BuildControlform1()
        parser.AddParsedSubObject(form)
        ' The closing body and html tags come last, after the form.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        ' Must come before __BuildControlTree, because the inline script and the resource-based
        ' literals read the text by offset from this pointer.
        Me.SetStringResourcePointer(__stringResource, 0)
        ' Passes the page itself as the root that the head and form attach to.
        Me.__BuildControlTree(Me)
        ' Registers the two dependency paths gathered on the first construction.
        Me.AddWrappedFileDependencies(__fileDependencies)
        ' Turns on request validation, so form, query string and cookie values are checked for
        ' dangerous content when they are first read.
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        ' A fixed number for this page type; ASP.NET uses it when checking view state, so every
        ' instance must return the same value.
        Return 598649814
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As Global.System.Web.HttpContext)
        ' Adds nothing; the request is handled entirely by the base page's processing.
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
