Namespace Cylaza.Sysatro.CAS.Core
    Public Class InPatientBLL
        ''' <summary>The admission's date, doctor, nursing station, bed and room; this page passes no further filters.</summary>
        Public Function GetPatientBedInfoById(ByVal IpNo As String, ByVal ParamArray Filters() As String) As DataTable
            Return GetTable("SELECT a.ipd_admitdate AS ""Admission_Date"", d.doc_name AS ""Doctor_Name"", " &
                            "b.bdc_nursingstation AS ""Nursing_Station"", b.bdc_bedno AS ""Bed_Number"", b.bdc_code AS ""BedCode"", " &
                            "b.bdc_roomtype AS ""Room_Type"", r.rmc_desc AS ""RMC_DESC"" " &
                            "FROM ipadmission a JOIN doctor d ON d.doc_code = a.ipc_docode JOIN bed b ON b.bdc_code = a.ipc_bdcode " &
                            "LEFT JOIN room r ON r.rmc_code = b.bdc_rmcode WHERE a.ipc_ipno = @p0", IpNo)
        End Function

        ''' <summary>The hospital's next procedure request number, as text; empty for an unknown hospital.</summary>
        Public Function GetProcedureReqNumber(ByVal HoCode As String) As String
            Dim dt As DataTable = GetTable("SELECT (hon_lastprocreqno + 1)::text FROM hospital WHERE hoc_code = @p0", HoCode)
            Return If(dt.Rows.Count > 0, dt.Rows(0).Item(0).ToString, "")
        End Function
    End Class
End Namespace
