Option Strict On
Option Explicit On

Imports System.Web.UI
Imports Telerik.Web.UI

Namespace ASP
Public Class hosts_editfolder_aspx
    Inherits Global.hosts_editfolder

    Private Shared __initialized As Boolean

    Private Shared __stringResource As Object

    Private Shared __fileDependencies As Object

    <DebuggerNonUserCode()>
    Public Sub New()
        MyBase.AppRelativeVirtualPath = "~/hosts/editfolder.aspx"
        If Not hosts_editfolder_aspx.__initialized Then
            hosts_editfolder_aspx.__stringResource = Me.ReadStringResource()
            Dim dependencies(1) As String
            dependencies(0) = "~/hosts/editfolder.aspx"
            dependencies(1) = "~/hosts/editfolder.aspx.vb"
            hosts_editfolder_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
            hosts_editfolder_aspx.__initialized = True
        End If
    End Sub

    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control2() As HtmlControls.HtmlLink
        Dim ctrl As New HtmlControls.HtmlLink()
        ctrl.Href = "~/App_Themes/stylesheet-8000.css"
        CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control3() As HtmlControls.HtmlTitle
        Dim ctrl As New HtmlControls.HtmlTitle()
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControllitHead() As WebControls.Literal
        Dim ctrl As New WebControls.Literal()
        Me.litHead = ctrl
        ctrl.ID = "litHead"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadCodeBlock1() As RadCodeBlock
        Dim ctrl As New RadCodeBlock()
        Me.RadCodeBlock1 = ctrl
        ctrl.ID = "RadCodeBlock1"
        ctrl.SetRenderMethodDelegate(New RenderMethod(AddressOf Me.__RenderRadCodeBlock1))
        Return ctrl
    End Function

    Private Sub __RenderRadCodeBlock1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
        writer.Write(vbCrLf & "    <script type=""text/javascript"">" & vbCrLf & "        function pageLoad() {" & vbCrLf & vbCrLf & "            //Give the RadComboBox focus - we need a delay for IE8 - seems to be a known issue" & vbCrLf & "            setTimeout(function () {" & vbCrLf & "                document.getElementById('")
        writer.Write(Me.FolderName.ClientID)
        Me.WriteUTF8ResourceString(writer, 0, 567, True)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlHead1() As HtmlControls.HtmlHead
        Dim ctrl As New HtmlControls.HtmlHead("head")
        Me.Head1 = ctrl
        ctrl.ID = "Head1"
        Dim link As HtmlControls.HtmlLink = Me.__BuildControl__control2()
        Dim title As HtmlControls.HtmlTitle
        Dim literal As WebControls.Literal
        Dim codeBlock As RadCodeBlock
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(link)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/jquery-1.9.1.min.js""></script>" & vbCrLf & "<script type=""text/javascript"" src=""/App_JScript/cs_library-8136.min.js""></script>" & vbCrLf & "    "))
        title = Me.__BuildControl__control3()
        parser.AddParsedSubObject(title)
        literal = Me.__BuildControllitHead()
        parser.AddParsedSubObject(literal)
        codeBlock = Me.__BuildControlRadCodeBlock1()
        parser.AddParsedSubObject(codeBlock)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadScriptManager1() As RadScriptManager
        Dim ctrl As New RadScriptManager()
        Me.RadScriptManager1 = ctrl
        ctrl.ID = "RadScriptManager1"
        ctrl.AsyncPostBackTimeout = 3600
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control7() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "RadAjaxPanel1"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control8() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "SaveButton"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control6(ByVal collection As AjaxUpdatedControlsCollection)
        collection.Add(Me.__BuildControl__control7())
        collection.Add(Me.__BuildControl__control8())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control5() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "SaveButton"
        Me.__BuildControl__control6(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control11() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "RadAjaxPanel1"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "SaveAddButton"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal collection As AjaxUpdatedControlsCollection)
        collection.Add(Me.__BuildControl__control11())
        collection.Add(Me.__BuildControl__control12())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control9() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "SaveAddButton"
        Me.__BuildControl__control10(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "MainPanel"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As AjaxUpdatedControl
        Dim ctrl As New AjaxUpdatedControl()
        ctrl.ControlID = "AllowPermissionProp"
        ctrl.UpdatePanelRenderMode = UpdatePanelRenderMode.Inline
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal collection As AjaxUpdatedControlsCollection)
        collection.Add(Me.__BuildControl__control15())
        collection.Add(Me.__BuildControl__control16())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As AjaxSetting
        Dim setting As New AjaxSetting()
        setting.AjaxControlID = "ManualFolderPermissions"
        Me.__BuildControl__control14(setting.UpdatedControls)
        Return setting
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control4(ByVal collection As AjaxSettingsCollection)
        Dim saveSetting As AjaxSetting = Me.__BuildControl__control5()
        collection.Add(saveSetting)
        Dim saveAddSetting As AjaxSetting = Me.__BuildControl__control9()
        collection.Add(saveAddSetting)
        Dim permissionsSetting As AjaxSetting = Me.__BuildControl__control13()
        collection.Add(permissionsSetting)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadAjaxManager1() As RadAjaxManager
        Dim ctrl As New RadAjaxManager()
        Me.RadAjaxManager1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadAjaxManager1"
        CType(ctrl, IAttributeAccessor).SetAttribute("AsyncPostBackTimeout", "3600")
        Me.__BuildControl__control4(ctrl.AjaxSettings)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlImage2() As WebControls.Image
        Dim ctrl As New WebControls.Image()
        Me.Image2 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Image2"
        ctrl.ImageUrl = "~/images/black-system-settings-16.png"
        ctrl.ImageAlign = WebControls.ImageAlign.Baseline
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-right: 7px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As RadTab
        Dim tab As New RadTab()
        tab.ApplyStyleSheetSkin(Me)
        tab.Text = "Folder Details"
        Return tab
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As RadTab
        Dim tab As New RadTab()
        tab.ApplyStyleSheetSkin(Me)
        tab.Text = "Guide"
        Return tab
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal collection As RadTabCollection)
        Dim detailsTab As RadTab = Me.__BuildControl__control18()
        collection.Add(detailsTab)
        Dim guideTab As RadTab = Me.__BuildControl__control19()
        collection.Add(guideTab)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadTabStrip1() As RadTabStrip
        Dim ctrl As New RadTabStrip()
        Me.RadTabStrip1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadTabStrip1"
        ctrl.Orientation = TabStripOrientation.HorizontalTop
        ctrl.SelectedIndex = 0
        ctrl.MultiPageID = "RadMultiPage1"
        ctrl.Skin = "Metro"
        ctrl.Width = New WebControls.Unit(775.0R, WebControls.UnitType.Pixel)
        ctrl.CausesValidation = False
        Me.__BuildControl__control17(ctrl.Tabs)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel12() As WebControls.Label
        Dim ctrl As New WebControls.Label()
        Me.Label12 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label12"
        ctrl.Text = "Site Location"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSites() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.Sites = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Sites"
        ctrl.Skin = "Metro"
        ctrl.Width = New WebControls.Unit(474.0R, WebControls.UnitType.Pixel)
        ctrl.MaxHeight = New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
        ctrl.DropDownWidth = New WebControls.Unit(474.0R, WebControls.UnitType.Pixel)
        ctrl.NoWrap = True
        ctrl.Filter = RadComboBoxFilter.Contains
        ctrl.AllowCustomText = False
        ctrl.MarkFirstMatch = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel1() As WebControls.Label
        Dim ctrl As New WebControls.Label()
        Me.Label1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label1"
        ctrl.Text = "Folder Name :"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlFolderName() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.FolderName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "FolderName"
        ctrl.Width = New WebControls.Unit(470.0R, WebControls.UnitType.Pixel)
        ctrl.MaxLength = 50
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel3() As WebControls.Label
        Dim ctrl As New WebControls.Label()
        Me.Label3 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label3"
        ctrl.Text = "Description :"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlDescription() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.Description = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Description"
        ctrl.Width = New WebControls.Unit(470.0R, WebControls.UnitType.Pixel)
        ctrl.MaxLength = 255
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLabel5() As WebControls.Label
        Dim ctrl As New WebControls.Label()
        Me.Label5 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "Label5"
        ctrl.Text = "Permission Model :"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlPropagatePermissions() As WebControls.CheckBox
        Dim ctrl As New WebControls.CheckBox()
        Me.PropagatePermissions = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "PropagatePermissions"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHostsFilter() As WebControls.CheckBox
        Dim ctrl As New WebControls.CheckBox()
        Me.HostsFilter = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "HostsFilter"
        ctrl.AutoPostBack = True
        ctrl.CausesValidation = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHostNameMatch() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.HostNameMatch = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "HostNameMatch"
        ctrl.Width = New WebControls.Unit(330.0R, WebControls.UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlTagMatch() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.TagMatch = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "TagMatch"
        ctrl.Width = New WebControls.Unit(330.0R, WebControls.UnitType.Pixel)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlHostTypes() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.HostTypes = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "HostTypes"
        ctrl.Skin = "Metro"
        ctrl.Width = New WebControls.Unit(180.0R, WebControls.UnitType.Pixel)
        ctrl.AutoPostBack = True
        ctrl.MaxHeight = New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
        ctrl.CausesValidation = False
        ctrl.DropDownWidth = New WebControls.Unit(350.0R, WebControls.UnitType.Pixel)
        ctrl.NoWrap = True
        ctrl.Filter = RadComboBoxFilter.Contains
        ctrl.AllowCustomText = False
        ctrl.MarkFirstMatch = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOperatingSystems() As RadComboBox
        Dim ctrl As New RadComboBox()
        Me.OperatingSystems = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OperatingSystems"
        ctrl.Skin = "Metro"
        ctrl.Width = New WebControls.Unit(180.0R, WebControls.UnitType.Pixel)
        ctrl.AutoPostBack = True
        ctrl.MaxHeight = New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
        ctrl.CausesValidation = False
        ctrl.CheckBoxes = True
        ctrl.DropDownWidth = New WebControls.Unit(350.0R, WebControls.UnitType.Pixel)
        ctrl.NoWrap = True
        ctrl.EmptyMessage = "-- Select OS --"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As WebControls.ListItem
        Dim item As New WebControls.ListItem()
        item.Value = "True"
        item.Text = "SQL Server"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As WebControls.ListItem
        Dim item As New WebControls.ListItem()
        item.Value = "True"
        item.Text = "MySQL Server"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As WebControls.ListItem
        Dim item As New WebControls.ListItem()
        item.Value = "True"
        item.Text = "Oracle Server"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control20(ByVal collection As WebControls.ListItemCollection)
        Dim sqlServerItem As WebControls.ListItem = Me.__BuildControl__control21()
        collection.Add(sqlServerItem)
        Dim mySqlItem As WebControls.ListItem = Me.__BuildControl__control22()
        collection.Add(mySqlItem)
        Dim oracleItem As WebControls.ListItem = Me.__BuildControl__control23()
        collection.Add(oracleItem)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlAdditionalFilters() As WebControls.CheckBoxList
        Dim ctrl As New WebControls.CheckBoxList()
        Me.AdditionalFilters = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "AdditionalFilters"
        ctrl.RepeatDirection = WebControls.RepeatDirection.Horizontal
        ctrl.Width = New WebControls.Unit(300.0R, WebControls.UnitType.Pixel)
        Me.__BuildControl__control20(ctrl.Items)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlFolderDetailsPage() As RadPageView
        Dim ctrl As New RadPageView()
        Me.FolderDetailsPage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "FolderDetailsPage"
        Dim siteLabel As WebControls.Label
        Dim hostNameBox As WebControls.TextBox
        Dim tagBox As WebControls.TextBox
        Dim hostTypesBox As RadComboBox
        Dim operatingSystemsBox As RadComboBox
        Dim filtersList As WebControls.CheckBoxList
        Dim sitesBox As RadComboBox
        Dim folderNameLabel As WebControls.Label
        Dim folderNameBox As WebControls.TextBox
        Dim descriptionLabel As WebControls.Label
        Dim descriptionBox As WebControls.TextBox
        Dim permissionLabel As WebControls.Label
        Dim propagateBox As WebControls.CheckBox
        Dim hostsFilterBox As WebControls.CheckBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(567, 594, True))
        siteLabel = Me.__BuildControlLabel12()
        parser.AddParsedSubObject(siteLabel)
        parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span></td>" & vbCrLf & "                                                <td style=""height: 25px;"">" & vbCrLf & "                                                     "))
        sitesBox = Me.__BuildControlSites()
        parser.AddParsedSubObject(sitesBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                             <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px;"">"))
        folderNameLabel = Me.__BuildControlLabel1()
        parser.AddParsedSubObject(folderNameLabel)
        parser.AddParsedSubObject(New LiteralControl("<span class=""requiredField"">*</span>" & vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">"))
        folderNameBox = Me.__BuildControlFolderName()
        parser.AddParsedSubObject(folderNameBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                            </tr>" & vbCrLf & "                                            <tr>" & vbCrLf & "                                                <td style=""height: 30px; width: 135px;"">"))
        descriptionLabel = Me.__BuildControlLabel3()
        parser.AddParsedSubObject(descriptionLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">"))
        descriptionBox = Me.__BuildControlDescription()
        parser.AddParsedSubObject(descriptionBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1161, 290, True))
        permissionLabel = Me.__BuildControlLabel5()
        parser.AddParsedSubObject(permissionLabel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                </td>" & vbCrLf & "                                                <td style=""height: 30px;"">"))
        propagateBox = Me.__BuildControlPropagatePermissions()
        parser.AddParsedSubObject(propagateBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1451, 693, True))
        hostsFilterBox = Me.__BuildControlHostsFilter()
        parser.AddParsedSubObject(hostsFilterBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2144, 707, True))
        hostNameBox = Me.__BuildControlHostNameMatch()
        parser.AddParsedSubObject(hostNameBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2851, 519, True))
        tagBox = Me.__BuildControlTagMatch()
        parser.AddParsedSubObject(tagBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3370, 716, True))
        hostTypesBox = Me.__BuildControlHostTypes()
        parser.AddParsedSubObject(hostTypesBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4086, 391, True))
        operatingSystemsBox = Me.__BuildControlOperatingSystems()
        parser.AddParsedSubObject(operatingSystemsBox)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4477, 308, True))
        filtersList = Me.__BuildControlAdditionalFilters()
        parser.AddParsedSubObject(filtersList)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4785, 446, True))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As EditorCssFile
        Dim cssFile As New EditorCssFile()
        cssFile.Value = "~/App_Themes/EditorContentArea.css"
        Return cssFile
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control24(ByVal collection As EditorCssFileCollection)
        collection.Add(Me.__BuildControl__control25())
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadEditor1() As RadEditor
        Dim ctrl As New RadEditor()
        Me.RadEditor1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadEditor1"
        ctrl.Skin = "Metro"
        ctrl.Height = New WebControls.Unit(400.0R, WebControls.UnitType.Pixel)
        ctrl.AutoResizeHeight = False
        ctrl.Width = New WebControls.Unit(755.0R, WebControls.UnitType.Pixel)
        ctrl.NewLineMode = EditorNewLineModes.Br
        ctrl.ToolsFile = "~/App_Data/RadEditorToolbarBasic.xml"
        ctrl.ToolbarMode = EditorToolbarMode.PageTop
        ctrl.EnableResize = False
        ctrl.BorderStyle = WebControls.BorderStyle.None
        ctrl.StripFormattingOnPaste = EditorStripFormattingOptions.AllExceptNewLines
        Me.__BuildControl__control24(ctrl.CssFiles)
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlGuidePage() As RadPageView
        Dim ctrl As New RadPageView()
        Me.GuidePage = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "GuidePage"
        Dim editor As RadEditor
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        editor = Me.__BuildControlRadEditor1()
        parser.AddParsedSubObject(editor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRadMultiPage1() As RadMultiPage
        Dim ctrl As New RadMultiPage()
        Me.RadMultiPage1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RadMultiPage1"
        ctrl.SelectedIndex = 0
        Dim detailsPage As RadPageView
        Dim guide As RadPageView
        Dim parser As IParserAccessor
        ctrl.Width = New WebControls.Unit(775.0R, WebControls.UnitType.Pixel)
        ctrl.CssClass = "multiPage"
        parser = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        <!-- Beginning of Folder Details Tab -->" & vbCrLf & vbCrLf & "                            "))
        detailsPage = Me.__BuildControlFolderDetailsPage()
        parser.AddParsedSubObject(detailsPage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        <!-- End of Folder Details Tab -->" & vbCrLf & vbCrLf & "                         <!-- Beginning of Guide Tab -->" & vbCrLf & "                            "))
        guide = Me.__BuildControlGuidePage()
        parser.AddParsedSubObject(guide)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        <!-- End of Guide Tab -->" & vbCrLf & "                        "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlSaveButton() As WebControls.LinkButton
        Dim ctrl As New WebControls.LinkButton()
        Me.SaveButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "SaveButton"
        ctrl.CssClass = "stLink2"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Save"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlCancelButton() As WebControls.LinkButton
        Dim ctrl As New WebControls.LinkButton()
        Me.CancelButton = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "CancelButton"
        ctrl.CssClass = "stLink2"
        ctrl.CausesValidation = False
        ctrl.OnClientClick = "CancelButtonClicked();"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("Cancel"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlRequiredFieldValidator1() As WebControls.RequiredFieldValidator
        Dim ctrl As New WebControls.RequiredFieldValidator()
        Me.RequiredFieldValidator1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "RequiredFieldValidator1"
        ctrl.ControlToValidate = "FolderName"
        ctrl.Display = WebControls.ValidatorDisplay.None
        ctrl.ErrorMessage = "Folder Name is a required field"
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlValidationSummary1() As WebControls.ValidationSummary
        Dim ctrl As New WebControls.ValidationSummary()
        Me.ValidationSummary1 = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "ValidationSummary1"
        ctrl.Height = New WebControls.Unit(67.0R, WebControls.UnitType.Pixel)
        ctrl.ShowMessageBox = True
        ctrl.ShowSummary = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlMainPanel() As RadAjaxPanel
        Dim ctrl As New RadAjaxPanel()
        Me.MainPanel = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "MainPanel"
        Dim titleImage As WebControls.Image
        Dim tabStrip As RadTabStrip
        Dim multiPage As RadMultiPage
        Dim saveLink As WebControls.LinkButton
        Dim cancelLink As WebControls.LinkButton
        Dim validator As WebControls.RequiredFieldValidator
        Dim summary As WebControls.ValidationSummary
        Dim parser As IParserAccessor
        ctrl.Width = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
        ctrl.Height = New WebControls.Unit(100.0R, WebControls.UnitType.Percentage)
        ctrl.CssClass = "mainPanel"
        parser = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <div id=""innerPageContainer"" class=""innerPageContainer"" style=""overflow: visible;"">" & vbCrLf & "            <div id=""paddingContainer"" class=""paddingContainer"">" & vbCrLf & "         <div class=""title"">"))
        titleImage = Me.__BuildControlImage2()
        parser.AddParsedSubObject(titleImage)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5231, 392, True))
        tabStrip = Me.__BuildControlRadTabStrip1()
        parser.AddParsedSubObject(tabStrip)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->" & vbCrLf & "                        "))
        multiPage = Me.__BuildControlRadMultiPage1()
        parser.AddParsedSubObject(multiPage)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "                <tr><td align=""right"" style=""padding-top: 8px; padding-right: 2px;"">" & vbCrLf & "                    "))
        saveLink = Me.__BuildControlSaveButton()
        parser.AddParsedSubObject(saveLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        cancelLink = Me.__BuildControlCancelButton()
        parser.AddParsedSubObject(cancelLink)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </td></tr>" & vbCrLf & "                </table>" & vbCrLf & vbCrLf & "        "))
        validator = Me.__BuildControlRequiredFieldValidator1()
        parser.AddParsedSubObject(validator)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        summary = Me.__BuildControlValidationSummary1()
        parser.AddParsedSubObject(summary)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "            </div>" & vbCrLf & "       "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOriginalFolderName() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.OriginalFolderName = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OriginalFolderName"
        ctrl.Visible = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlOriginalPropagatePermissions() As WebControls.TextBox
        Dim ctrl As New WebControls.TextBox()
        Me.OriginalPropagatePermissions = ctrl
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "OriginalPropagatePermissions"
        ctrl.Visible = False
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlform1() As HtmlControls.HtmlForm
        Dim ctrl As New HtmlControls.HtmlForm()
        Me.form1 = ctrl
        ctrl.ID = "form1"
        Dim scriptManager As RadScriptManager
        Dim ajaxManager As RadAjaxManager
        Dim panel As RadAjaxPanel
        Dim originalNameBox As WebControls.TextBox
        Dim originalPropagateBox As WebControls.TextBox
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "     "))
        scriptManager = Me.__BuildControlRadScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "     "))
        ajaxManager = Me.__BuildControlRadAjaxManager1()
        parser.AddParsedSubObject(ajaxManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""outerPageContainer"" class=""outerPageContainer"">" & vbCrLf & "        "))
        panel = Me.__BuildControlMainPanel()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "        "))
        originalNameBox = Me.__BuildControlOriginalFolderName()
        parser.AddParsedSubObject(originalNameBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
        originalPropagateBox = Me.__BuildControlOriginalPropagatePermissions()
        parser.AddParsedSubObject(originalPropagateBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal page As hosts_editfolder_aspx)
        page.ViewStateEncryptionMode = ViewStateEncryptionMode.Always
        Me.InitializeCulture()
        Dim head As HtmlControls.HtmlHead
        Dim form As HtmlControls.HtmlForm
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
        head = Me.__BuildControlHead1()
        parser.AddParsedSubObject(head)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
        form = Me.__BuildControlform1()
        parser.AddParsedSubObject(form)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>"))
    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(hosts_editfolder_aspx.__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(hosts_editfolder_aspx.__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return 1768922647
    End Function

    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
