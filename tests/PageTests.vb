Imports System.Configuration
Imports System.IO
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports Xunit

''' <summary>The page over HTTP, on the running site.</summary>
Public Class PageTests
    <Fact>
    Public Sub ARequestWithoutASignedInUserGoesToSignIn()
        Dim client As HttpClient = NewClient()
        Dim response As HttpResponseMessage = client.GetAsync(PageUrl("PT0001", "IP2026001")).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' The return address is the request's raw URL, URL-encoded, so slashes appear as %2f and
        ' the query string follows %3f.
        Assert.StartsWith("/SignIn.aspx?ReturnUrl=%2fNS%2fNSBloodTransfusionMonitoring.aspx%3fPt_No%3dPT0001", response.Headers.Location.OriginalString)
        ' A blank user code is refused: the sign-in page renders its message instead of
        ' redirecting, so the session still has no user.
        Assert.Contains("Enter a user code.", SignInAs(client, " ").Content.ReadAsStringAsync().Result)
        ' The page still redirects after the refused attempt.
        Assert.Equal(HttpStatusCode.Found, client.GetAsync(PageUrl("PT0001", "IP2026001")).Result.StatusCode)
        ' A non-blank code is stored and answered with a redirect, after which the page itself
        ' loads with 200.
        Assert.Equal(HttpStatusCode.Found, SignInAs(client, "NURSE1").StatusCode)
        Assert.Equal(HttpStatusCode.OK, client.GetAsync(PageUrl("PT0001", "IP2026001")).Result.StatusCode)
    End Sub

    <Fact>
    Public Sub OpenShowsTheBannerAndTheLatestVitals()
        ' The expected fragments come from different queries: the patient's name, sex and age,
        ' then the doctor, station, bed and room of the admission, then the figures from the
        ' latest vitals.
        Dim html As String = SignedInClient().GetStringAsync(PageUrl("PT0001", "IP2026001")).Result
        For Each text As String In {">PT0001<", "John Mathew&nbsp;,&nbsp;  <span>Male / 45Y 3M", ">Dr. Arun Kumar<", ">IP2026001<",
                                    ">10/12/2026 09:30:00 AM<", ">NS 2 - Medical Ward<", ">Semi Private<", ">Second Floor, Room 204<",
                                    "data-bedcode=""B0204A"">204-A<", ">37.8  ℃<", ">92  / Min<", ">20  / Min<", ">118 / mmHg<", "id=""lblspo2"">96<"}
            Assert.Contains(text, html)
        Next
        ' With EntryFrom=CA the page must leave out the patient banner element.
        Assert.DoesNotContain("divLbl_PatientName", SignedInClient().GetStringAsync(PageUrl("PT0001", "IP2026001", "&EntryFrom=CA")).Result)
    End Sub

    <Fact>
    Public Sub AnExceptionWhileLoadingIsWrittenToTheLogFile()
        ' A fresh marker in the query string makes this request's log line unique, so an older log
        ' entry cannot satisfy the check.
        Dim marker As String = Guid.NewGuid().ToString("N")
        ' Without Pt_No or IP_No the page still answers 200; the failure is logged instead of
        ' shown.
        Dim response As HttpResponseMessage = SignedInClient().GetAsync(SiteUrl & "NS/NSBloodTransfusionMonitoring.aspx?DoCode=D01&Cmodule=" & marker).Result
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("Method : LoadInPatientInfo , Exception: Object reference not set to an instance of an object Exception Path : " &
                        "/NS/NSBloodTransfusionMonitoring.aspx?DoCode=D01&Cmodule=" & marker, File.ReadAllText(ConfigurationManager.AppSettings("SiteLogFile")))
    End Sub

    <Fact>
    Public Sub OpenShowsTheAdmissionsLatestRecordInEditModeOrANewForm()
        Dim client As HttpClient = SignedInClient()
        Dim ipno As String = NewAdmission()
        Dim html As String = client.GetStringAsync(PageUrl("PT0002", ipno)).Result
        ' The admission from NewAdmission has no record yet, so the page opens in mode S with no
        ' print button.
        Assert.Equal("S", InputValue(html, "hdnedit"))
        Assert.DoesNotContain("id=""btnPrint""", html)
        Dim slno As String = SaveNew("PT0002", ipno, "BAG1003")
        html = client.GetStringAsync(PageUrl("PT0002", ipno)).Result
        ' After one save the same page opens that record in mode E; the collection date, first
        ' time, pulse and component come from the saved record.
        Assert.Equal({"E", slno, "BAG1003", "01/12/2026", "16/12/2026 01:15", "81", "Platelet Concentrate"},
                     {"hdnedit", "hdnbmslno", "txtbagno", "txtDateofcollection", "txtTime1", "textPulse1", "txtTypeofBloodComponent"}.Select(Function(id) InputValue(html, id)))
        Assert.Contains("id=""btDelete""", html)
        Assert.Contains("id=""btnPrint""", html)
    End Sub

    <Fact>
    Public Sub TheBagLookupFillsTheBagAndLoadsItsRecordOrANewForm()
        Dim client As HttpClient = SignedInClient()
        Dim ipno As String = NewAdmission()
        Dim slno As String = SaveNew("PT0002", ipno, "BAG1002")
        Dim url As String = PageUrl("PT0002", ipno)
        Dim html As String = client.GetStringAsync(url).Result
        ' BAG1001 has no record for this admission, so the lookup fills the dates and group from
        ' the blood bank and keeps mode S with empty observation times.
        Dim delta As String = PostBack(client, url, html, "BtnShow", False, New Dictionary(Of String, String) From {{"txtbagno", "BAG1001"}, {"hidBagBumber", "BAG1001"}})
        Assert.Equal({"01/12/2026", "12/01/2027", "O+", "7", "S", ""},
                     {"txtDateofcollection", "txtDateofExpiry", "txtblood", "hidbagblodgroup", "hdnedit", "txtTime1"}.Select(Function(id) InputValue(delta, id)))
        ' The date-picker setup script must be sent again with the postback's answer.
        Assert.Contains("SetDateTimePicker();", delta)
        delta = PostBack(client, url, html, "BtnShow", False, New Dictionary(Of String, String) From {{"txtbagno", "BAG1002"}, {"hidBagBumber", "BAG1002"}})
        ' BAG1002 already has a record for this admission, so the same lookup switches to mode E
        ' and loads its observations.
        Assert.Equal({"E", slno, "16/12/2026 02:15"},
                     {"hdnedit", "hdnbmslno", "txtTime2"}.Select(Function(id) InputValue(delta, id)))
        html = client.GetStringAsync(PageUrl("PT0002", NewAdmission())).Result
        delta = PostBack(client, url, html, "BtnShow", False, New Dictionary(Of String, String) From {{"txtbagno", "NOSUCHBAG"}, {"hidBagBumber", "NOSUCHBAG"}})
        ' An unknown bag gives empty blood bank fields and mode S.
        Assert.Equal({"", "", "S"}, {"txtDateofcollection", "txtblood", "hdnedit"}.Select(Function(id) InputValue(delta, id)))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFormAndHidesPrintAndDelete()
        Dim client As HttpClient = SignedInClient()
        Dim ipno As String = NewAdmission()
        SaveNew("PT0002", ipno, "BAG1001")
        Dim url As String = PageUrl("PT0002", ipno)
        Dim delta As String = PostBack(client, url, client.GetStringAsync(url).Result, "btnclear", True, New Dictionary(Of String, String))
        ' Fields from the header, the first observation and the seventh all come back empty.
        Assert.Equal({"", "", "", ""}, {"txtbagno", "txtDateofExpiry", "txtTime1", "textPulse7"}.Select(Function(id) InputValue(delta, id)))
        Assert.DoesNotContain("id=""btnPrint""", delta)
        Assert.DoesNotContain("id=""btDelete""", delta)
    End Sub

    <Fact>
    Public Sub SearchListsTheRecordsAndTheChosenOneLoads()
        Dim client As HttpClient = SignedInClient()
        Dim ipno As String = NewAdmission()
        Dim first As String = SaveNew("PT0002", ipno, "BAG1001")
        SaveNew("PT0002", ipno, "BAG1002")
        Dim search As String = client.GetStringAsync(SiteUrl & "NS/NSBloodTransfusionSearch.aspx?Pt_NO=PT0002&DoCode=D01&IP_NO=" & ipno).Result
        ' The row's click handler carries the serial, and the cells follow in serial, bag and
        ' component order.
        Assert.Contains("onclick=""Choose('" & first & "')""><td>" & first & "</td><td>BAG1001</td><td>Platelet Concentrate</td>", search)
        Assert.Contains("No blood transfusion monitoring records", client.GetStringAsync(SiteUrl & "NS/NSBloodTransfusionSearch.aspx?Pt_NO=PT0002&DoCode=D01&IP_NO=" & NewAdmission()).Result)
        Dim url As String = PageUrl("PT0002", ipno)
        Dim delta As String = PostBack(client, url, client.GetStringAsync(url).Result, "btndummy", True, New Dictionary(Of String, String) From {{"hidslnosearch", first}})
        ' The chosen serial loads in mode E, and hidslnosearch comes back emptied.
        Assert.Equal({"BAG1001", first, "E", ""}, {"txtbagno", "hdnbmslno", "hdnedit", "hidslnosearch"}.Select(Function(id) InputValue(delta, id)))
    End Sub

    <Fact>
    Public Sub PrintDetailsShowsThePrintButton()
        Dim client As HttpClient = SignedInClient()
        Dim url As String = PageUrl("PT0002", NewAdmission())
        Dim html As String = client.GetStringAsync(url).Result
        Assert.DoesNotContain("id=""btnPrint""", html)
        ' Clicking btnprintdetails is enough to show the print button, even with no saved record.
        Assert.Contains("id=""btnPrint""", PostBack(client, url, html, "btnprintdetails", False, New Dictionary(Of String, String)))
    End Sub

    <Fact>
    Public Sub TheComponentListAnswersTheMatchingComponents()
        Dim client As HttpClient = SignedInClient()
        Dim url As String = SiteUrl & "NS/NSBloodTransfusionMonitoring.aspx/LoadBloodComponents"
        ' The page method takes JSON and answers inside the "d" wrapper that ASP.NET AJAX page
        ' methods use.
        Dim match As String = client.PostAsync(url, New StringContent("{""prefixText"":""plate""}", Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
        ' "plate" matches "Platelet Concentrate" regardless of case, and no other component.
        Assert.Equal("{""d"":[{""Code"":""PLT"",""Name"":""Platelet Concentrate""}]}", match)
        Dim miss As String = client.PostAsync(url, New StringContent("{""prefixText"":""xyz""}", Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
        ' No match gives an empty list, not null.
        Assert.Equal("{""d"":[]}", miss)
    End Sub
End Class
