Imports System.Data.SqlClient
Imports System.Security.Cryptography

Partial Public Class admin_powershellscripts_resets_add
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The feature switch is checked before the role check, so when it is off everyone is sent
        ' to the home page, whatever their role.
        If CheckBoxUtils.IsCheckBoxEnabled("SecurePrivilegedAccountManagement") = False Then
            Response.Redirect("/default.aspx")
            Exit Sub
        End If


        '####################################################################################
        '# PAGE SECURITY - IMPORTANT

        'Options for param "minRoleLevel":
        ' 1 = System Admin only
        ' 2 = System / Company Admins only
        ' 3 = System / Company Admins / Normal Users

        PageSecurity("", "2", AuthLevel.CompanyAdminOnly, False)
        '####################################################################################

        'Set the title of the page
        'Title text is also used in PDF document titles which is where the pageTitleText includes approved/unapproved tags.
        Dim pageTitleText As String = "Add Password Reset Script"
        Dim subTitleText As String = "Add Password Reset Script"
        Dim titleText As String = String.Format("Administration : Secure Privileged Account Management : {0}", subTitleText)
        PageTitle(pageTitleText, subTitleText)

        ' The title is HTML-encoded because it goes into a raw Literal, whose text is written out
        ' unescaped.
        litHead.Text = "<title>" & StringUtils.HtmlEncode(titleText) & "</title>"

        ' The scripts to copy contents from are listed when the page first opens.
        If Not IsPostBack Then
            Using connection As DbConnection = OpenConnection()
                Dim command As DbCommand = connection.CreateCommand()
                command.CommandText = "SELECT PrivilegedAccountID, Description FROM PasswordResetScripts ORDER BY Description"
                Scripts.DataSource = command.ExecuteReader()
                Scripts.DataBind()
            End Using
        End If

    End Sub

    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        ' The required-field validators guard the save on the server too.
        If Not Page.IsValid Then Exit Sub

        ' With no script chosen, no row has key 0, so the new script gets no contents.
        Dim copyFrom As Integer
        Integer.TryParse(Scripts.SelectedValue, copyFrom)
        Using connection As DbConnection = OpenConnection()
            Dim command As DbCommand = connection.CreateCommand()
            command.CommandText = "INSERT INTO PasswordResetScripts (ScriptName, Description, ScriptContents) VALUES (@ScriptName, @Description, " &
                "(SELECT ScriptContents FROM PasswordResetScripts WHERE PrivilegedAccountID = @CopyFrom))"
            AddParameter(command, "@ScriptName", ScriptName.Text)
            AddParameter(command, "@Description", ScriptDescription.Text)
            AddParameter(command, "@CopyFrom", copyFrom)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Back to the scripts' grid of this folder.
        Response.Redirect("default.aspx")
    End Sub

    ''' <summary>
    ''' Opens the application's database through the provider named beside its connection string.
    ''' </summary>
    Private Function OpenConnection() As DbConnection
        Dim settings As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("ConnectionString")
        Dim connection As DbConnection = DbProviderFactories.GetFactory(settings.ProviderName).CreateConnection()
        connection.ConnectionString = settings.ConnectionString
        connection.Open()
        Return connection
    End Function

    Private Sub AddParameter(ByVal command As DbCommand, ByVal name As String, ByVal value As Object)
        Dim parameter As DbParameter = command.CreateParameter()
        parameter.ParameterName = name
        parameter.Value = value
        command.Parameters.Add(parameter)
    End Sub

End Class
