' Stand-in for Telerik UI for ASP.NET AJAX: only the types, members and enum values that the page
' calls, each built on the matching System.Web control. No partial request ever runs, so every
' postback is a full postback. None of these controls is a naming container, so the client ids
' stay the plain server ids that the page's script names.

''' <summary>Stand-in for Telerik's RadCodeBlock: the page renders it through its render delegate.</summary>
Public Class RadCodeBlock
    Inherits Control
End Class

''' <summary>
''' Stand-in for Telerik's RadScriptManager. It writes the client script that the page's own script
''' calls: $find and one call of pageLoad once the document has loaded.
''' </summary>
Public Class RadScriptManager
    Inherits Control

    Public Property AsyncPostBackTimeout As Integer

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        ' $find(id) gives the select element's selected item: its selected option, which has the
        ' scrollIntoView() that the page's script calls on it, or null when none is selected.
        writer.Write("<script type=""text/javascript"">" & vbCrLf &
            "function $find(id) { var e = document.getElementById(id); return { get_selectedItem: function () { return e.options[e.selectedIndex] || null; } }; }" & vbCrLf &
            "window.addEventListener('load', function () { pageLoad(); });" & vbCrLf &
            "</script>")
    End Sub
End Class

''' <summary>Stand-in for Telerik's RadAjaxManager: its settings are kept, not acted on.</summary>
Public Class RadAjaxManager
    Inherits WebControl

    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection()

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
    End Sub
End Class

''' <summary>Stand-in for Telerik's AjaxSetting.</summary>
Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection()
End Class

''' <summary>Stand-in for Telerik's AjaxUpdatedControl.</summary>
Public Class AjaxUpdatedControl
    Public Property ControlID As String
    Public Property LoadingPanelID As String
    Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
End Class

''' <summary>Stand-in for Telerik's AjaxSettingsCollection.</summary>
Public Class AjaxSettingsCollection
    Inherits List(Of AjaxSetting)
End Class

''' <summary>Stand-in for Telerik's AjaxUpdatedControlsCollection.</summary>
Public Class AjaxUpdatedControlsCollection
    Inherits List(Of AjaxUpdatedControl)
End Class

''' <summary>Stand-in for Telerik's RadAjaxPanel.</summary>
Public Class RadAjaxPanel
    Inherits Panel
End Class

''' <summary>Stand-in for Telerik's RadPageView.</summary>
Public Class RadPageView
    Inherits Panel
End Class

''' <summary>Stand-in for Telerik's RadAjaxLoadingPanel: its content stays hidden, since no partial request runs.</summary>
Public Class RadAjaxLoadingPanel
    Inherits Panel

    Public Property IsSticky As Boolean

    Protected Overrides Sub AddAttributesToRender(ByVal writer As HtmlTextWriter)
        writer.AddStyleAttribute(HtmlTextWriterStyle.Display, "none")
        MyBase.AddAttributesToRender(writer)
    End Sub
End Class

''' <summary>Stand-in for Telerik's RadMultiPage: renders only the page view at SelectedIndex.</summary>
Public Class RadMultiPage
    Inherits Panel

    Public Property SelectedIndex As Integer

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        Controls.OfType(Of RadPageView)().ElementAt(SelectedIndex).RenderControl(writer)
    End Sub
End Class

Public Enum TabStripOrientation
    HorizontalTop
End Enum

''' <summary>Stand-in for Telerik's RadTabStrip: renders its tabs' text.</summary>
Public Class RadTabStrip
    Inherits Panel

    Public Property Orientation As TabStripOrientation
    Public Property SelectedIndex As Integer
    Public Property MultiPageID As String
    Public Property Skin As String
    Public Property CausesValidation As Boolean
    Public ReadOnly Property Tabs As New RadTabCollection()

    Protected Overrides Sub RenderContents(ByVal writer As HtmlTextWriter)
        For Each tab As RadTab In Tabs
            writer.RenderBeginTag(HtmlTextWriterTag.Span)
            writer.WriteEncodedText(tab.Text)
            writer.RenderEndTag()
        Next
    End Sub
End Class

''' <summary>Stand-in for Telerik's RadTab.</summary>
Public Class RadTab
    Inherits Control

    Public Property Text As String
End Class

''' <summary>Stand-in for Telerik's RadTabCollection.</summary>
Public Class RadTabCollection
    Inherits List(Of RadTab)
End Class

''' <summary>Stand-in for Telerik's RadComboBox.</summary>
Public Class RadComboBox
    Inherits DropDownList

    Public Property Skin As String
End Class

Public Enum ListBoxSelectionMode
    Multiple = ListSelectionMode.Multiple
End Enum

' The default, 0, leaves the items in the order they were added.
Public Enum RadListBoxSort
    Ascending = 1
End Enum

''' <summary>Stand-in for Telerik's RadListBox.</summary>
Public Class RadListBox
    Inherits ListBox

    Public Property Skin As String
    Public Property Sort As RadListBoxSort

    Public Shadows Property SelectionMode As ListBoxSelectionMode
        Get
            Return CType(MyBase.SelectionMode, ListBoxSelectionMode)
        End Get
        Set(ByVal value As ListBoxSelectionMode)
            MyBase.SelectionMode = CType(value, ListSelectionMode)
        End Set
    End Property

    ' The items are ordered before they are rendered and saved in view state.
    Protected Overrides Sub OnPreRender(ByVal e As EventArgs)
        If Sort = RadListBoxSort.Ascending Then
            Dim sorted As ListItem() = Items.Cast(Of ListItem)().OrderBy(Function(item) item.Text).ToArray()
            Items.Clear()
            Items.AddRange(sorted)
        End If
        MyBase.OnPreRender(e)
    End Sub
End Class
