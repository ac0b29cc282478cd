''' <summary>
''' A copy of the site (src/) with settings of its own and the tests' own database, served through
''' the README's start command on 127.0.0.1.
''' </summary>
Public Class Site
    Implements IDisposable

    Public Const PagePath As String = "/admin/powershellscripts/resets/add.aspx"
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", ".."))
    ''' <summary>The site's web.config, pointed at the tests' own database.</summary>
    Private Shared ReadOnly SiteConfig As String = File.ReadAllText(Path.Combine(Root, "src", "web.config")).Replace("Database=administration;", "Database=administration_tests;")
    Public Shared ReadOnly ConnectionString As String = Regex.Match(SiteConfig, "connectionString=""([^""]*)""").Groups(1).Value

    Public ReadOnly Client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
    Private ReadOnly folder As String = Directory.CreateTempSubdirectory().FullName
    Private ReadOnly server As Process

    ''' <param name="settings">appSettings keys and the values they take here, in pairs.</param>
    Public Sub New(ParamArray settings() As String)
        Dim config As String = SiteConfig
        For i As Integer = 0 To settings.Length - 1 Step 2
            config = Regex.Replace(config, "key=""" & settings(i) & """ value=""[^""]*""", "key=""" & settings(i) & """ value=""" & settings(i + 1) & """")
        Next
        File.WriteAllText(Path.Combine(folder, "web.config"), config)
        Directory.CreateSymbolicLink(Path.Combine(folder, "bin"), Path.Combine(Root, "src", "bin"))

        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        server = Process.Start(New ProcessStartInfo("bash", {Path.Combine(Root, "start.sh"), port.ToString(), folder}) With {.RedirectStandardOutput = True})
        ' The start command builds the site first; wait for it, so that no two builds overlap.
        Do
            Dim line As String = server.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("start.sh stopped")
            If line.StartsWith("Serving") Then Exit Do
        Loop
        Client.BaseAddress = New Uri("http://127.0.0.1:" & port)
    End Sub

    Public Function GetPage() As HttpResponseMessage
        Dim deadline As Date = Date.Now.AddSeconds(60)
        Do
            Try
                Dim response As HttpResponseMessage = Client.GetAsync(PagePath).Result
                If response.StatusCode <> HttpStatusCode.BadGateway OrElse Date.Now > deadline Then Return response
            Catch ex As AggregateException When Date.Now < deadline
            End Try
            Threading.Thread.Sleep(500)
        Loop
    End Function

    ''' <summary>Posts the page back as a click on target would, with the fields given in pairs.</summary>
    Public Function PostBack(ByVal page As String, ByVal target As String, ParamArray fields() As String) As HttpResponseMessage
        Dim form As New Dictionary(Of String, String) From {{"__EVENTTARGET", target}, {"__EVENTARGUMENT", ""}}
        For Each name As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            form(name) = Regex.Match(page, "id=""" & name & """ value=""([^""]*)""").Groups(1).Value
        Next
        For i As Integer = 0 To fields.Length - 1 Step 2
            form(fields(i)) = fields(i + 1)
        Next
        Return Client.PostAsync(PagePath, New FormUrlEncodedContent(form)).Result
    End Function

    Public Shared Function Query(ByVal sql As String, ParamArray values() As Object) As Object
        Using connection As New NpgsqlConnection(ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("p" & i, values(i))
                Next
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill(True)
        server.WaitForExit()
        File.Delete(Path.Combine(folder, "bin"))
        Directory.Delete(folder, True)
    End Sub

End Class

''' <summary>The sites the tests share: the default one, run as a company admin, and three others.</summary>
Public Class Sites
    Implements IDisposable

    Public ReadOnly Admin As New Site()
    Public ReadOnly SystemAdmin As New Site("SignInRoleLevel", "1")
    Public ReadOnly NormalUser As New Site("SignInRoleLevel", "3")
    Public ReadOnly SwitchOff As New Site("SecurePrivilegedAccountManagement", "False", "SignInRoleLevel", "1")

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each site As Site In {Admin, SystemAdmin, NormalUser, SwitchOff}
            site.Dispose()
        Next
    End Sub

End Class

<CollectionDefinition("Sites")>
Public Class SitesCollection
    Implements ICollectionFixture(Of Sites)
End Class
