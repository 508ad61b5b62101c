Imports System.Web
Imports System.Web.UI

''' <summary>Stand-in for the hospital system's sign-in service, which is not part of this page: it takes a user code
''' and a hospital code, refuses an empty user code, stores both in the session and returns to the page that sent the user.</summary>
Public Class SignIn
    Inherits Page
    Implements System.Web.SessionState.IRequiresSessionState

    Private _message As String = ""

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If Request.HttpMethod = "POST" Then
            If String.IsNullOrWhiteSpace(Request.Form("UserCode")) Then
                _message = "Enter a user code."
            Else
                Session("UserCode") = Request.Form("UserCode").Trim
                Session("HoCode") = Request.Form("HoCode").Trim
                Response.Redirect(If(Request("ReturnUrl"), Request.ApplicationPath), True)
            End If
        End If
    End Sub

    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        writer.Write("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Sign in</title></head><body>" & vbCrLf &
                     "<form method=""post""><h1>Sign in</h1><p id=""message"">" & HttpUtility.HtmlEncode(_message) & "</p>" & vbCrLf &
                     "<label>User code <input name=""UserCode"" /></label>" & vbCrLf &
                     "<label>Hospital code <input name=""HoCode"" value=""H01"" /></label>" & vbCrLf &
                     "<input type=""submit"" value=""Sign in"" /></form></body></html>")
    End Sub
End Class
