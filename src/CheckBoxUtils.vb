''' <summary>
''' The site's on/off switches, kept in web.config appSettings as True or False.
''' </summary>
Public Class CheckBoxUtils

    Public Shared Function IsCheckBoxEnabled(ByVal name As String) As Boolean
        Dim enabled As Boolean
        Return Boolean.TryParse(ConfigurationManager.AppSettings(name), enabled) AndAlso enabled
    End Function

End Class
