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

    End Sub

End Class
