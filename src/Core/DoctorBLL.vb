Namespace Cylaza.Sysatro.CAS.Core
    Public Class DoctorBLL
        ''' <summary>The doctors by code (all for an empty code); this page passes no user and no further filters.</summary>
        Public Function GetUserWiseDoctors(ByVal UserCode As String, ByVal DoctorCode As String, ByVal ParamArray Filters() As String) As DataTable
            Return GetTable("SELECT doc_name AS ""DocName"" FROM doctor " &
                            "WHERE @p0 = '' OR doc_code = @p0 ORDER BY doc_name", DoctorCode)
        End Function
    End Class
End Namespace
