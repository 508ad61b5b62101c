Imports System.Web
Imports System.Web.UI
Imports Cylaza.Sysatro.CAS.Core

''' <summary>The search popup of the blood transfusion monitoring page: lists the admission's records; choosing one
''' puts its serial in the opener's hidslnosearch and clicks its btndummy, which loads it.</summary>
Public Class NS_NSBloodTransfusionSearch
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Private _genfun As New GenFunction

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        ' CheckSession runs in OnLoad, before Render, so a request without a signed-in user is
        ' redirected and never queries the records.
        _genfun.CheckSession()
    End Sub

    ''' <summary>
    ''' Render writes the whole document itself instead of rendering controls, so the markup below
    ''' is everything the popup sends.
    ''' </summary>
    Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
        Dim NSBloodTransfusionMonitoringBLL As New NSBloodTransfusionMonitoringBLL
        ' A missing Pt_NO or IP_NO arrives as Nothing and is sent as null. It then matches no
        ' record, which gives the no-records message.
        Dim dt As DataTable = NSBloodTransfusionMonitoringBLL.SearchBloodTransfusion(Request("Pt_NO"), Request("IP_NO"))
        writer.Write("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Blood Transfusion Monitoring - Search</title>" & vbCrLf &
                     "<style>body { font: 13px Arial, sans-serif; } table { border-collapse: collapse; width: 100%; } " &
                     "th, td { border: 1px solid #b5c7d8; padding: 4px 8px; text-align: left; } th { background: #dde8f3; } " &
                     "tr.Record { cursor: pointer; } tr.Record:hover { background: #fff3c4; }</style>" & vbCrLf &
                     "<script>function Choose(slno) { var opener = window.opener; if (opener && !opener.closed) { " &
                     "opener.document.getElementById('hidslnosearch').value = slno; opener.document.getElementById('btndummy').click(); } " &
                     "window.close(); }</script></head><body>" & vbCrLf)
        If dt.Rows.Count = 0 Then
            writer.Write("<p id=""NoRecords"">No blood transfusion monitoring records for this admission.</p>")
        Else
            writer.Write("<table><tr><th>Serial No</th><th>Bag No</th><th>Blood Component</th><th>Date</th></tr>" & vbCrLf)
            For Each row As DataRow In dt.Rows
                ' The serial is escaped for a JavaScript string first and then for the HTML
                ' attribute, because the browser decodes the attribute before it runs the script.
                writer.Write("<tr class=""Record"" onclick=""Choose('" & HttpUtility.HtmlAttributeEncode(HttpUtility.JavaScriptStringEncode(row("BMN_SLNO").ToString)) & "')"">")
                ' The cells follow the header's column order: serial, bag, component, date.
                For Each column As String In {"BMN_SLNO", "BMC_BAGNO", "BCC_COMPONENTNAME", "BMD_ENTRYDATE"}
                    ' Every cell is HTML-encoded, so markup in stored text shows as plain text.
                    writer.Write("<td>" & HttpUtility.HtmlEncode(row(column).ToString) & "</td>")
                Next
                writer.Write("</tr>" & vbCrLf)
            Next
            writer.Write("</table>")
        End If
        writer.Write(vbCrLf & "</body></html>")
    End Sub
End Class
