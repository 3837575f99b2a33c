Imports System.Configuration
Imports System.IO
Imports System.Web
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    Public Class GenFunction

        ''' <summary>
        ''' Appends the message, the exception and the two notes to the log file that the
        ''' LogFilePath setting names (relative paths are under the site's root).
        ''' </summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal note1 As String, ByVal note2 As String)
            Dim logPath As String = Path.Combine(HttpRuntime.AppDomainAppPath, ConfigurationManager.AppSettings("LogFilePath"))
            Directory.CreateDirectory(Path.GetDirectoryName(logPath))
            File.AppendAllText(logPath, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " " + message + Environment.NewLine + ex.ToString() + Environment.NewLine + note1 + " " + note2 + Environment.NewLine)
        End Sub

        ''' <summary>
        ''' Has the browser run the script once the page, or the UpdatePanel after an asynchronous
        ''' postback, has loaded. hasScriptTags tells whether the text already carries its tags.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal hasScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, Not hasScriptTags)
        End Sub

        ''' <summary>
        ''' Sends a browser whose session holds no signed-in user to the sign-in page that the
        ''' SignInPage setting names, with this page's address to come back to. The redirect ends
        ''' the request, so the caller reads no data.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session("UserId") Is Nothing Then
                context.Response.Redirect(ConfigurationManager.AppSettings("SignInPage") + "?ReturnUrl=" + HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub
    End Class
End Namespace
