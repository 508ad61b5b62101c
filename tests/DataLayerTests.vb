Imports Cylaza.Sysatro.CAS.Core
Imports Xunit

Public Class DataLayerTests
    <Fact>
    Public Sub PatientCallReturnsTheColumnsThePageReads()
        Dim dt As DataTable = New PatientBLL().GetPatientById("PT0001", "", "", "", "")
        Assert.Equal("JOHN MATHEW", dt.Rows(0).Item("PTC_PTNAME"))
    End Sub
End Class
