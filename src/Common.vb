''' <summary>
''' Helpers shared by the page generators.
''' </summary>
Public Class Common
    ''' <summary>
    ''' s with &amp;, &lt;, &gt; and " escaped for HTML.
    ''' </summary>
    Public Shared Function filter_html_char(ByVal s As String) As String
        Return System.Web.HttpUtility.HtmlEncode(s)
    End Function
End Class
