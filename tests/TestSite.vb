Imports System.Configuration
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions

''' <summary>Requests to the running site that the "SiteUrl" setting names, as a browser sends them.</summary>
Public Module TestSite
    Public ReadOnly SiteUrl As String = ConfigurationManager.AppSettings("SiteUrl")

    Public Function PageUrl(ByVal ptno As String, ByVal ipno As String, Optional ByVal extra As String = "") As String
        Return SiteUrl & "NS/NSBloodTransfusionMonitoring.aspx?Pt_No=" & ptno & "&IpNo=" & ipno & "&DoCode=D01&AdmitDate=10/12/2026&Cmodule=NS" & extra
    End Function

    Public Function NewClient() As HttpClient
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
    End Function

    Public Function SignInAs(ByVal client As HttpClient, ByVal userCode As String) As HttpResponseMessage
        Dim form As New Dictionary(Of String, String) From {{"UserCode", userCode}, {"HoCode", "H01"}}
        Return client.PostAsync(SiteUrl & "SignIn.aspx?ReturnUrl=%2F", New FormUrlEncodedContent(form)).Result
    End Function

    Public Function SignedInClient() As HttpClient
        Dim client As HttpClient = NewClient()
        SignInAs(client, "NURSE1")
        Return client
    End Function

    ''' <summary>A partial postback of updatepanel5 from the page's html, raised by the control, with the posted fields.</summary>
    Public Function PostBack(ByVal client As HttpClient, ByVal url As String, ByVal html As String, ByVal control As String,
                             ByVal isSubmitButton As Boolean, ByVal fields As Dictionary(Of String, String)) As String
        Dim form As New Dictionary(Of String, String) From {{"ScriptManager1", "updatepanel5|" & control}, {"__ASYNCPOST", "true"}}
        For Each field As Match In Regex.Matches(html, "name=""(__\w+)"" id=""\w+"" value=""([^""]*)""")
            form(field.Groups(1).Value) = WebUtility.HtmlDecode(field.Groups(2).Value)
        Next
        If isSubmitButton Then
            form(control) = "Submit"
        Else
            form("__EVENTTARGET") = control
        End If
        For Each field As KeyValuePair(Of String, String) In fields
            form(field.Key) = field.Value
        Next
        Dim request As New HttpRequestMessage(HttpMethod.Post, url) With {.Content = New FormUrlEncodedContent(form)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

    Public Function InputValue(ByVal html As String, ByVal id As String) As String
        Dim tag As String = Regex.Match(html, "<input[^>]*id=""" & id & """[^>]*>").Value
        Return WebUtility.HtmlDecode(Regex.Match(tag, "value=""([^""]*)""").Groups(1).Value)
    End Function
End Module
