' Stand-in for Telerik UI for ASP.NET AJAX, a commercial library that no registry here serves:
' only what the Edit Folder page uses. Postbacks stay full postbacks.

Public Class RadCodeBlock
    Inherits Control
End Class

''' <summary>ASP.NET's ScriptManager, which calls the page's pageLoad().</summary>
Public Class RadScriptManager
    Inherits ScriptManager
End Class

''' <summary>Keeps its settings and attributes and renders nothing.</summary>
Public Class RadAjaxManager
    Inherits WebControl

    Public ReadOnly Property AjaxSettings As New AjaxSettingsCollection

    Protected Overrides Sub Render(writer As HtmlTextWriter)
    End Sub
End Class

Public Class AjaxSettingsCollection
    Inherits List(Of AjaxSetting)
End Class

Public Class AjaxSetting
    Public Property AjaxControlID As String
    Public ReadOnly Property UpdatedControls As New AjaxUpdatedControlsCollection
End Class

Public Class AjaxUpdatedControlsCollection
    Inherits List(Of AjaxUpdatedControl)
End Class

Public Class AjaxUpdatedControl
    Public Property ControlID As String
    Public Property UpdatePanelRenderMode As UpdatePanelRenderMode
End Class

Public Class RadAjaxPanel
    Inherits Panel
End Class
