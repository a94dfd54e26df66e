''' <summary>The jobs of the Edit Folder dialog, requested over HTTP from a started copy of the site.</summary>
Public Class EditFolderTests
    Implements IClassFixture(Of Site)

    Private ReadOnly Site As Site

    ''' <summary>
    ''' xUnit passes one Site to every test of this class, so saved folders persist across tests.
    ''' That is why each test uses its own folder names.
    ''' </summary>
    Public Sub New(site As Site)
        Me.Site = site
    End Sub

    <Fact>
    Public Sub NewFolderShowsTheFormWithTheShippedLists()
        Dim page = Site.Open()
        For Each fragment In {"Edit Folder</div>", ">Folder Details</a>", ">Guide</a>", "Site Location", "Folder Name :", "Description :",
                          "Permission Model :", "Hosts Filter :", "Host Name :", "Tag :", "Host Type :", "Operating System :", "-- Select OS --",
                          ">SQL Server<", ">MySQL Server<", ">Oracle Server<", ">Save</a>", ">Cancel</a>", "document.getElementById('FolderName').focus();",
                          "<option value=""Branch Office"">", "<option value=""Workstation"">", "value=""Linux"""}
            Assert.Contains(fragment, page)
        Next
        ' On a fresh form HostsFilter is unchecked, so the filter fields render disabled.
        Assert.Contains("name=""HostNameMatch"" disabled=""disabled""", page)
        ' A new folder's name input carries no value attribute at all.
        Assert.DoesNotContain("value=""", Regex.Match(page, "<input [^>]*name=""FolderName""[^>]*>").Value)
    End Sub

    <Fact>
    Public Sub SavedFolderOpensWithEveryField()
        ' This first post only checks HostsFilter. The combos ignore posted values while disabled,
        ' so the save needs them enabled first.
        Dim page = Site.Post(Site.Open(), "HostsFilter", "Sites", "Head Office", "FolderName", "Web", "HostsFilter", "on")
        ' A CheckBoxList item posts under the list name plus "$" and its index. The Guide is
        ' URL-encoded because the editor decodes what it receives.
        page = Site.Post(page, "SaveButton", "Sites", "Data Centre", "FolderName", "Web Servers", "Description", "Front ends",
                         "PropagatePermissions", "on", "HostsFilter", "on", "HostNameMatch", "web*", "TagMatch", "dmz",
                         "HostTypes", "Virtual Machine", "OperatingSystems", "Windows 11", "OperatingSystems", "Linux",
                         "AdditionalFilters$0", "True", "AdditionalFilters$2", "True", "RadEditor1", Uri.EscapeDataString("<b>Patch on Fridays</b>"))
        ' Searches only past the end of the Cancel link, so the link's own markup cannot satisfy
        ' the check; the registered close call must follow it.
        Assert.Contains("CancelButtonClicked();", page.Substring(page.IndexOf("</a>", page.IndexOf("CancelButton"))))
        Assert.Contains("<FolderName>Web Servers</FolderName>", Site.Data)

        ' Reopening by query string makes Page_Load fill every field from the stored row.
        page = Site.Open("?FolderName=Web%20Servers")
        For Each fragment In {"<option value=""Data Centre"" selected=""selected"">", "value=""Web Servers"" maxlength=""50"" name=""FolderName""",
                          "value=""Front ends"" maxlength=""255"" name=""Description""", "name=""PropagatePermissions"" checked=""checked""",
                          "name=""HostsFilter"" checked=""checked""", "value=""web*"" name=""HostNameMatch"" id=", "value=""dmz"" name=""TagMatch"" id=",
                          "<option value=""Virtual Machine"" selected=""selected"">", "value=""Windows 11"" checked=""checked""",
                          "value=""Linux"" checked=""checked""", "name=""AdditionalFilters$0"" checked=""checked""",
                          "name=""AdditionalFilters$2"" checked=""checked""", "><b>Patch on Fridays</b></div>"}
            Assert.Contains(fragment, page)
        Next
        ' Items that were not posted must stay unchecked: Windows Server 2019 and the filter at
        ' index 1.
        Assert.DoesNotContain("value=""Windows Server 2019"" checked", page)
        Assert.DoesNotContain("name=""AdditionalFilters$1"" checked", page)
    End Sub

    <Fact>
    Public Sub RenamedFolderStandsOnlyUnderTheNewName()
        ' Creates "Desktops" with a single save; RadEditor1 is posted empty so the Guide gets an
        ' empty value.
        Site.Post(Site.Open(), "SaveButton", "Sites", "Head Office", "FolderName", "Desktops", "RadEditor1", "")
        Dim page = Site.Open("?FolderName=Desktops")
        ' Posts back the page opened as Desktops, so the save finds the row by its original name
        ' and renames it.
        Site.Post(page, "SaveButton", "Sites", "Head Office", "FolderName", "Office Desktops", "Description", "renamed", "RadEditor1", "")
        Assert.Contains("value=""renamed""", Site.Open("?FolderName=Office%20Desktops"))
        Assert.DoesNotContain("value=""Desktops""", Site.Open("?FolderName=Desktops"))
        ' Exactly one row under the new name proves the rename did not add a copy.
        Assert.Equal(1, Regex.Matches(Site.Data, "<FolderName>Office Desktops</FolderName>").Count)
        Assert.DoesNotContain("<FolderName>Desktops</FolderName>", Site.Data)
    End Sub

    <Fact>
    Public Sub HostFilterEnablesTheFieldsAndKeepsWhatWasTyped()
        Dim page = Site.Post(Site.Open(), "HostsFilter", "Sites", "Head Office", "HostsFilter", "on")
        Assert.Contains("name=""HostNameMatch"" id=", page)
        Assert.DoesNotContain("disabled", Regex.Match(page, "<select id=""HostTypes""[^>]*>").Value)
        ' HostsFilter is the target but is not posted as "on", so it unchecks. The typed db*
        ' remains but renders disabled.
        page = Site.Post(page, "HostsFilter", "Sites", "Head Office", "HostNameMatch", "db*", "HostTypes", "Server")
        Assert.Contains("value=""db*"" name=""HostNameMatch"" disabled=""disabled""", page)
        page = Site.Post(page, "HostsFilter", "Sites", "Head Office", "HostsFilter", "on")
        Assert.Contains("value=""db*"" name=""HostNameMatch"" id=", page)
    End Sub

    <Fact>
    Public Sub HostTypeAndOperatingSystemsKeepTheirChoice()
        Dim page = Site.Post(Site.Open(), "HostsFilter", "Sites", "Head Office", "HostsFilter", "on")
        ' Each post repeats HostsFilter "on" and the earlier choices, since a checkbox missing
        ' from a post reads as unchecked.
        page = Site.Post(page, "HostTypes", "Sites", "Head Office", "HostsFilter", "on", "HostTypes", "Workstation")
        page = Site.Post(page, "OperatingSystems", "Sites", "Head Office", "HostsFilter", "on", "HostTypes", "Workstation",
                         "OperatingSystems", "Windows 11", "OperatingSystems", "Linux")
        Assert.Contains("<option value=""Workstation"" selected=""selected"">", page)
        ' In checkbox mode the combo's heading joins the checked items' texts with ", ".
        Assert.Contains(">Windows 11, Linux<", page)
        Assert.Contains("value=""Linux"" checked=""checked""", page)
    End Sub

    <Fact>
    Public Sub EmptyFolderNameAndCancelStoreNothing()
        Dim data = Site.Data
        ' An empty name fails validation, so the close call must be absent from the response.
        Dim page = Site.Post(Site.Open(), "SaveButton", "Sites", "Head Office", "FolderName", "", "Description", "unnamed")
        Assert.DoesNotContain("CancelButtonClicked();Sys", page)
        ' Cancel runs no save handler, so the data file must match its earlier text exactly.
        Site.Post(Site.Open(), "CancelButton", "Sites", "Head Office", "FolderName", "Cancelled")
        Assert.Equal(data, Site.Data)
    End Sub
End Class
