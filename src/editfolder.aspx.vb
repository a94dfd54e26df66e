' Code-behind of the Edit Folder dialog (~/hosts/editfolder.aspx): shows a folder of the data file and stores it.
Public Class hosts_editfolder
    Inherits System.Web.UI.Page

    Protected litHead As Literal
    Protected RadCodeBlock1 As RadCodeBlock
    Protected Head1 As HtmlHead
    Protected RadScriptManager1 As RadScriptManager
    Protected RadAjaxManager1 As RadAjaxManager
    Protected Image2 As Image
    Protected RadTabStrip1 As RadTabStrip
    Protected Label12 As Label
    Protected Sites As RadComboBox
    Protected Label1 As Label
    Protected FolderName As TextBox
    Protected Label3 As Label
    Protected Description As TextBox
    Protected Label5 As Label
    Protected PropagatePermissions As CheckBox
    Protected WithEvents HostsFilter As CheckBox
    Protected HostNameMatch As TextBox
    Protected TagMatch As TextBox
    Protected HostTypes As RadComboBox
    Protected OperatingSystems As RadComboBox
    Protected AdditionalFilters As CheckBoxList
    Protected FolderDetailsPage As RadPageView
    Protected RadEditor1 As RadEditor
    Protected GuidePage As RadPageView
    Protected RadMultiPage1 As RadMultiPage
    Protected WithEvents SaveButton As LinkButton
    Protected CancelButton As LinkButton
    Protected RequiredFieldValidator1 As RequiredFieldValidator
    Protected ValidationSummary1 As ValidationSummary
    Protected MainPanel As RadAjaxPanel
    ''' <summary>
    ''' Holds the name the folder was opened under. Save looks the row up by this name and not by
    ''' the typed one, so renaming a folder rewrites its own row instead of adding a second one.
    ''' </summary>
    Protected OriginalFolderName As TextBox
    Protected OriginalPropagatePermissions As TextBox
    Protected form1 As HtmlForm

    ' The sites, host types, operating systems and folders: tables Site, HostType, OperatingSystem and Folder.
    Private Const DataFile As String = "~/App_Data/folders.xml"

    ''' <summary>
    ''' Used only when the data file holds no Folder table yet. Columns.Add(name) gives each column
    ''' the String type, so every field is stored as text.
    ''' </summary>
    Private Shared ReadOnly FolderColumns As String() = {"Site", "FolderName", "Description", "PropagatePermissions", "HostsFilter",
        "HostNameMatch", "TagMatch", "HostType", "OperatingSystems", "AdditionalFilters", "Guide"}

    Private Sub Page_Load() Handles Me.Load
        ' Fill the form only on the first GET. On a postback the controls already carry what the
        ' user entered, and reloading would overwrite it.
        If IsPostBack Then Return
        Dim data = ReadData()
        AddItems(Sites, data.Tables("Site"))
        AddItems(HostTypes, data.Tables("HostType"))
        AddItems(OperatingSystems, data.Tables("OperatingSystem"))
        ' When the query has no FolderName (a new folder) or names no stored row, folder is
        ' Nothing and the form stays empty.
        Dim folder = FindFolder(data, Request.QueryString("FolderName"))
        If folder IsNot Nothing Then
            Sites.SelectedValue = folder("Site")
            FolderName.Text = folder("FolderName")
            Description.Text = folder("Description")
            ' Stored values are strings such as "True". VB's late-bound conversion turns them back
            ' into Boolean here and for HostsFilter.
            PropagatePermissions.Checked = folder("PropagatePermissions")
            HostsFilter.Checked = folder("HostsFilter")
            HostNameMatch.Text = folder("HostNameMatch")
            TagMatch.Text = folder("TagMatch")
            HostTypes.SelectedValue = folder("HostType")
            Dim systems = CStr(folder("OperatingSystems")).Split(","c)
            For Each item In OperatingSystems.Items
                item.Checked = systems.Contains(item.Value)
            Next
            ' Entries match the checkbox list by position: "True,False,True" selects items 0 and
            ' 2. The stored list must have at least as many entries as there are items.
            Dim filters = CStr(folder("AdditionalFilters")).Split(","c)
            For index = 0 To AdditionalFilters.Items.Count - 1
                AdditionalFilters.Items(index).Selected = filters(index)
            Next
            RadEditor1.Content = folder("Guide")
            OriginalFolderName.Text = FolderName.Text
            OriginalPropagatePermissions.Text = PropagatePermissions.Checked.ToString()
        End If
        ' Sets the filter fields' enabled state for the first view; a new folder has HostsFilter
        ' unchecked, so they start disabled. On later postbacks the CheckedChanged handler does
        ' this instead.
        EnableHostFilter()
    End Sub

    ''' <summary>The filter fields take entries only while HostsFilter is checked; what they hold stays.</summary>
    Private Sub EnableHostFilter() Handles HostsFilter.CheckedChanged
        For Each field In New WebControl() {HostNameMatch, TagMatch, HostTypes, OperatingSystems, AdditionalFilters}
            field.Enabled = HostsFilter.Checked
        Next
    End Sub

    ''' <summary>Stores the folder named OriginalFolderName, or a new one, with every field, then closes the dialog.</summary>
    Private Sub SaveButton_Click() Handles SaveButton.Click
        ' When page validation fails, nothing is read or written and no close script is
        ' registered, so the dialog stays open.
        If Not IsValid Then Return
        Dim data = ReadData()
        ' A new folder has an empty original name, which finds no row, so a row is added.
        Dim folder = FindFolder(data, OriginalFolderName.Text)
        ' Rows.Add() with no values adds a row of nulls; every column is then filled below.
        If folder Is Nothing Then folder = data.Tables("Folder").Rows.Add()
        folder("Site") = Sites.SelectedValue
        folder("FolderName") = FolderName.Text
        folder("Description") = Description.Text
        ' A Boolean put into a String column is stored as "True" or "False", which Page_Load
        ' converts back.
        folder("PropagatePermissions") = PropagatePermissions.Checked
        folder("HostsFilter") = HostsFilter.Checked
        folder("HostNameMatch") = HostNameMatch.Text
        folder("TagMatch") = TagMatch.Text
        folder("HostType") = HostTypes.SelectedValue
        ' Windows 11 and Linux checked gives "Windows 11,Linux", the form Page_Load splits on
        ' commas.
        folder("OperatingSystems") = String.Join(",", OperatingSystems.CheckedItems.Select(Function(item) item.Value))
        ' One Boolean per item in order, for example "True,False,True", which Page_Load maps back
        ' by index.
        folder("AdditionalFilters") = String.Join(",", AdditionalFilters.Items.Cast(Of ListItem)().Select(Function(item) item.Selected))
        folder("Guide") = RadEditor1.Content
        ' Writes the whole DataSet back over the file, including the Site, HostType and
        ' OperatingSystem tables read with it.
        data.WriteXml(Server.MapPath(DataFile))
        ' Registered only after the write, so the returned page runs CancelButtonClicked() only
        ' when the folder was stored.
        ClientScript.RegisterStartupScript(GetType(hosts_editfolder), "close", "CancelButtonClicked();", True)
    End Sub

    Private Function ReadData() As DataSet
        Dim data As New DataSet()
        ' ReadXml infers the tables from the file, so all columns read back as strings.
        data.ReadXml(Server.MapPath(DataFile))
        If Not data.Tables.Contains("Folder") Then
            Dim folders = data.Tables.Add("Folder")
            For Each column In FolderColumns
                folders.Columns.Add(column)
            Next
        End If
        Return data
    End Function

    Private Shared Function FindFolder(data As DataSet, name As String) As DataRow
        ' Returns the first row whose FolderName equals name, or Nothing when no row does.
        Return data.Tables("Folder").Rows.Cast(Of DataRow)().FirstOrDefault(Function(folder) folder("FolderName") = name)
    End Function

    Private Shared Sub AddItems(list As RadComboBox, names As DataTable)
        For Each row As DataRow In names.Rows
            ' Name serves as both text and value, so SelectedValue can be set straight from a
            ' stored name.
            list.Items.Add(New RadComboBoxItem(row("Name"), row("Name")))
        Next
    End Sub
End Class
