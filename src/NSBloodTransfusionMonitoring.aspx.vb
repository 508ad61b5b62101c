Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.UI
Imports System.Web.UI.WebControls

Partial Class NS_NSBloodTransfusionMonitoring
    Inherits System.Web.UI.Page

    Private _genfun As New GenFunction
    ''' <summary>
    ''' Builds the patient header from the query-string values Pt_No, IpNo, AdmitDate and EntryFrom.
    ''' Name, sex and age come from the patient lookup by id. IP number, admission date, doctor,
    ''' nursing station, bed, room type and room come from the in-patient bed lookup, unless
    ''' EntryFrom is "CA". Any exception is logged and not rethrown, so labels already filled stay
    ''' on the page. Page_Load calls it with no arguments, so ReqNo is empty there.
    ''' </summary>
    Private Sub LoadInPatientInfo(Optional ByVal ReqNo As String = "", Optional ByVal LabCode As String = "", Optional ByVal DocCode As String = "", Optional ByVal DocName As String = "")
        Dim Gender As String = ""
        Dim BedNumber As String
        Dim RoomType As String
        Dim DoctorName As String

        Dim PatientBLL As New PatientBLL
        Dim InPatientBLL As New InPatientBLL

        Dim dtPatientInfo As New DataTable
        Dim dtBedInfo As New DataTable

        ' When Pt_No is absent, Request returns Nothing and the Length check below throws. The
        ' Catch logs it, and the header is left empty.
        Dim PatientId As String = Request("Pt_No")
        Dim PatientIpNo As String = Request("IpNo")
        Dim AdmitDate As String = Request("AdmitDate")
        Try
            If PatientId.Length > 0 Then
                dtPatientInfo = PatientBLL.GetPatientById(PatientId, "", "", "", "")
                If dtPatientInfo.Rows.Count > 0 Then
                    divLbl_pId.InnerText = PatientId
                    ' ProperCase capitalises the first letter of each word and lowers the rest, so
                    ' a name stored in capitals is shown in title case.
                    Dim PatientName As String = StrConv(dtPatientInfo.Rows(0).Item("PTC_PTNAME"), VbStrConv.ProperCase)
                    ' The admission date from the query string is shown first. For non-CA entries
                    ' with a bed record, the database admission date below replaces it.
                    divLbl_AdmitDate.InnerText = AdmitDate
                    ' The codes M, F and T map to words. O and any other code become "Other", so
                    ' Gender is never empty after this block.
                    Select Case dtPatientInfo.Rows(0).Item("PTC_SEX")
                        Case "M"
                            Gender = "Male"
                        Case "F"
                            Gender = "Female"
                        Case "T"
                            Gender = "Transgender"
                        Case "O"
                            Gender = "Other"
                        Case Else
                            Gender = "Other"
                    End Select
                    ' Each age part is appended only when its value is positive. Years are joined
                    ' with " / ", months and days with a space. Example: sex F, 34 years, 0
                    ' months, 5 days gives "Female / 34Y 5D". With 0 years and 6 months it gives
                    ' "Female 6M".
                    If dtPatientInfo.Rows(0).Item("PTN_YEARAGE") > 0 Then
                        If Gender <> "" Then
                            Gender = Gender & " / "
                        End If
                        Gender = Gender & dtPatientInfo.Rows(0).Item("PTN_YEARAGE") & "Y"
                    End If
                    If dtPatientInfo.Rows(0).Item("PTN_MONTHAGE") > 0 Then
                        If Gender <> "" Then
                            Gender = Gender & " "
                        End If
                        Gender = Gender & dtPatientInfo.Rows(0).Item("PTN_MONTHAGE") & "M"
                    End If
                    If dtPatientInfo.Rows(0).Item("PTN_DAYAGE") > 0 Then
                        If Gender <> "" Then
                            Gender = Gender & " "
                        End If
                        Gender = Gender & dtPatientInfo.Rows(0).Item("PTN_DAYAGE") & "D"
                    End If
                    ' The name and the sex/age text are written as HTML, with &nbsp; padding
                    ' around the comma. The sex/age part is wrapped in a span.
                    Me.divLbl_PatientName.InnerHtml = PatientName & "&nbsp;,&nbsp;  <span>" & Gender & "</span>"
                End If
            End If
            Dim objgen As New GenFunction
            ' EntryFrom "CA" hides the left patient container and blanks the IP number. Any other
            ' value, including none, takes the bed-lookup path.
            If Request("EntryFrom") <> "CA" Then
                divLbl_IpNo.InnerText = PatientIpNo
                If PatientIpNo.Length > 0 Then
                    dtBedInfo = InPatientBLL.GetPatientBedInfoById(PatientIpNo, "")
                    If dtBedInfo.Rows.Count > 0 Then
                        ' The database admission date is formatted with a 12-hour clock and AM/PM,
                        ' for example 05/03/2024 02:15:00 PM.
                        divLbl_AdmitDate.InnerText = _genfun.GetDateString(dtBedInfo.Rows(0).Item("Admission_Date"), "dd/MM/yyyy hh:mm:ss tt")
                        DoctorName = dtBedInfo.Rows(0).Item("Doctor_Name")
                        DivLbl_Doctor_Name.InnerText = "Dr. " & DoctorName
                        Dim NurseStation As String = dtBedInfo.Rows(0).Item("Nursing_Station")
                        divLbl_NursingStation.InnerText = NurseStation
                        BedNumber = dtBedInfo.Rows(0).Item("Bed_Number")
                        divLbl_BedNo.InnerText = BedNumber
                        ' The bed code is exposed to client script as a data-bedcode attribute on
                        ' the bed label.
                        divLbl_BedNo.Attributes.Add("data-bedcode", dtBedInfo.Rows(0).Item("BedCode"))
                        RoomType = dtBedInfo.Rows(0).Item("Room_Type")
                        divLbl_RoomType.InnerText = RoomType
                        ' RMC_DESC may be DBNull. In that case the room label is set to empty
                        ' instead of converting the null to a string.
                        If Not IsDBNull(dtBedInfo.Rows(0).Item("RMC_DESC")) Then
                            Dim Floor As String = dtBedInfo.Rows(0).Item("RMC_DESC")
                            Div_Room.InnerText = Floor
                        Else
                            Div_Room.InnerText = ""
                        End If
                    End If
                End If
            Else
                Me.PatinetInfoLeftContainer.Visible = False
                Me.divLbl_IpNo.InnerText = ""
            End If
            ' RequestNo comes from the ReqNo argument when one is given. Otherwise it comes from
            ' GetProcedureReqNumber, using the session HoCode value.
            Dim RequestNo As String = ""
            If ReqNo <> "" Then
                RequestNo = ReqNo
            Else
                RequestNo = InPatientBLL.GetProcedureReqNumber(Session("HoCode"))
            End If

        Catch ex As Exception
            Dim objgen As New GenFunction
            ' Logs the method name, exception message and raw URL through AddToLogFile, then
            ' swallows the exception so the page still renders.
            objgen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the header vital-sign labels from the first row returned for the IP number. A label
    ''' whose column is DBNull keeps its markup value. Units are appended: temperature in ℃, pulse
    ''' and respiration per minute, and BP as the SBP value followed by "/ mmHg". SPO2 is shown
    ''' without a unit. Errors are logged and swallowed.
    ''' </summary>
    Private Sub LoadVitals()
        Try
            Dim NSBloodTransfusionMonitoringBLL As New NSBloodTransfusionMonitoringBLL
            Dim DischargeTransNotesBll As New DischargeTransNotesBll
            Dim NurseStationBLL As New NurseStationBLL
            Dim dt As New DataTable
            dt = DischargeTransNotesBll.LoadVitals(Request("IpNo"))
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item("Temperature")) Then
                    lblTemperature.InnerText = dt.Rows(0).Item("Temperature").ToString & "  ℃"
                End If
                If Not IsDBNull(dt.Rows(0).Item("Pulse")) Then
                    lblpulse.InnerText = dt.Rows(0).Item("Pulse").ToString & "  / Min"
                End If
                If Not IsDBNull(dt.Rows(0).Item("Respiration")) Then
                    lblResporatoryrate.InnerText = dt.Rows(0).Item("Respiration").ToString & "  / Min"
                End If
                If Not IsDBNull(dt.Rows(0).Item("SPO2")) Then
                    lblspo2.InnerText = dt.Rows(0).Item("SPO2").ToString
                End If
                If Not IsDBNull(dt.Rows(0).Item("SBP")) Then
                    lblbp.InnerText = dt.Rows(0).Item("SBP").ToString & " / mmHg"
                End If
            End If

        Catch ex As Exception
            Dim objgen As New GenFunction
            objgen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Loads a saved monitoring record for the patient and IP number, filtered by the serial number
    ''' in hidslnosearch and the bag number in hidBagBumber. The first row supplies the bag,
    ''' consent, blood group, component, instruction and reaction fields. Every row carrying a
    ''' BMN_CNT of 1 to 7 fills one of the seven observation slots. A found record sets edit mode
    ''' and shows print and delete. No record clears the form. It is called from Page_Load,
    ''' LoadBagDetails and btndummy_Click.
    ''' </summary>
    Private Sub LoadBloodTransfusionDetails()
        Try

            Dim NSBloodTransfusionMonitoringBLL As New NSBloodTransfusionMonitoringBLL
            Dim DischargeTransNotesBll As New DischargeTransNotesBll
            Dim NurseStationBLL As New NurseStationBLL
            Dim dt As New DataTable
            Dim BMNSlno As String
            ' An empty search field passes an empty serial number, so only the patient, IP and bag
            ' values narrow the lookup on this side.
            If hidslnosearch.Value <> "" Then
                BMNSlno = hidslnosearch.Value
            Else
                BMNSlno = ""
            End If
            ' The bag number is trimmed before it is passed to the lookup.
            dt = NSBloodTransfusionMonitoringBLL.LoadBloodTransfusionDetails(Request("Pt_No"), Request("IpNo"), BMNSlno, hidBagBumber.Value.Trim)
            If dt.Rows.Count > 0 Then
                If Not IsDBNull(dt.Rows(0).Item("BMN_SLNO").ToString.Trim) Then
                    ' Keeps the serial number of the record now on screen in a hidden field.
                    Me.hdnbmslno.Value = dt.Rows(0).Item("BMN_SLNO").ToString.Trim
                End If
                If Not IsDBNull(dt.Rows(0).Item("BMC_CONTRANTAKEN").ToString.Trim) Then

                    ' The consent list is selected by the stored value. A value with no matching
                    ' list item makes SelectedValue throw. The Catch then logs it, and the later
                    ' fields in this method stay unset.
                    Me.RBtn_Consent.SelectedValue = dt.Rows(0).Item("BMC_CONTRANTAKEN").ToString

                End If

                If Not IsDBNull(dt.Rows(0).Item("BMC_BAGNO").ToString.Trim) Then
                    Me.txtbagno.Value = dt.Rows(0).Item("BMC_BAGNO").ToString
                    ' The bag number is written both to the visible box and, trimmed, to
                    ' hidBagBumber. That hidden value is the key used by this method and by
                    ' CheckBloodTransfusion.
                    Me.hidBagBumber.Value = dt.Rows(0).Item("BMC_BAGNO").ToString.Trim
                End If

                If Not IsDBNull(dt.Rows(0).Item("BCC_COMPONENTNAME")) Then
                    Me.txtTypeofBloodComponent.Value = dt.Rows(0).Item("BCC_COMPONENTNAME")
                End If
                ' The bag's group name and code go to txtblood and hidbagblodgroup. BLODGRUP and
                ' BGCODE fill txtBloodGroup and hdnbloodgroupcode. The save method receives codes
                ' under the keys BAGBGCODE and BGCODE.
                If Not IsDBNull(dt.Rows(0).Item("BAGBLDGRP")) Then
                    Me.txtblood.Value = dt.Rows(0).Item("BAGBLDGRP")
                End If
                If Not IsDBNull(dt.Rows(0).Item("BAGBGCODE")) Then
                    Me.hidbagblodgroup.Value = dt.Rows(0).Item("BAGBGCODE")
                End If
                If Not IsDBNull(dt.Rows(0).Item("BLODGRUP")) Then
                    txtBloodGroup.Value = dt.Rows(0).Item("BLODGRUP")
                End If
                If Not IsDBNull(dt.Rows(0).Item("BGCODE")) Then
                    hdnbloodgroupcode.Value = dt.Rows(0).Item("BGCODE")
                End If
                If Not IsDBNull(dt.Rows(0).Item("BMD_BAGDATEOFCOLLECTION")) Then
                    ' Collection and expiry dates are shown as dd/MM/yyyy. SaveNSBloodTransfusion
                    ' parses them back with the same pattern.
                    Me.txtDateofcollection.Value = _genfun.GetDateString(dt.Rows(0).Item("BMD_BAGDATEOFCOLLECTION").ToString(), "dd/MM/yyyy")
                End If
                If Not IsDBNull(dt.Rows(0).Item("BMD_BAGDATEOFEXPIRY")) Then
                    Me.txtDateofExpiry.Value = _genfun.GetDateString(dt.Rows(0).Item("BMD_BAGDATEOFEXPIRY").ToString(), "dd/MM/yyyy")
                End If

                If Not IsDBNull(dt.Rows(0).Item("BMC_FOLLOWINSTRUCT")) Then
                    Me.txtSpecialinstr.Value = dt.Rows(0).Item("BMC_FOLLOWINSTRUCT").ToString
                End If
                ' Each row is one observation. BMN_CNT picks which of the seven time, pulse, BP,
                ' temperature and respiration boxes it fills. Example: a row with BMN_CNT 3 and
                ' pulse 88 sets textPulse3 to "88". Rows with a DBNull or out-of-range count are
                ' skipped. If two rows share a count, the later row overwrites any non-null field.
                For Each rows In dt.Rows

                    If Not IsDBNull(rows("BMN_CNT")) Then
                        If rows("BMN_CNT") = 1 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime1.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse1.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP1.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature1.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory1.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 2 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime2.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse2.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP2.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature2.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory2.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 3 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime3.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse3.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP3.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature3.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory3.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 4 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime4.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse4.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP4.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature4.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory4.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 5 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime5.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse5.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP5.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature5.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory5.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 6 Then
                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime6.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse6.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP6.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature6.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory6.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                        If rows("BMN_CNT") = 7 Then

                            If Not IsDBNull(rows("BMD_TIME")) Then
                                Me.txtTime7.Value = rows("BMD_TIME").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_PULSE")) Then
                                Me.textPulse7.Value = rows("BMN_PULSE").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_BP")) Then
                                Me.textBP7.Value = rows("BMN_BP").ToString()
                            End If

                            If Not IsDBNull(rows("BMN_TEMP")) Then
                                Me.textTemperature7.Value = rows("BMN_TEMP").ToString()
                            End If
                            If Not IsDBNull(rows("BMN_RESP")) Then
                                Me.textRespiratory7.Value = rows("BMN_RESP").ToString()
                            End If
                        End If
                    End If
                Next
                ' Each reaction flag ticks its checkbox only when the column equals 1; any other
                ' number clears it. A DBNull value makes the comparison throw, and the Catch
                ' handles it, so the flags after it are not set.
                If dt.Rows(0).Item("BMC_CHILLS") = 1 Then
                    Me.chkchills.Checked = True
                Else
                    Me.chkchills.Checked = False
                End If

                If dt.Rows(0).Item("BMC_FEVER") = 1 Then
                    Me.chkfever.Checked = True
                Else
                    Me.chkfever.Checked = False

                End If

                If dt.Rows(0).Item("BMC_URTICARIA") = 1 Then
                    Me.chkurticaria.Checked = True
                Else
                    Me.chkurticaria.Checked = False

                End If

                If dt.Rows(0).Item("BMC_PAINATTRANSFUSION") = 1 Then
                    Me.chkpainatsitetransfusion.Checked = True
                Else
                    Me.chkpainatsitetransfusion.Checked = False

                End If

                If dt.Rows(0).Item("BMC_PAINATTRANSFUSION") = 1 Then
                    Me.chkpainatsitetransfusion.Checked = True
                Else
                    Me.chkpainatsitetransfusion.Checked = False

                End If

                If dt.Rows(0).Item("BMC_DYSPNOEA") = 1 Then
                    Me.chkdyspnoea.Checked = True
                Else
                    Me.chkdyspnoea.Checked = False

                End If

                If dt.Rows(0).Item("BMC_HYPOTENSION") = 1 Then
                    Me.chkhypotension.Checked = True
                Else
                    Me.chkhypotension.Checked = False

                End If

                If dt.Rows(0).Item("BMC_SHOCK") = 1 Then
                    Me.chkshock.Checked = True
                Else
                    Me.chkshock.Checked = False

                End If

                If dt.Rows(0).Item("BMC_HEMOGLOBINURIA") = 1 Then
                    Me.chkhemoglobinuria.Checked = True
                Else
                    Me.chkhemoglobinuria.Checked = False

                End If

                If dt.Rows(0).Item("BMC_OLIGURIAANURIA") = 1 Then
                    Me.chkoligura.Checked = True
                Else
                    Me.chkoligura.Checked = False

                End If

                If Not IsDBNull(dt.Rows(0).Item("BMC_FOLLOWINSTRUCT")) Then
                    Me.txtSpecialinstr.Value = dt.Rows(0).Item("BMC_FOLLOWINSTRUCT").ToString()
                End If

                ' The component name fills the visible box, and its code goes to hidbloodcomponent
                ' for use when saving.
                If Not IsDBNull(dt.Rows(0).Item("BCC_COMPONENTNAME")) Then
                    Me.txtTypeofBloodComponent.Value = dt.Rows(0).Item("BCC_COMPONENTNAME").ToString()
                End If
                If Not IsDBNull(dt.Rows(0).Item("BC_CODE")) Then
                    Me.hidbloodcomponent.Value = dt.Rows(0).Item("BC_CODE").ToString()
                End If
                ' hdnedit becomes "E" when a record is loaded. Page_Load and LoadBagDetails set it
                ' to "S" otherwise. The save method branches on a Mode of S, E or anything else.
                Me.hdnedit.Value = "E"
                Me.btDelete.Enabled = True
                Me.btDelete.Visible = True
                Me.btDelete.Visible = True
                Me.btnPrint.Visible = True
            Else
                ' With no matching record, ClearControls blanks the whole form, including the bag
                ' number and hidBagBumber. Print and delete are then hidden and delete is
                ' disabled.
                ClearControls()
                Me.btnPrint.Visible = False
                Me.btDelete.Enabled = False
                Me.btDelete.Visible = False
            End If
        Catch ex As Exception
            Dim objgen As New GenFunction
            objgen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
    ''' <summary>
    ''' Handles the Show button. It fills collection date, expiry date and bag group from the
    ''' blood-bank lookup of the typed bag number. It then checks for an existing transfusion record
    ''' for hidBagBumber, patient and IP, and resets the monitoring fields. An existing record is
    ''' reloaded in edit mode; otherwise the form is left ready for a new entry. There is no Try
    ''' here, so a lookup exception reaches the page's error handling.
    ''' </summary>
    Private Sub LoadBagDetails()
        Dim dt As New DataTable
        Dim NSBloodTransfusionMonitoringBLL As New NSBloodTransfusionMonitoringBLL
        ' The blood-bank lookup keys on the typed txtbagno, while the existing-record check below
        ' keys on hidBagBumber. Both need to hold the same bag for the two results to agree.
        dt = NSBloodTransfusionMonitoringBLL.LoadBloodBankDetails(txtbagno.Value.Trim)
        If dt.Rows.Count > 0 Then
            If Not IsDBNull(dt.Rows(0).Item("BCSH_PROCESSDATE")) Then
                txtDateofcollection.Value = dt.Rows(0).Item("BCSH_PROCESSDATE").ToString()
            End If
            If Not IsDBNull(dt.Rows(0).Item("BCSH_EXPIRYDATE")) Then
                txtDateofExpiry.Value = dt.Rows(0).Item("BCSH_EXPIRYDATE").ToString()
            End If
            If Not IsDBNull(dt.Rows(0).Item("BLDGRP")) Then
                txtblood.Value = dt.Rows(0).Item("BLDGRP").ToString()
            End If
            If Not IsDBNull(dt.Rows(0).Item("BG_CODE")) Then
                hidbagblodgroup.Value = dt.Rows(0).Item("BG_CODE").ToString()
            End If
        End If
        Dim dtime As New DataTable
        ' The check result is used only by its row count: any row means a record for this bag,
        ' patient and IP already exists.
        dtime = NSBloodTransfusionMonitoringBLL.CheckBloodTransfusion(hidBagBumber.Value.Trim, Request("Pt_No"), Request("IpNo"))

        ' The reset runs after the bag lookup, so the collection date, expiry date and bag group
        ' just filled are kept. Consent, reaction flags, observations, patient blood group and
        ' component are emptied before any saved record is reloaded.
        Me.txtSpecialinstr.Value = ""
        Me.chkchills.Checked = False
        Me.chkdyspnoea.Checked = False
        Me.chkfever.Checked = False
        Me.chkhemoglobinuria.Checked = False
        Me.chkpainatsitetransfusion.Checked = False
        Me.chkshock.Checked = False
        Me.chkurticaria.Checked = False
        Me.chkhypotension.Checked = False
        Me.chkoligura.Checked = False
        Me.txtTypeofBloodComponent.Value = ""
        Me.txtSpecialinstr.Value = ""
        Me.txtTime1.Value = ""
        Me.txtTime2.Value = ""
        Me.txtTime3.Value = ""
        Me.txtTime4.Value = ""
        Me.txtTime5.Value = ""
        Me.txtTime6.Value = ""
        Me.txtTime7.Value = ""
        Me.textPulse1.Value = ""
        Me.textPulse2.Value = ""
        Me.textPulse3.Value = ""
        Me.textPulse4.Value = ""
        Me.textPulse5.Value = ""
        Me.textPulse6.Value = ""
        Me.textPulse7.Value = ""
        Me.textBP1.Value = ""
        Me.textBP2.Value = ""
        Me.textBP3.Value = ""
        Me.textBP4.Value = ""
        Me.textBP5.Value = ""
        Me.textBP6.Value = ""
        Me.textBP7.Value = ""
        Me.textTemperature1.Value = ""
        Me.textTemperature2.Value = ""
        Me.textTemperature3.Value = ""
        Me.textTemperature4.Value = ""
        Me.textTemperature5.Value = ""
        Me.textTemperature6.Value = ""
        Me.textTemperature7.Value = ""
        Me.textRespiratory1.Value = ""
        Me.textRespiratory2.Value = ""
        Me.textRespiratory3.Value = ""
        Me.textRespiratory4.Value = ""
        Me.textRespiratory5.Value = ""
        Me.textRespiratory6.Value = ""
        Me.textRespiratory7.Value = ""

        ' Consent is reset by selecting the list item whose value is "2".
        Me.RBtn_Consent.SelectedValue = 2
        txtBloodGroup.Value = ""
        hdnbloodgroupcode.Value = ""
        hidbloodcomponent.Value = ""
        txtTypeofBloodComponent.Value = ""

        ' A found record is reloaded, which also re-sets the bag fields from the saved data, and
        ' the mode becomes "E". Otherwise the mode is "S", for a new entry.
        If dtime.Rows.Count > 0 Then

            LoadBloodTransfusionDetails()
            hdnedit.Value = "E"
        Else
            hdnedit.Value = "S"
        End If
    End Sub
    ''' <summary>
    ''' Resets every entry field, reaction checkbox and the seven observation slots. It sets consent
    ''' to "2", hides print and delete, and empties hidBagBumber, the patient blood group code and
    ''' the component code. hidbagblodgroup, hdnbmslno, hdnedit and hidslnosearch keep their values.
    ''' </summary>
    Sub ClearControls()
        txtbagno.Value = ""
        txtblood.Value = ""
        txtDateofcollection.Value = ""
        txtDateofExpiry.Value = ""
        txtBloodGroup.Value = ""
        Me.txtSpecialinstr.Value = ""
        Me.chkchills.Checked = False
        Me.chkdyspnoea.Checked = False
        Me.chkfever.Checked = False
        Me.chkhemoglobinuria.Checked = False
        Me.chkpainatsitetransfusion.Checked = False
        Me.chkshock.Checked = False
        Me.chkurticaria.Checked = False
        Me.chkhypotension.Checked = False
        Me.chkoligura.Checked = False
        Me.txtTypeofBloodComponent.Value = ""
        Me.txtSpecialinstr.Value = ""
        Me.txtTime1.Value = ""
        Me.txtTime2.Value = ""
        Me.txtTime3.Value = ""
        Me.txtTime4.Value = ""
        Me.txtTime5.Value = ""
        Me.txtTime6.Value = ""
        Me.txtTime7.Value = ""
        Me.textPulse1.Value = ""
        Me.textPulse2.Value = ""
        Me.textPulse3.Value = ""
        Me.textPulse4.Value = ""
        Me.textPulse5.Value = ""
        Me.textPulse6.Value = ""
        Me.textPulse7.Value = ""
        Me.textBP1.Value = ""
        Me.textBP2.Value = ""
        Me.textBP3.Value = ""
        Me.textBP4.Value = ""
        Me.textBP5.Value = ""
        Me.textBP6.Value = ""
        Me.textBP7.Value = ""
        Me.textTemperature1.Value = ""
        Me.textTemperature2.Value = ""
        Me.textTemperature3.Value = ""
        Me.textTemperature4.Value = ""
        Me.textTemperature5.Value = ""
        Me.textTemperature6.Value = ""
        Me.textTemperature7.Value = ""
        Me.textRespiratory1.Value = ""
        Me.textRespiratory2.Value = ""
        Me.textRespiratory3.Value = ""
        Me.textRespiratory4.Value = ""
        Me.textRespiratory5.Value = ""
        Me.textRespiratory6.Value = ""
        Me.textRespiratory7.Value = ""
        Me.RBtn_Consent.SelectedValue = 2
        btnPrint.Visible = False
        btDelete.Visible = False
        Me.hidBagBumber.Value = ""
        hdnbloodgroupcode.Value = ""
        hidbloodcomponent.Value = ""

    End Sub
    ''' <summary>
    ''' Checks the session on every request. On the first load it sets save mode and disables
    ''' delete, then loads vitals, the patient header and any saved record. That last step runs
    ''' after hdnedit is set to "S", so a found record can switch it to "E". The doctor lookup uses
    ''' the DoCode query value.
    ''' </summary>
    Protected Sub Page_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim DoctorBLL As New DoctorBLL
        Dim NSBloodTransfusionMonitoringBLL As New NSBloodTransfusionMonitoringBLL

        'Temporary Session Check Added
        _genfun.CheckSession()



        If IsPostBack = False Then

            hdnedit.Value = "S"
            Me.btDelete.Enabled = False
            LoadVitals()
            LoadInPatientInfo()
            LoadBloodTransfusionDetails()
            hidreason.Value = ""
            Dim doctor As DataTable
            doctor = DoctorBLL.GetUserWiseDoctors("", Request("DoCode"), "")
            If doctor.Rows.Count > 0 Then
                If Not IsDBNull(doctor.Rows(0).Item("DocName")) Then
                End If
            End If

        End If
        ' The date-time picker script is registered on every request, postbacks included, so the
        ' pickers are set up again after each server round trip.
        _genfun.RunScript(Me, "SetDateTimePicker();", False)
    End Sub
    Protected Sub BtnShow_ServerClick(sender As Object, e As EventArgs) Handles BtnShow.ServerClick
        ' Fills the bag details and decides between new and edit mode for the bag number entered.
        LoadBagDetails()

    End Sub
    ''' <summary>
    ''' A page method called from client script with string keys. BSTransfusion, FMAfter, hourly1 to
    ''' hourly4 and End are comma-separated strings. Index 0 is ignored; indexes 1 to 5 are time,
    ''' pulse, BP, temperature and respiration. Example: "r,10:30,88,120/80,37,18" gives time 10:30
    ''' and pulse 88. A missing key or fewer than six parts throws; the exception is logged, and the
    ''' String result is "False".
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function SaveNSBloodTransfusion(paramData As Dictionary(Of String, String)) As String
        Dim objgen As New GenFunction
        Dim IcuVitalsbll As New ICUVitalSignsBLL
        Dim listNsTransfussionMonitoringDto As List(Of NSBloodTransfusionMonitoringDto)
        Dim NsTransfussionMonitoringBll As NSBloodTransfusionMonitoringBLL
        Dim bagno As String
        Dim BloodGroup As String
        Dim DateofCollection As String
        Dim Dateofexpiry As String
        Dim tobeUsed As String
        Dim chills As String
        Dim fever As String
        Dim hypotension As String
        Dim shock As String
        Dim hemoglob As String
        Dim pain As String
        Dim dyspnoea As String
        Dim oligura As String
        Dim Mode As String
        Dim ConsentTranstaken As String
        Dim urticaria As String
        Dim gen As New GenFunction
        NsTransfussionMonitoringBll = New NSBloodTransfusionMonitoringBLL
        listNsTransfussionMonitoringDto = New List(Of NSBloodTransfusionMonitoringDto)
        Try
            Dim NsTransfussionMonitoringDto As NSBloodTransfusionMonitoringDto
            ' The split is on a single comma, so a comma inside any value shifts the later fields
            ' by one place.
            Dim SplitBSTransfusion As String() = paramData("BSTransfusion").Split(",")
            Dim SplitFMA As String() = paramData("FMAfter").Split(",")

            Dim Splithourly1 As String() = paramData("hourly1").Split(",")
            Dim Splithourly2 As String() = paramData("hourly2").Split(",")
            Dim Splithourly3 As String() = paramData("hourly3").Split(",")
            Dim Splithourly4 As String() = paramData("hourly4").Split(",")

            Dim SplitEnd As String() = paramData("End").Split(",")


            BloodGroup = paramData("BloodGroup")
            bagno = paramData("Bagno")
            DateofCollection = paramData("DateOfCollection")
            Dateofexpiry = paramData("DateofExpiry")
            tobeUsed = paramData("Blood")
            chills = paramData("chills")
            fever = paramData("fever")
            urticaria = paramData("urticaria")
            hypotension = paramData("hypotension")
            shock = paramData("shock")
            hemoglob = paramData("hemoglob")
            pain = paramData("pain")
            dyspnoea = paramData("dyspnoea")
            oligura = paramData("oligura")
            Mode = paramData("Mode")
            ConsentTranstaken = paramData("ConsentTranstaken")

            ' The first DTO carries the bag, patient, consent, component, instruction and reaction
            ' fields along with the BSTransfusion observation.
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.BAGNO = bagno
            NsTransfussionMonitoringDto.BloodGroup = BloodGroup
            NsTransfussionMonitoringDto.BGCODE = paramData("BGCODE")
            NsTransfussionMonitoringDto.BAGBGCODE = paramData("BAGBGCODE")
            ' ConvertToDate receives the trimmed text, the DTO date property and the dd/MM/yyyy
            ' pattern. This is the same pattern the page uses when showing these dates.
            objgen.ConvertToDate(paramData("DateOfCollection").Trim, NsTransfussionMonitoringDto.BAGDATEOFCOLLECTION, "dd/MM/yyyy")
            objgen.ConvertToDate(paramData("DateofExpiry").Trim, NsTransfussionMonitoringDto.BAGDATEOFEXPIRY, "dd/MM/yyyy")
            NsTransfussionMonitoringDto.PTNO = paramData("PTNo")
            NsTransfussionMonitoringDto.IPNO = paramData("IpNo")
            NsTransfussionMonitoringDto.DOCODE = paramData("DoCode")
            NsTransfussionMonitoringDto.SLNO = paramData("BMNSLNO")
            NsTransfussionMonitoringDto.CONTRANTAKEN = ConsentTranstaken
            NsTransfussionMonitoringDto.BLDCOMPONENT = paramData("BloodComponent")
            NsTransfussionMonitoringDto.FOLLOWINSTRUCT = paramData("Spcialinstrn").ToString

            NsTransfussionMonitoringDto.CHILLS = chills
            NsTransfussionMonitoringDto.FEVER = fever
            NsTransfussionMonitoringDto.URTICARIA = urticaria
            NsTransfussionMonitoringDto.HYPOTENSION = hypotension
            NsTransfussionMonitoringDto.SHOCK = shock
            NsTransfussionMonitoringDto.HEMOGLOBINURIA = hemoglob
            NsTransfussionMonitoringDto.PAINATTRANSFUSION = pain
            NsTransfussionMonitoringDto.DYSPNOEA = dyspnoea
            NsTransfussionMonitoringDto.OLIGURIAANURIA = oligura
            NsTransfussionMonitoringDto.TIME = SplitBSTransfusion(1)
            NsTransfussionMonitoringDto.PULSE = SplitBSTransfusion(2)
            NsTransfussionMonitoringDto.BP = SplitBSTransfusion(3)
            NsTransfussionMonitoringDto.TEMP = SplitBSTransfusion(4)
            NsTransfussionMonitoringDto.RESP = SplitBSTransfusion(5)

            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)

            ' The next six DTOs carry observation values only, and are added in the order FMAfter,
            ' hourly1 to hourly4, End. The list holds seven entries in that order.
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = SplitFMA(1)
            NsTransfussionMonitoringDto.PULSE = SplitFMA(2)
            NsTransfussionMonitoringDto.BP = SplitFMA(3)
            NsTransfussionMonitoringDto.TEMP = SplitFMA(4)
            NsTransfussionMonitoringDto.RESP = SplitFMA(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = Splithourly1(1)
            NsTransfussionMonitoringDto.PULSE = Splithourly1(2)
            NsTransfussionMonitoringDto.BP = Splithourly1(3)
            NsTransfussionMonitoringDto.TEMP = Splithourly1(4)
            NsTransfussionMonitoringDto.RESP = Splithourly1(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = Splithourly2(1)
            NsTransfussionMonitoringDto.PULSE = Splithourly2(2)
            NsTransfussionMonitoringDto.BP = Splithourly2(3)
            NsTransfussionMonitoringDto.TEMP = Splithourly2(4)
            NsTransfussionMonitoringDto.RESP = Splithourly2(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = Splithourly3(1)
            NsTransfussionMonitoringDto.PULSE = Splithourly3(2)
            NsTransfussionMonitoringDto.BP = Splithourly3(3)
            NsTransfussionMonitoringDto.TEMP = Splithourly3(4)
            NsTransfussionMonitoringDto.RESP = Splithourly3(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)
            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = Splithourly4(1)
            NsTransfussionMonitoringDto.PULSE = Splithourly4(2)
            NsTransfussionMonitoringDto.BP = Splithourly4(3)
            NsTransfussionMonitoringDto.TEMP = Splithourly4(4)
            NsTransfussionMonitoringDto.RESP = Splithourly4(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)

            NsTransfussionMonitoringDto = New NSBloodTransfusionMonitoringDto
            NsTransfussionMonitoringDto.TIME = SplitEnd(1)
            NsTransfussionMonitoringDto.PULSE = SplitEnd(2)
            NsTransfussionMonitoringDto.BP = SplitEnd(3)
            NsTransfussionMonitoringDto.TEMP = SplitEnd(4)
            NsTransfussionMonitoringDto.RESP = SplitEnd(5)
            listNsTransfussionMonitoringDto.Add(NsTransfussionMonitoringDto)

            ' Modes "S" and "E" are passed through unchanged. Any other mode, including empty, is
            ' sent as "D". The return value echoes the mode when the BLL reports success. If it
            ' reports failure, control falls through to the final return, which gives "False".
            If Mode = "S" Then
                If NsTransfussionMonitoringBll.SaveBloodTransfusion(NsTransfussionMonitoringDto, listNsTransfussionMonitoringDto, Mode) = True Then
                    Return "S"
                End If
            ElseIf Mode = "E" Then
                If NsTransfussionMonitoringBll.SaveBloodTransfusion(NsTransfussionMonitoringDto, listNsTransfussionMonitoringDto, Mode) = True Then
                    Return "E"
                End If
            Else
                If NsTransfussionMonitoringBll.SaveBloodTransfusion(NsTransfussionMonitoringDto, listNsTransfussionMonitoringDto, "D") = True Then
                    Return "D"
                End If
            End If
        Catch ex As Exception
            objgen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message, ex, "", "")
            Return False

        End Try
        Return False

    End Function
    <System.Web.Services.WebMethod()> _
    Public Shared Function LoadBloodComponents(prefixText As String) As List(Of Dictionary(Of String, String))
        Dim components As New List(Of Dictionary(Of String, String))
        Try
            Dim NsTransfussionMonitoringBll As New NSBloodTransfusionMonitoringBLL
            For Each row As DataRow In NsTransfussionMonitoringBll.LoadBloodComponents(prefixText).Rows
                components.Add(New Dictionary(Of String, String) From {{"Code", row("BC_CODE").ToString}, {"Name", row("BCC_COMPONENTNAME").ToString}})
            Next
        Catch ex As Exception
            Dim objgen As New GenFunction
            objgen.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message, ex, "", "")
        End Try
        Return components
    End Function
    Protected Sub btnclear_Click(sender As Object, e As EventArgs) Handles btnclear.Click
        ' The Clear button resets the form through ClearControls. It leaves the patient header,
        ' vitals and mode field unchanged.
        ClearControls()
    End Sub
    ''' <summary>
    ''' Registers client script through ScriptManager, optionally wrapped in a jQuery document-ready
    ''' handler. The key joins the current time to the second with the next Rnd value. Two calls in
    ''' the same request therefore get different keys and both register, instead of the second being
    ''' ignored as a duplicate key.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)


        If addScriptTag Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
    ''' <summary>
    ''' Clears the form and reloads a record using whatever serial number hidslnosearch holds.
    ''' ClearControls has already emptied hidBagBumber, so the bag filter is empty for that lookup.
    ''' hidslnosearch is blanked afterwards so later loads are not filtered by it.
    ''' </summary>
    Protected Sub btndummy_Click(sender As Object, e As EventArgs) Handles btndummy.Click
        ClearControls()
        LoadBloodTransfusionDetails()
        Me.hidslnosearch.Value = ""
    End Sub
    Protected Sub btnprintdetails_ServerClick(sender As Object, e As EventArgs) Handles btnprintdetails.ServerClick
        ' Shows the print button after the print-details click posts back.
        btnPrint.Visible = True
    End Sub


End Class
