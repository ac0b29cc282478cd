Public Enum AuthLevel
    CompanyAdminOnly
End Enum

''' <summary>
''' Page-wide helpers that the pages call by name.
''' </summary>
Public Module PageUtils

    ''' <summary>
    ''' Sends the signed-in user to the home page, and ends the request, unless their role level
    ''' (1 = System Admin, 2 = Company Admin, 3 = Normal User) is minRoleLevel or below. The
    ''' sign-in gives each user one role, named by its level. The check rests on minRoleLevel alone.
    ''' </summary>
    Public Sub PageSecurity(ByVal pageName As String, ByVal minRoleLevel As String, ByVal authLevel As AuthLevel, ByVal flag As Boolean)
        Dim context As HttpContext = HttpContext.Current
        For level As Integer = 1 To CInt(minRoleLevel)
            If context.User.IsInRole(level.ToString()) Then Exit Sub
        Next
        context.Response.Redirect("/default.aspx")
    End Sub

    ''' <summary>
    ''' Gives the page its title, in the title element of its head, from pageTitleText.
    ''' </summary>
    Public Sub PageTitle(ByVal pageTitleText As String, ByVal subTitleText As String)
        CType(HttpContext.Current.Handler, Page).Title = pageTitleText
    End Sub

End Module
