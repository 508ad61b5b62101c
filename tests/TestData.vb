Imports Cylaza.Sysatro.CAS.Core
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Records saved through the page method, as the page's script sends them.</summary>
Public Module TestData
    ''' <summary>Every key that SaveNSBloodTransfusion reads, for a record with chills and dyspnoea, consent Yes and Platelets.</summary>
    Public Function NewParamData(ByVal ptno As String, ByVal ipno As String, ByVal bagno As String, ByVal mode As String, Optional ByVal slno As String = "") As Dictionary(Of String, String)
        Dim paramData As New Dictionary(Of String, String) From {
            {"Mode", mode}, {"BMNSLNO", slno}, {"Bagno", bagno}, {"PTNo", ptno}, {"IpNo", ipno}, {"DoCode", "D01"},
            {"DateOfCollection", "01/12/2026"}, {"DateofExpiry", "12/01/2027"}, {"Blood", "O+"}, {"BAGBGCODE", "7"},
            {"BloodGroup", "O+"}, {"BGCODE", ""}, {"ConsentTranstaken", "1"}, {"BloodComponent", "PLT"},
            {"Spcialinstrn", "Don't rush"}, {"chills", "1"}, {"fever", "0"}, {"urticaria", "0"}, {"hypotension", "0"},
            {"shock", "0"}, {"hemoglob", "0"}, {"pain", "0"}, {"dyspnoea", "1"}, {"oligura", "0"}}
        Dim keys() As String = {"BSTransfusion", "FMAfter", "hourly1", "hourly2", "hourly3", "hourly4", "End"}
        For n As Integer = 1 To 7
            paramData(keys(n - 1)) = n & ",16/12/2026 0" & n & ":15," & (80 + n) & "," & (110 + n) & ",37." & n & "," & (16 + n)
        Next
        Return paramData
    End Function

    ''' <summary>Saves a new record for the admission and returns its serial.</summary>
    Public Function SaveNew(ByVal ptno As String, ByVal ipno As String, ByVal bagno As String) As String
        Assert.Equal("S", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(NewParamData(ptno, ipno, bagno, "S")))
        Return New NSBloodTransfusionMonitoringBLL().CheckBloodTransfusion(bagno, ptno, ipno).Rows(0).Item("BMN_SLNO").ToString
    End Function

    Public Function NewAdmission() As String
        Return "IPT" & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function
End Module
