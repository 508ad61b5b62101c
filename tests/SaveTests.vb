Imports Cylaza.Sysatro.CAS.Core
Imports Xunit

''' <summary>The page method and the data layer on PostgreSQL.</summary>
Public Class SaveTests
    Private ReadOnly _bll As New NSBloodTransfusionMonitoringBLL

    <Fact>
    Public Sub SaveStoresARecordThatLoadsAsThePageLoadsIt()
        Dim ipno As String = NewAdmission()
        Dim slno As String = SaveNew("PT0001", ipno, "BAG1003")
        ' The same record must load three ways: as the admission's latest, by its bag and by its
        ' serial.
        For Each dt As DataTable In {_bll.LoadBloodTransfusionDetails("PT0001", ipno, "", ""),
                                     _bll.LoadBloodTransfusionDetails("PT0001", ipno, "", "BAG1003"),
                                     _bll.LoadBloodTransfusionDetails("PT0001", ipno, slno, "")}
            ' SaveNew stores seven observations, and the observation join returns one row per
            ' observation.
            Assert.Equal(7, dt.Rows.Count)
            Dim header As DataRow = dt.Rows(0)
            Assert.Equal(slno, header("BMN_SLNO").ToString)
            Assert.Equal("BAG1003", header("BMC_BAGNO"))
            Assert.Equal("1", header("BMC_CONTRANTAKEN"))
            Assert.Equal("Platelet Concentrate", header("BCC_COMPONENTNAME"))
            Assert.Equal("PLT", header("BC_CODE"))
            Assert.Equal("O+", header("BAGBLDGRP"))
            Assert.Equal("Don't rush", header("BMC_FOLLOWINSTRUCT"))
            Assert.Equal("01/12/2026", New GenFunction().GetDateString(header("BMD_BAGDATEOFCOLLECTION").ToString, "dd/MM/yyyy"))
            Assert.Equal("12/01/2027", New GenFunction().GetDateString(header("BMD_BAGDATEOFEXPIRY").ToString, "dd/MM/yyyy"))
            ' Symptom flags are stored as 1 and 0.
            Assert.True(header("BMC_CHILLS") = 1 AndAlso header("BMC_DYSPNOEA") = 1 AndAlso header("BMC_FEVER") = 0)
            ' Rows follow bmn_cnt, so row 6 is the seventh observation, with its time formatted by
            ' the query as DD/MM/YYYY HH24:MI.
            Assert.Equal("16/12/2026 07:15", dt.Rows(6)("BMD_TIME"))
            Assert.Equal({"7", "87", "117", "37.7", "23"}, {"BMN_CNT", "BMN_PULSE", "BMN_BP", "BMN_TEMP", "BMN_RESP"}.Select(Function(c) dt.Rows(6)(c).ToString))
        Next
    End Sub

    <Fact>
    Public Sub TheAdmissionsLatestRecordLoadsWhenNoSerialOrBagIsGiven()
        Dim ipno As String = NewAdmission()
        SaveNew("PT0001", ipno, "BAG1001")
        Dim latest As String = SaveNew("PT0001", ipno, "BAG1002")
        ' With no serial or bag given, the admission's highest serial wins.
        Assert.Equal(latest, _bll.LoadBloodTransfusionDetails("PT0001", ipno, "", "").Rows(0)("BMN_SLNO").ToString)
        ' Naming the older bag picks its record instead of the latest.
        Assert.Equal("BAG1001", _bll.LoadBloodTransfusionDetails("PT0001", ipno, "", "BAG1001").Rows(0)("BMC_BAGNO"))
    End Sub

    <Fact>
    Public Sub EditReplacesTheRecord()
        Dim ipno As String = NewAdmission()
        Dim slno As String = SaveNew("PT0001", ipno, "BAG1001")
        Dim paramData As Dictionary(Of String, String) = NewParamData("PT0001", ipno, "BAG1001", "E", slno)
        paramData("chills") = "0"
        paramData("Spcialinstrn") = "Slow"
        ' The seventh observation is sent with only its count, so its time and figures are stored
        ' as null.
        paramData("End") = "7,,,,,"
        Assert.Equal("E", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(paramData))
        Dim dt As DataTable = _bll.LoadBloodTransfusionDetails("PT0001", ipno, slno, "")
        Assert.Equal(7, dt.Rows.Count)
        Assert.Equal("Slow", dt.Rows(0)("BMC_FOLLOWINSTRUCT"))
        Assert.Equal("0", dt.Rows(0)("BMC_CHILLS"))
        Assert.True(IsDBNull(dt.Rows(6)("BMD_TIME")) AndAlso IsDBNull(dt.Rows(6)("BMN_PULSE")))
        ' Editing replaces the record in place, so the bag still has exactly one record for the
        ' admission.
        Assert.Equal(1, _bll.CheckBloodTransfusion("BAG1001", "PT0001", ipno).Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRecord()
        Dim ipno As String = NewAdmission()
        Dim slno As String = SaveNew("PT0001", ipno, "BAG1001")
        Assert.Equal("D", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(NewParamData("PT0001", ipno, "BAG1001", "D", slno)))
        ' Once the header is gone, the serial subquery finds nothing, so no rows return.
        Assert.Equal(0, _bll.LoadBloodTransfusionDetails("PT0001", ipno, slno, "").Rows.Count)
        Assert.Equal(0, _bll.CheckBloodTransfusion("BAG1001", "PT0001", ipno).Rows.Count)
    End Sub

    <Fact>
    Public Sub ACallThatCannotBeStoredAnswersFalse()
        Dim paramData As Dictionary(Of String, String) = NewParamData("PT0001", NewAdmission(), "BAG1001", "S")
        ' Removing hourly3 makes the call answer False.
        paramData.Remove("hourly3")
        Assert.Equal("False", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(paramData))
        ' An edit with an empty serial cannot be parsed, so it answers False.
        Assert.Equal("False", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(NewParamData("PT0001", NewAdmission(), "BAG1001", "E", "")))
        Dim wrongTime As Dictionary(Of String, String) = NewParamData("PT0001", NewAdmission(), "BAG1001", "S")
        ' The second observation's time uses dashes, which the exact dd/MM/yyyy HH:mm parse
        ' refuses, so the save answers False.
        wrongTime("FMAfter") = "2,16-12-2026,80,110,37,18"
        Assert.Equal("False", NS_NSBloodTransfusionMonitoring.SaveNSBloodTransfusion(wrongTime))
    End Sub

    <Fact>
    Public Sub CheckFindsTheBagsRecordForThatPatientAlone()
        Dim ipno As String = NewAdmission()
        SaveNew("PT0001", ipno, "BAG1002")
        Assert.Equal(1, _bll.CheckBloodTransfusion("BAG1002", "PT0001", ipno).Rows.Count)
        ' The same bag and admission under another patient give no row.
        Assert.Equal(0, _bll.CheckBloodTransfusion("BAG1002", "PT0002", ipno).Rows.Count)
        ' Another bag for the same patient gives no row.
        Assert.Equal(0, _bll.CheckBloodTransfusion("BAG1001", "PT0001", ipno).Rows.Count)
    End Sub

    <Fact>
    Public Sub TheBloodBankGivesABagsDatesAndGroup()
        Dim dt As DataTable = _bll.LoadBloodBankDetails("BAG1002")
        ' Blood bank dates come back as dd/MM/yyyy text; BG_CODE is the group's code.
        Assert.Equal({"20/11/2026", "20/11/2027", "A+", "1"}, {"BCSH_PROCESSDATE", "BCSH_EXPIRYDATE", "BLDGRP", "BG_CODE"}.Select(Function(c) dt.Rows(0)(c).ToString))
        ' An unknown bag gives an empty table, not an error.
        Assert.Equal(0, _bll.LoadBloodBankDetails("NOSUCHBAG").Rows.Count)
    End Sub

    <Fact>
    Public Sub ThePatientBedVitalsAndDoctorCallsReturnTheColumnsThePageReads()
        Dim patient As DataRow = New PatientBLL().GetPatientById("PT0001", "", "", "", "").Rows(0)
        ' The age parts come from PostgreSQL's age between today and the birth date: 45 years and
        ' 3 months here.
        Assert.Equal({"JOHN MATHEW", "M", "45", "3"}, {"PTC_PTNAME", "PTC_SEX", "PTN_YEARAGE", "PTN_MONTHAGE"}.Select(Function(c) patient(c).ToString))
        Dim bed As DataRow = New InPatientBLL().GetPatientBedInfoById("IP2026001", "").Rows(0)
        Assert.Equal({"Arun Kumar", "NS 2 - Medical Ward", "204-A", "B0204A", "Semi Private", "Second Floor, Room 204"},
                     {"Doctor_Name", "Nursing_Station", "Bed_Number", "BedCode", "Room_Type", "RMC_DESC"}.Select(Function(c) bed(c).ToString))
        Assert.Equal(New Date(2026, 12, 10, 9, 30, 0), bed("Admission_Date"))
        ' This admission's bed has no room row, and the LEFT JOIN keeps it with RMC_DESC null.
        Assert.True(IsDBNull(New InPatientBLL().GetPatientBedInfoById("IP2026002", "").Rows(0)("RMC_DESC")))
        ' The query answers the stored last number plus one, so 1041 means hospital H01 holds
        ' 1040.
        Assert.Equal("1041", New InPatientBLL().GetProcedureReqNumber("H01"))
        Dim vitals As DataRow = New DischargeTransNotesBll().LoadVitals("IP2026001").Rows(0)
        ' Only the newest vitals row is returned, and these are its values.
        Assert.Equal({"37.8", "92", "20", "96", "118"}, {"Temperature", "Pulse", "Respiration", "SPO2", "SBP"}.Select(Function(c) vitals(c).ToString))
        ' An empty user code is passed, so only the doctor code filters.
        Assert.Equal("Arun Kumar", New DoctorBLL().GetUserWiseDoctors("", "D01", "").Rows(0)("DocName"))
    End Sub
End Class
