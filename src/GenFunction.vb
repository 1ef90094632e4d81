Imports System.Globalization
Imports System.Web
Imports System.Web.UI

' Shared helpers of the pharmacy pages: the sign-in check, client scripts and dates.
Public Class GenFunction

    ' Sends a browser with no signed-in user to the sign-in page.
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session("UserId") Is Nothing Then
            context.Response.Redirect("~/Login.aspx")
        End If
    End Sub

    ' Registers the script to run when the page has loaded in the browser.
    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
        ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, addScriptTags)
    End Sub

    Public Function GetDateString(ByVal value As Date, ByVal format As String) As String
        Return value.ToString(format, CultureInfo.InvariantCulture)
    End Function

    ' Reads the text in the given format into value; returns whether it is such a date.
    Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
        Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

End Class
