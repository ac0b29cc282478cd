''' <summary>Opening the page: who gets it, and what it shows.</summary>
<Collection("Sites")>
Public Class PageTests

    ''' <summary>
    ''' The Sites fixture is shared by the collection, so these tests reuse the same running
    ''' servers.
    ''' </summary>
    Private ReadOnly sites As Sites

    Public Sub New(ByVal sites As Sites)
        Me.sites = sites
    End Sub

    <Fact>
    Public Sub CompanyAdminGetsThePageWithItsTitleAndFields()
        ' GetPage retries for up to 60 seconds while the server still answers Bad Gateway or the
        ' request fails.
        Dim response As HttpResponseMessage = sites.Admin.GetPage()
        Dim page As String = response.Content.ReadAsStringAsync().Result

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("<title>Administration : Secure Privileged Account Management : Add Password Reset Script</title>", page)
        Assert.Contains("<span>Script Details</span>", page)
        ' (?s) lets the dot cross line breaks; up to 300 characters of markup may separate label
        ' and field.
        Assert.Matches("(?s)Script Name : .{0,300}<input type=""text"" maxlength=""100"" name=""ScriptName""", page)
        Assert.Matches("(?s)Script Description : .{0,300}<input type=""text"" maxlength=""300"" name=""ScriptDescription""", page)
        Assert.Matches("(?s)Copy Script Contents From : .{0,300}<select name=""Scripts""", page)
        Assert.Contains("__doPostBack(&#39;SaveButton&#39;,&#39;&#39;)"">Save</a>", page)
        Assert.Contains("__doPostBack(&#39;CancelButton&#39;,&#39;&#39;)"">Cancel</a>", page)
    End Sub

    <Fact>
    Public Sub WithTheSwitchOffEvenASystemAdminIsSentHome()
        ' This site sets the switch to False while signing in at level 1, the System Admin level.
        AssertSentHome(sites.SwitchOff.GetPage())
    End Sub

    <Fact>
    Public Sub NormalUserIsKeptOutAndSystemAdminLetIn()
        AssertSentHome(sites.NormalUser.GetPage())
        Assert.Equal(HttpStatusCode.OK, sites.SystemAdmin.GetPage().StatusCode)
    End Sub

    Private Shared Sub AssertSentHome(ByVal response As HttpResponseMessage)
        ' The client does not follow redirects, so the 302 itself and its Location header are
        ' seen.
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/default.aspx", response.Headers.Location.OriginalString)
        Assert.DoesNotContain("Script Details", response.Content.ReadAsStringAsync().Result)
    End Sub

End Class
