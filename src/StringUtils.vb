''' <summary>
''' Encodes text for HTML output through HttpUtility.HtmlEncode.
''' </summary>
Public Class StringUtils

    Public Shared Function HtmlEncode(ByVal text As String) As String
        Return HttpUtility.HtmlEncode(text)
    End Function

End Class
