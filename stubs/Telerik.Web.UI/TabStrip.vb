' Stand-in for Telerik UI for ASP.NET AJAX, a commercial library that no registry here serves:
' tabs that switch the views of a multipage in the browser.

Public Enum TabStripOrientation
    HorizontalTop
End Enum

Public Class RadTab
    Inherits Control

    Public Property Text As String
End Class

Public Class RadTabCollection
    Inherits List(Of RadTab)
End Class

''' <summary>One link a tab: a click shows the view of the same index in the multipage MultiPageID and hides the others.</summary>
Public Class RadTabStrip
    Inherits WebControl

    Public ReadOnly Property Tabs As New RadTabCollection
    Public Property Orientation As TabStripOrientation
    Public Property SelectedIndex As Integer
    Public Property MultiPageID As String
    Public Property Skin As String
    Public Property CausesValidation As Boolean

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        Dim views = NamingContainer.FindControl(MultiPageID).ClientID
        For index = 0 To Tabs.Count - 1
            writer.Write("<a href=""#"" style=""margin-right: 12px;"" onclick=""Array.prototype.forEach.call(document.getElementById('{0}').children, function (view, i) {{ view.style.display = i == {1} ? '' : 'none'; }}); return false;"">{2}</a>",
                         views, index, HttpUtility.HtmlEncode(Tabs(index).Text))
        Next
    End Sub
End Class

''' <summary>Shows its view of SelectedIndex first; the others are hidden until their tab is clicked.</summary>
Public Class RadMultiPage
    Inherits WebControl

    Public Property SelectedIndex As Integer

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        Dim views = Controls.OfType(Of RadPageView)().ToList()
        For index = 0 To views.Count - 1
            If index <> SelectedIndex Then views(index).Style("display") = "none"
        Next
        MyBase.RenderContents(writer)
    End Sub
End Class

Public Class RadPageView
    Inherits WebControl

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub
End Class
