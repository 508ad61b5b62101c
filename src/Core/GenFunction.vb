Imports System.Configuration
Imports System.Globalization
Imports System.IO
Imports System.Web
Imports System.Web.Hosting
Imports System.Web.UI

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The general functions that the hospital system's pages share.</summary>
    Public Class GenFunction
        ''' <summary>A date, or a date's text, in the given format; empty for none.</summary>
        Public Function GetDateString(ByVal value As Object, ByVal format As String) As String
            If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString.Trim = "" Then
                Return ""
            End If
            Return CDate(value).ToString(format, CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Reads text in the given format into the date; false (and no date) when it does not fit.</summary>
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        ''' <summary>Appends the time, the message and the exception to the log file that the "LogFile" setting names.</summary>
        Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal UserCode As String, ByVal ModuleName As String)
            Dim path As String = ConfigurationManager.AppSettings("LogFile")
            If path.StartsWith("~") Then
                path = HostingEnvironment.MapPath(path)
            End If
            Directory.CreateDirectory(IO.Path.GetDirectoryName(IO.Path.GetFullPath(path)))
            File.AppendAllText(path, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & UserCode & " " & ModuleName & " " & message & Environment.NewLine & If(ex Is Nothing, "", ex.ToString & Environment.NewLine))
        End Sub

        ''' <summary>Sends a request whose session has no signed-in user to the sign-in page that the "SignInPage" setting names, with the way back.</summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If context.Session Is Nothing OrElse String.IsNullOrEmpty(CStr(context.Session("UserCode"))) Then
                context.Response.Redirect(VirtualPathUtility.ToAbsolute(ConfigurationManager.AppSettings("SignInPage")) & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), True)
            End If
        End Sub

        ''' <summary>Registers the script with the page's ScriptManager: it runs when the page loads and after each partial postback.</summary>
        Public Sub RunScript(ByVal Page As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
            If addScriptTag Then
                Script = "$(document).ready(function() {   " & Script & "});"
            End If
            ScriptManager.RegisterStartupScript(Page, Page.GetType(), "RunScript" & Script.GetHashCode(), Script, True)
        End Sub
    End Class
End Namespace
