Namespace Cylaza.Sysatro.CAS.Core
    Public Class PatientBLL
        ''' <summary>The patient's name, sex and age in years, months and days; this page passes no further filters.</summary>
        Public Function GetPatientById(ByVal PatientId As String, ByVal ParamArray Filters() As String) As DataTable
            Return GetTable("SELECT ptc_ptname AS ""PTC_PTNAME"", ptc_sex AS ""PTC_SEX"", " &
                            "date_part('year', age(current_date, ptd_dob))::int AS ""PTN_YEARAGE"", " &
                            "date_part('month', age(current_date, ptd_dob))::int AS ""PTN_MONTHAGE"", " &
                            "date_part('day', age(current_date, ptd_dob))::int AS ""PTN_DAYAGE"" " &
                            "FROM patient WHERE ptc_ptno = @p0", PatientId)
        End Function
    End Class
End Namespace
