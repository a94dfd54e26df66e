''' <summary>A copy of the built site (src/) in a temporary folder, served by the project's start script on a free port.</summary>
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder per fixture, so saves never touch the data file under src.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Address As String
    Private ReadOnly Client As HttpClient
    Private ReadOnly Server As Process

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs from the test output folder up to the first folder holding start.sh.
        Do Until File.Exists(Path.Combine(root, "start.sh"))
            root = Path.GetDirectoryName(root)
        Loop
        Process.Start("cp", $"-r ""{root}/src"" ""{Folder}""").WaitForExit()
        ' Binding port 0 lets the system pick a free port; the listener is stopped so the server
        ' can take that port.
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim start As New ProcessStartInfo("bash", $"""{root}/start.sh"" ""{Folder}""") With {.UseShellExecute = False}
        start.EnvironmentVariables("PORT") = port.ToString()
        Server = Process.Start(start)
        Address = $"http://127.0.0.1:{port}/hosts/editfolder.aspx"
        Client = New HttpClient() With {.BaseAddress = New Uri(Address)}
        ' Polls once a second until the page answers. On the 60th attempt the exception filter is
        ' false, so the failure propagates and the fixture fails.
        For attempt = 1 To 60
            Try
                Open()
                Exit For
            Catch ex As AggregateException When attempt < 60
                Threading.Thread.Sleep(1000)
            End Try
        Next
    End Sub

    ''' <summary>The data file of the copy.</summary>
    Public ReadOnly Property Data As String
        Get
            Return File.ReadAllText(Path.Combine(Folder, "App_Data", "folders.xml"))
        End Get
    End Property

    Public Function Open(Optional query As String = "") As String
        ' GetStringAsync(...).Result wraps any failure in an AggregateException, the type the
        ' start-up loop catches.
        Return Client.GetStringAsync(Address & query).Result
    End Function

    ''' <summary>Posts page back as a browser does: its hidden fields, then the pairs name, value of fields; eventTarget is what posts.</summary>
    Public Function Post(page As String, eventTarget As String, ParamArray fields As String()) As String
        ' The event target becomes the first pair, so its name is also excluded from the copied
        ' hidden fields.
        fields = {"__EVENTTARGET", eventTarget}.Concat(fields).ToArray()
        Dim names = fields.Where(Function(field, index) index Mod 2 = 0).ToList()
        ' Copies the page's hidden fields, HTML-decoded as a browser sends them, except names
        ' given in fields. The pattern needs the attributes in the order type, name, id, value.
        Dim form = Regex.Matches(page, "<input type=""hidden"" name=""([^""]+)"" id=""[^""]*"" value=""([^""]*)""").Cast(Of Match)().
            Where(Function(field) Not names.Contains(field.Groups(1).Value)).
            Select(Function(field) New KeyValuePair(Of String, String)(field.Groups(1).Value, WebUtility.HtmlDecode(field.Groups(2).Value))).ToList()
        For index = 0 To fields.Length - 1 Step 2
            form.Add(New KeyValuePair(Of String, String)(fields(index), fields(index + 1)))
        Next
        ' Posts to the form's action attribute, resolved against BaseAddress.
        Dim response = Client.PostAsync(Regex.Match(page, "<form method=""post"" action=""([^""]*)""").Groups(1).Value, New FormUrlEncodedContent(form)).Result
        ' A non-success status throws rather than returning an error page.
        Return response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the start script, waits for it to exit, then deletes the copied site.
        Process.Start("kill", Server.Id.ToString()).WaitForExit()
        Server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
