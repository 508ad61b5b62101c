Imports System.Globalization
Imports Cylaza.Sysatro.CAS.Domain
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Core
    ''' <summary>The blood transfusion monitoring records: a header and its seven observations.</summary>
    Public Class NSBloodTransfusionMonitoringBLL
        ''' <summary>The blood bank's collection and expiry date (dd/MM/yyyy) and blood group of a bag.</summary>
        Public Function LoadBloodBankDetails(ByVal BagNo As String) As DataTable
            ' Dates come back already formatted as dd/MM/yyyy text. The LEFT JOIN keeps a bag
            ' whose group code has no bloodgroup row, with BLDGRP null. An unknown bag gives no
            ' rows.
            Return GetTable("SELECT to_char(s.bcsh_processdate, 'DD/MM/YYYY') AS ""BCSH_PROCESSDATE"", " &
                            "to_char(s.bcsh_expirydate, 'DD/MM/YYYY') AS ""BCSH_EXPIRYDATE"", g.bgc_name AS ""BLDGRP"", s.bcsh_bgcode AS ""BG_CODE"" " &
                            "FROM bloodbagstock s LEFT JOIN bloodgroup g ON g.bg_code = s.bcsh_bgcode WHERE s.bcsh_bagno = @p0", BagNo)
        End Function

        ''' <summary>The records of the bag for the patient's admission.</summary>
        Public Function CheckBloodTransfusion(ByVal BagNo As String, ByVal PtNo As String, ByVal IpNo As String) As DataTable
            ' All three values must match, so the same bag under another patient or admission
            ' gives no rows; there is one row per matching record.
            Return GetTable("SELECT bmn_slno AS ""BMN_SLNO"" FROM bloodtransfusionmonitoring " &
                            "WHERE bmc_bagno = @p0 AND bmc_ptno = @p1 AND bmc_ipno = @p2", BagNo, PtNo, IpNo)
        End Function

        ''' <summary>One row per observation of the admission's record with serial SlNo, else of the bag, else of the latest.</summary>
        Public Function LoadBloodTransfusionDetails(ByVal PtNo As String, ByVal IpNo As String, ByVal SlNo As String, ByVal BagNo As String) As DataTable
            ' The subquery picks one serial: SlNo when given; otherwise, with BagNo given, the
            ' highest serial for that bag; otherwise the admission's highest serial. For example,
            ' records 41 (BAG1001) and 42 (BAG1002) give 42 with no filters and 41 for BAG1001.
            ' When nothing matches, max is null and no rows come back. The LEFT JOIN yields one
            ' row per observation, ordered by bmn_cnt, with the header columns repeated on each
            ' row.
            Return GetTable("SELECT h.bmn_slno AS ""BMN_SLNO"", h.bmc_bagno AS ""BMC_BAGNO"", h.bmc_contrantaken AS ""BMC_CONTRANTAKEN"", " &
                            "c.bcc_componentname AS ""BCC_COMPONENTNAME"", h.bmc_bccode AS ""BC_CODE"", g.bgc_name AS ""BAGBLDGRP"", " &
                            "h.bmc_bagbgcode AS ""BAGBGCODE"", h.bmc_bloodgroup AS ""BLODGRUP"", h.bmc_bgcode AS ""BGCODE"", " &
                            "h.bmd_bagdateofcollection AS ""BMD_BAGDATEOFCOLLECTION"", h.bmd_bagdateofexpiry AS ""BMD_BAGDATEOFEXPIRY"", " &
                            "h.bmc_followinstruct AS ""BMC_FOLLOWINSTRUCT"", h.bmc_chills AS ""BMC_CHILLS"", h.bmc_fever AS ""BMC_FEVER"", " &
                            "h.bmc_urticaria AS ""BMC_URTICARIA"", h.bmc_painattransfusion AS ""BMC_PAINATTRANSFUSION"", " &
                            "h.bmc_dyspnoea AS ""BMC_DYSPNOEA"", h.bmc_hypotension AS ""BMC_HYPOTENSION"", h.bmc_shock AS ""BMC_SHOCK"", " &
                            "h.bmc_hemoglobinuria AS ""BMC_HEMOGLOBINURIA"", h.bmc_oliguriaanuria AS ""BMC_OLIGURIAANURIA"", " &
                            "o.bmn_cnt AS ""BMN_CNT"", to_char(o.bmd_time, 'DD/MM/YYYY HH24:MI') AS ""BMD_TIME"", o.bmn_pulse AS ""BMN_PULSE"", " &
                            "o.bmn_bp AS ""BMN_BP"", o.bmn_temp AS ""BMN_TEMP"", o.bmn_resp AS ""BMN_RESP"" " &
                            "FROM bloodtransfusionmonitoring h LEFT JOIN bloodtransfusionobservation o ON o.bmn_slno = h.bmn_slno " &
                            "LEFT JOIN bloodcomponent c ON c.bc_code = h.bmc_bccode LEFT JOIN bloodgroup g ON g.bg_code = h.bmc_bagbgcode " &
                            "WHERE h.bmn_slno = (SELECT max(bmn_slno) FROM bloodtransfusionmonitoring WHERE bmc_ptno = @p0 AND bmc_ipno = @p1 " &
                            "AND (@p2 = '' OR bmn_slno::text = @p2) AND (@p2 <> '' OR @p3 = '' OR bmc_bagno = @p3)) ORDER BY o.bmn_cnt",
                            PtNo, IpNo, SlNo, BagNo)
        End Function

        ''' <summary>The admission's records, newest first: serial, bag, component and the date of entry.</summary>
        Public Function SearchBloodTransfusion(ByVal PtNo As String, ByVal IpNo As String) As DataTable
            ' Ordering by serial descending puts the newest record first, because new serials are
            ' always one above the current highest.
            Return GetTable("SELECT h.bmn_slno AS ""BMN_SLNO"", h.bmc_bagno AS ""BMC_BAGNO"", c.bcc_componentname AS ""BCC_COMPONENTNAME"", " &
                            "to_char(h.bmd_entrydate, 'DD/MM/YYYY HH24:MI') AS ""BMD_ENTRYDATE"" FROM bloodtransfusionmonitoring h " &
                            "LEFT JOIN bloodcomponent c ON c.bc_code = h.bmc_bccode WHERE h.bmc_ptno = @p0 AND h.bmc_ipno = @p1 " &
                            "ORDER BY h.bmn_slno DESC", PtNo, IpNo)
        End Function

        ''' <summary>The blood components whose name holds the text: code and name.</summary>
        Public Function LoadBloodComponents(ByVal Text As String) As DataTable
            ' ILIKE makes the match case-insensitive, so "plate" finds "Platelet Concentrate".
            ' Empty text matches every component, while Nothing becomes null, the concatenation is
            ' null and nothing matches.
            Return GetTable("SELECT bc_code AS ""BC_CODE"", bcc_componentname AS ""BCC_COMPONENTNAME"" FROM bloodcomponent " &
                            "WHERE bcc_componentname ILIKE '%' || @p0 || '%' ORDER BY bcc_componentname", Text)
        End Function

        ''' <summary>Mode S stores a new record under the next serial, E replaces record SLNO, D removes it.
        ''' The header comes from the list's first item; the list holds the observations in order.</summary>
        Public Function SaveBloodTransfusion(ByVal dto As NSBloodTransfusionMonitoringDto, ByVal list As List(Of NSBloodTransfusionMonitoringDto), ByVal Mode As String) As Boolean
            ' Only the first item supplies the header fields; an empty list throws here, before
            ' any connection is opened.
            Dim header As NSBloodTransfusionMonitoringDto = list(0)
            ' Everything below runs on one connection inside one transaction, and only the Commit
            ' at the end keeps the work.
            Using connection As NpgsqlConnection = OpenConnection(), transaction As NpgsqlTransaction = connection.BeginTransaction()
                Dim slno As Object
                If Mode = "S" Then
                    ' A new serial is one above the table's highest, or 1 for an empty table; with
                    ' 41 as the highest, the new record gets 42.
                    slno = CreateCommand(connection, "SELECT coalesce(max(bmn_slno), 0) + 1 FROM bloodtransfusionmonitoring", {}).ExecuteScalar()
                Else
                    ' Edit and delete need the existing serial; an empty or non-numeric SLNO
                    ' throws FormatException here, before anything is written.
                    slno = Decimal.Parse(header.SLNO, CultureInfo.InvariantCulture)
                    ' Old observations are removed first in both edit and delete: edit reinserts
                    ' them from the list below, and delete leaves none.
                    CreateCommand(connection, "DELETE FROM bloodtransfusionobservation WHERE bmn_slno = @p0", {slno}).ExecuteNonQuery()
                End If
                ' This order fixes the parameter names: slno is @p0, and each header field follows
                ' in the order that the INSERT and UPDATE texts use, up to @p21.
                Dim values() As Object = {slno, header.PTNO, header.IPNO, header.DOCODE, header.BAGNO, header.BAGBGCODE, header.BloodGroup,
                    header.BGCODE, DateOrNull(header.BAGDATEOFCOLLECTION), DateOrNull(header.BAGDATEOFEXPIRY), header.CONTRANTAKEN,
                    header.BLDCOMPONENT, header.FOLLOWINSTRUCT, header.CHILLS, header.FEVER, header.URTICARIA, header.PAINATTRANSFUSION,
                    header.DYSPNOEA, header.HYPOTENSION, header.SHOCK, header.HEMOGLOBINURIA, header.OLIGURIAANURIA}
                Dim sql As String
                If Mode = "S" Then
                    sql = "INSERT INTO bloodtransfusionmonitoring (bmn_slno, bmc_ptno, bmc_ipno, bmc_docode, bmc_bagno, bmc_bagbgcode, " &
                          "bmc_bloodgroup, bmc_bgcode, bmd_bagdateofcollection, bmd_bagdateofexpiry, bmc_contrantaken, bmc_bccode, " &
                          "bmc_followinstruct, bmc_chills, bmc_fever, bmc_urticaria, bmc_painattransfusion, bmc_dyspnoea, bmc_hypotension, " &
                          "bmc_shock, bmc_hemoglobinuria, bmc_oliguriaanuria) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, " &
                          "@p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21)"
                ElseIf Mode = "E" Then
                    sql = "UPDATE bloodtransfusionmonitoring SET bmc_ptno = @p1, bmc_ipno = @p2, bmc_docode = @p3, bmc_bagno = @p4, " &
                          "bmc_bagbgcode = @p5, bmc_bloodgroup = @p6, bmc_bgcode = @p7, bmd_bagdateofcollection = @p8, bmd_bagdateofexpiry = @p9, " &
                          "bmc_contrantaken = @p10, bmc_bccode = @p11, bmc_followinstruct = @p12, bmc_chills = @p13, bmc_fever = @p14, " &
                          "bmc_urticaria = @p15, bmc_painattransfusion = @p16, bmc_dyspnoea = @p17, bmc_hypotension = @p18, bmc_shock = @p19, " &
                          "bmc_hemoglobinuria = @p20, bmc_oliguriaanuria = @p21 WHERE bmn_slno = @p0"
                Else
                    ' Any mode other than S or E lands here and deletes the header.
                    sql = "DELETE FROM bloodtransfusionmonitoring WHERE bmn_slno = @p0"
                End If
                ' No affected row means an edit or delete of a serial that does not exist.
                ' Returning before Commit leaves the observation delete uncommitted, so it is
                ' discarded with the transaction.
                If CreateCommand(connection, sql, values).ExecuteNonQuery() = 0 Then
                    Return False
                End If
                If Mode <> "D" Then
                    ' Observations are numbered 1, 2, ... in list order, so the list's order
                    ' becomes bmn_cnt; a seven-item list gives counts 1 to 7.
                    For i As Integer = 0 To list.Count - 1
                        CreateCommand(connection, "INSERT INTO bloodtransfusionobservation (bmn_slno, bmn_cnt, bmd_time, bmn_pulse, bmn_bp, " &
                                      "bmn_temp, bmn_resp) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                                      {slno, i + 1, TimeOrNull(list(i).TIME), NumberOrNull(list(i).PULSE), NumberOrNull(list(i).BP),
                                       NumberOrNull(list(i).TEMP), NumberOrNull(list(i).RESP)}).ExecuteNonQuery()
                    Next
                End If
                ' A parse error in any observation throws before this line, so a record is kept
                ' together with all its observations or not at all.
                transaction.Commit()
            End Using
            Return True
        End Function

        Private Shared Function DateOrNull(ByVal value As Date) As Object
            ' An unset Date property holds Date.MinValue, which is stored as null instead of as
            ' that date.
            Return If(value = Date.MinValue, DBNull.Value, CObj(value))
        End Function

        ''' <summary>An observation time as the page shows it (dd/MM/yyyy HH:mm).</summary>
        Private Shared Function TimeOrNull(ByVal text As String) As Object
            ' A blank time is stored as null, as the edit test with an empty seventh observation
            ' expects.
            If String.IsNullOrWhiteSpace(text) Then
                Return DBNull.Value
            End If
            ' The text must match exactly, with a two-digit day and month and a 24-hour time:
            ' 16/12/2026 07:15 parses, while 16-12-2026 throws FormatException.
            Return Date.ParseExact(text.Trim, "dd/MM/yyyy HH:mm", CultureInfo.InvariantCulture)
        End Function

        Private Shared Function NumberOrNull(ByVal text As String) As Object
            If String.IsNullOrWhiteSpace(text) Then
                Return DBNull.Value
            End If
            ' Numbers use the invariant culture, so 37.7 reads with a dot as the decimal point.
            ' Text that is not a number throws FormatException and stops the save.
            Return Decimal.Parse(text.Trim, CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
