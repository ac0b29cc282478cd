''' <summary>Adding a password reset script: the list to copy from, Save and Cancel.</summary>
<Collection("Sites")>
Public Class ScriptTests

    ''' <summary>
    ''' Every test here works through the default site, run as a company admin.
    ''' </summary>
    Private ReadOnly site As Site

    Public Sub New(ByVal sites As Sites)
        site = sites.Admin
    End Sub

    Private Shared Function AddScript(ByVal description As String, ByVal contents As String) As Integer
        ' Rows are inserted straight into the tests' database; RETURNING hands back the new row's
        ' PrivilegedAccountID, which the page is expected to use as the option value.
        Return CInt(Site.Query("INSERT INTO PasswordResetScripts (ScriptName, Description, ScriptContents) VALUES ('Source', @p0, @p1) RETURNING PrivilegedAccountID", description, contents))
    End Function

    Private Shared Function CountScripts(ByVal description As String) As Long
        ' COUNT(*) comes back as a PostgreSQL bigint, hence the conversion to Long.
        Return CLng(Site.Query("SELECT COUNT(*) FROM PasswordResetScripts WHERE Description = @p0", description))
    End Function

    ''' <summary>
    ''' A fresh GET supplies the view state and event validation fields that PostBack copies into
    ''' its form.
    ''' </summary>
    Private Function OpenPage() As String
        Return site.GetPage().Content.ReadAsStringAsync().Result
    End Function

    <Fact>
    Public Sub TheListShowsSavedScripts()
        ' A new Guid keeps each description unique, since rows stay in the shared database between
        ' tests.
        Dim description As String = "Listed " & Guid.NewGuid().ToString()
        Dim id As Integer = AddScript(description, "Write-Output listed")

        Assert.Contains("<option value=""" & id & """>" & description & "</option>", OpenPage())
    End Sub

    <Fact>
    Public Sub SaveAddsTheScriptWithTheChosenScriptsContents()
        Dim source As Integer = AddScript("Source " & Guid.NewGuid().ToString(), "Set-ADAccountPassword -Reset")
        Dim description As String = "Saved " & Guid.NewGuid().ToString()

        ' The Scripts field carries the source row's id, so the new row should take that row's
        ' contents under the posted name.
        Dim response As HttpResponseMessage = site.PostBack(OpenPage(), "SaveButton", "ScriptName", "Reset AD", "ScriptDescription", description, "Scripts", source.ToString())

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        ' The || join lets one scalar query check name and contents together.
        Assert.Equal("Reset AD|Set-ADAccountPassword -Reset", CStr(Site.Query("SELECT ScriptName || '|' || ScriptContents FROM PasswordResetScripts WHERE Description = @p0", description)))
        Assert.Equal(1L, CountScripts(description))
    End Sub

    <Fact>
    Public Sub SaveWithAnEmptyNameOrDescriptionSavesNothing()
        Dim description As String = "Unnamed " & Guid.NewGuid().ToString()
        Dim page As String = OpenPage()

        site.PostBack(page, "SaveButton", "ScriptName", "", "ScriptDescription", description)
        ' Both posts reuse one page's view state; this one puts the description in the name field,
        ' so both counts below must stay zero.
        site.PostBack(page, "SaveButton", "ScriptName", description, "ScriptDescription", "")

        Assert.Equal(0L, CountScripts(description))
        Assert.Equal(0L, CLng(Site.Query("SELECT COUNT(*) FROM PasswordResetScripts WHERE ScriptName = @p0", description)))
    End Sub

    <Fact>
    Public Sub CancelGoesBackToTheScriptsAndSavesNothing()
        Dim description As String = "Cancelled " & Guid.NewGuid().ToString()

        Dim response As HttpResponseMessage = site.PostBack(OpenPage(), "CancelButton", "ScriptName", "Reset AD", "ScriptDescription", description)

        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/admin/powershellscripts/resets/default.aspx", response.Headers.Location.OriginalString)
        Assert.Equal(0L, CountScripts(description))
    End Sub

End Class
