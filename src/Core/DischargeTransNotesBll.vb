Namespace Cylaza.Sysatro.CAS.Core
    Public Class DischargeTransNotesBll
        ''' <summary>The admission's latest charted vitals.</summary>
        Public Function LoadVitals(ByVal IpNo As String) As DataTable
            ' Only the row with the newest vsd_date is kept, so the table has one row, or none for
            ' an admission with no vitals.
            Return GetTable("SELECT vsn_temp AS ""Temperature"", vsn_pulse AS ""Pulse"", vsn_resp AS ""Respiration"", " &
                            "vsn_spo2 AS ""SPO2"", vsn_sbp AS ""SBP"" FROM vitals WHERE vsc_ipno = @p0 " &
                            "ORDER BY vsd_date DESC LIMIT 1", IpNo)
        End Function
    End Class
End Namespace
