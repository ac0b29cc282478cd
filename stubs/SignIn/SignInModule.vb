' STAND-IN for the site's sign-in, which under IIS is Windows sign-in and can't be had here.
' Signs every request in as the user named by the appSetting SignInUser, in the role named by
' SignInRoleLevel (1 = System Admin, 2 = Company Admin, 3 = Normal User).
Public Class SignInModule
    Implements IHttpModule

    Public Sub Init(ByVal application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.AuthenticateRequest, AddressOf SignIn
    End Sub

    Private Sub SignIn(ByVal sender As Object, ByVal e As EventArgs)
        Dim identity As New GenericIdentity(ConfigurationManager.AppSettings("SignInUser"))
        Dim roles() As String = {ConfigurationManager.AppSettings("SignInRoleLevel")}
        CType(sender, HttpApplication).Context.User = New GenericPrincipal(identity, roles)
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub

End Class
