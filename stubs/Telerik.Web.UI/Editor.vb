' Stand-in for Telerik UI for ASP.NET AJAX, a commercial library that no registry here serves:
' an editable HTML area that posts its content encoded, so that request validation lets it through.

Public Enum EditorNewLineModes
    Br
End Enum

Public Enum EditorToolbarMode
    PageTop
End Enum

Public Enum EditorStripFormattingOptions
    AllExceptNewLines
End Enum

Public Class EditorCssFile
    Public Property Value As String
End Class

Public Class EditorCssFileCollection
    Inherits List(Of EditorCssFile)
End Class

''' <summary>A contenteditable area; each edit copies its HTML, URL-encoded, into a hidden field named UniqueID.</summary>
Public Class RadEditor
    Inherits WebControl
    Implements IPostBackDataHandler

    Public Property Skin As String
    Public Property AutoResizeHeight As Boolean
    Public Property NewLineMode As EditorNewLineModes
    Public Property ToolsFile As String
    Public Property ToolbarMode As EditorToolbarMode
    Public Property EnableResize As Boolean
    Public Property StripFormattingOnPaste As EditorStripFormattingOptions
    Public ReadOnly Property CssFiles As New EditorCssFileCollection
    Public Property Content As String = ""

    Public Sub New()
        MyBase.New(HtmlTextWriterTag.Div)
    End Sub

    Public Function LoadPostData(postDataKey As String, postCollection As NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
        Content = HttpUtility.UrlDecode(postCollection(postDataKey))
        Return False
    End Function

    Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
    End Sub

    Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
        writer.Write("<div contenteditable=""true"" style=""height: 100%; overflow: auto; border: 1px solid #ccc;"" oninput=""document.getElementById('{0}_Content').value = encodeURIComponent(this.innerHTML);"">{1}</div>", ClientID, Content)
        writer.Write("<input type=""hidden"" name=""{0}"" id=""{1}_Content"" value=""{2}"" />", UniqueID, ClientID, HttpUtility.UrlEncode(Content))
    End Sub
End Class
