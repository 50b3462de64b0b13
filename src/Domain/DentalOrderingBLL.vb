Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' The dental records of a consultation (patient, visit, doctor, OPN_KEY): exam entry and its chart,
    ''' treatment chart, order lines and tooth diagnoses, with the masters they use.
    ''' </summary>
    Public Class DentalOrderingBLL

#Region "Order"
        ''' <summary>
        ''' Order lines of the visit with the doctor. Scheme is "I" for a covered procedure on an insured
        ''' visit, "Y" on a visit with a scheme; INC_SLNO and ExcludeCreditLimit come from the co-pay rule
        ''' of the visit's insurance category for the procedure.
        ''' </summary>
        Public Function GetDentalOrder(ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal schemeCode As String, ByVal isInsured As Boolean) As DataTable
            Return DentalDb.Table("SELECT x.PO_SLNO, CAST(x.PR_SLNO AS TEXT) AS PR_SLNO, IFNULL(CAST(c.INC_SLNO AS TEXT), '') AS INC_SLNO, " &
                "x.PD_CODE AS ProcPdCode, x.PD_SLNO AS ToothSlno, x.POD_DATE AS ""DATE"", x.BILLED AS Billed, x.APPROVAL_STATUS AS ApprovalStatus, " &
                "x.APPROVAL_REQD AS ApprovalRequired, CASE WHEN p.INS_COVERED <> 'Y' THEN 'N' WHEN @p3 THEN 'I' WHEN @p4 <> '' THEN 'Y' ELSE 'N' END AS Scheme, " &
                "CASE WHEN @p3 AND i.INS_ACTIVE = 'Y' THEN 'Y' ELSE 'N' END AS SchemeStatus, x.TOOTH_NO AS ToothNo, x.SURFACES AS Surface, " &
                "x.POC_PDCODE AS PdCode, x.COORDS AS DETCOORDS, t.MSTCOORDS, p.PD_DESC AS Description, x.LB_CODE AS lbCode, x.QTY AS Qty, " &
                "x.REMARKS AS Remarks, p.CPT, p.RATE AS Rate, x.APPREQ_REQUEST AS poc_appreqrequest, IFNULL(c.INC_EXCLUDELIMIT, 'N') AS ExcludeCreditLimit, x.AMT AS Amt " &
                "FROM DentalOrder x JOIN OpConsult o ON o.OPN_KEY = x.OPN_KEY JOIN DentalProcedure p ON p.PD_CODE = x.PD_CODE " &
                "JOIN Visit v ON v.VSC_SLNO = o.VSC_SLNO LEFT JOIN Insurance i ON i.INS_SLNO = v.INS_SLNO AND @p3 " &
                "LEFT JOIN InsCategory c ON c.INC_CODE = i.INC_CODE AND c.PD_CODE = x.PD_CODE LEFT JOIN ToothMaster t ON t.PD_CODE = x.POC_PDCODE " &
                "WHERE o.PT_NO = @p0 AND o.VSC_SLNO = @p1 AND o.DO_CODE = @p2 ORDER BY x.POD_DATE, x.PDN_ORDER, x.PR_SLNO",
                ptNo, visitSlNo, doCode, isInsured, If(schemeCode, ""))
        End Function

        ''' <summary>
        ''' Procedure catalogue for the doctor, filtered by the search text (description, CDT code, procedure
        ''' code or type), favourites only and scheme-only; Scheme, SchemeStatus and ApprovalRequired as in
        ''' GetDentalOrder. The page always passes "", "O" and False as category, patType and ipOrder, which
        ''' filter nothing here.
        ''' </summary>
        Public Function GetItems(ByVal search As String, ByVal doCode As String, ByVal favouritesOnly As Boolean, ByVal schemeCode As String, ByVal isInsured As Boolean, ByVal category As String, ByVal schemeOnly As Boolean, ByVal patType As String, ByVal ipOrder As Boolean, ByVal insuranceNo As String) As DataTable
            Return DentalDb.Table("SELECT p.PD_CODE AS PdCode, p.PD_DESC AS Description, p.CPT, p.RATE AS Rate, p.PD_TYPE AS Type, " &
                "p.REPORT_TYPE AS ReportType, p.OUTLET_CODE AS OutletCode, p.OUTLET AS Outlet, CASE WHEN f.PD_CODE IS NULL THEN 'N' ELSE 'Y' END AS Favourite, " &
                "CASE WHEN p.INS_COVERED <> 'Y' THEN 'N' WHEN @p4 THEN 'I' WHEN @p3 <> '' THEN 'Y' ELSE 'N' END AS Scheme, " &
                "CASE WHEN @p4 AND i.INS_ACTIVE = 'Y' THEN 'Y' ELSE 'N' END AS SchemeStatus, " &
                "CASE WHEN p.INS_COVERED = 'Y' AND (@p4 OR @p3 <> '') THEN p.APPROVAL_REQD ELSE 'N' END AS ApprovalRequired " &
                "FROM DentalProcedure p LEFT JOIN DocFavourite f ON f.PD_CODE = p.PD_CODE AND f.DO_CODE = @p1 LEFT JOIN Insurance i ON i.INS_SLNO = @p5 " &
                "WHERE (p.PD_DESC LIKE @p0 OR p.CPT LIKE @p0 OR p.PD_CODE LIKE @p0 OR p.PD_TYPE LIKE @p0) AND (NOT @p2 OR f.PD_CODE IS NOT NULL) " &
                "AND (NOT @p6 OR (p.INS_COVERED = 'Y' AND (@p4 OR @p3 <> ''))) ORDER BY p.PD_DESC",
                "%" & search & "%", doCode, favouritesOnly, If(schemeCode, ""), isInsured, If(insuranceNo, ""), schemeOnly)
        End Function

        ''' <summary>
        ''' The list holds every unbilled line the page shows, so it replaces the consultation's unbilled
        ''' lines (billed ones stay; a line keeps its PR_SLNO). gisNo "1" comes with one blank placeholder:
        ''' no unbilled line is left. The consultation is created when the visit has none yet; its GI serial
        ''' and the hospital's investigation-request flag play no part in the order lines.
        ''' </summary>
        Public Function SaveDentalOrder(ByVal items As List(Of DentalGraphicalDto), ByVal op As OpConsultDto, ByVal enableInvgstRequest As String, ByVal giSlno As Double, ByVal gisNo As String) As Boolean
            Return DentalDb.InTransaction(Function(cn)
                                              Dim key As Long = OpnKeyOf(cn, op)
                                              Dim orderNo As String = CStr(DentalDb.Run(cn, "SELECT IFNULL((SELECT PO_SLNO FROM DentalOrder WHERE OPN_KEY = @p0 LIMIT 1), " &
                                                  "(SELECT IFNULL(MAX(CAST(PO_SLNO AS INTEGER)), 0) + 1 FROM DentalOrder))", key))
                                              DentalDb.Run(cn, "DELETE FROM DentalOrder WHERE OPN_KEY = @p0 AND BILLED = 'N'", key)
                                              If gisNo = "1" Then Return True
                                              For Each d As DentalGraphicalDto In items
                                                  DentalDb.Run(cn, "INSERT INTO DentalOrder (PR_SLNO, OPN_KEY, PO_SLNO, POD_DATE, PD_CODE, LB_CODE, POC_PDCODE, PD_SLNO, QTY, AMT, " &
                                                      "REMARKS, APPROVAL_REQD, APPREQ_REQUEST, APPROVAL_STATUS, TOOTH_NO, SURFACES, COORDS, PDN_ORDER, PRIORITY, USER_CODE) " &
                                                      "VALUES (NULLIF(@p0, ''), @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19)",
                                                      If(d.pr_slno, ""), key, orderNo, d.pod_date.Date, d.pd_code, If(d.lb_CODE, ""), If(d.poc_pdcode, ""),
                                                      If(d.pd_slno = 0, "", CStr(d.pd_slno)), d.pon_qty, d.Rate, DentalDb.Unquote(d.poc_Remarks),
                                                      If(d.Approvalrequired, ""), If(d.AppReqrequest, ""), If(d.ApprovalStatus, ""), If(d.ToothNo, ""),
                                                      If(d.Surfaces, ""), Groups(d.Coords), d.PdnOrder, op.Priority, op.UserCode)
                                              Next
                                              Return True
                                          End Function)
        End Function

        ''' <summary>
        ''' Removes the unbilled saved line; a line not saved yet (no PR_SLNO) has nothing to remove. The
        ''' page saves the remaining lines next ("DEL"), so rowCount and incSlno are not needed here.
        ''' </summary>
        Public Function RemoveDentalOrder(ByVal poSlno As String, ByVal prSlno As String, ByVal incSlno As String, ByVal rowCount As Long, ByVal procPdCode As String) As Boolean
            Return DentalDb.InTransaction(Function(cn)
                                              DentalDb.Run(cn, "DELETE FROM DentalOrder WHERE PO_SLNO = @p0 AND PR_SLNO = @p1 AND PD_CODE = @p2 AND BILLED = 'N'", poSlno, prSlno, procPdCode)
                                              Return True
                                          End Function)
        End Function
#End Region

#Region "Examination"
        Public Function GetDentalExamEntry(ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal opnKey As Long) As DataTable
            Return ChartRow("DentalExamEntry", ptNo, visitSlNo, doCode, opnKey)
        End Function

        Public Function GetExamEntryDentalExam(ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal opnKey As Long) As DataTable
            Return ChartRow("ExamEntryDentalExam", ptNo, visitSlNo, doCode, opnKey)
        End Function

        Public Function GetDentalExam(ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal opnKey As Long) As DataTable
            Return ChartRow("DentalExam", ptNo, visitSlNo, doCode, opnKey)
        End Function

        ''' <summary>Writes the consultation's exam entry over the saved one; this and the two chart saves create the consultation when the visit has none yet.</summary>
        Public Function SaveDentalExamEntry(ByVal entry As DentalExmEntryDto, ByVal op As OpConsultDto) As Boolean
            Return DentalDb.InTransaction(Function(cn) SaveChartRow(cn, "DentalExamEntry", op, entry))
        End Function

        Public Function SaveExamEntryDentalExam(ByVal items As List(Of ExmEntryDentalExamDto), ByVal op As OpConsultDto) As Boolean
            Return DentalDb.InTransaction(Function(cn) items.All(Function(d) SaveChartRow(cn, "ExamEntryDentalExam", op, d)))
        End Function

        Public Function SaveDentalExam(ByVal items As List(Of DentalExamDto), ByVal op As OpConsultDto) As Boolean
            Return DentalDb.InTransaction(Function(cn) items.All(Function(d) SaveChartRow(cn, "DentalExam", op, d)))
        End Function
#End Region

#Region "Diagnosis"
        ''' <summary>Diagnoses of the consultation; IsRemoved is "N" since removed rows are deleted on save.</summary>
        Public Function LoadDiagnosis(ByVal ptNo As String, ByVal doCode As String, ByVal opnKey As Long) As DataTable
            Return DentalDb.Table("SELECT d.OPN_KEY, d.ICD_CODE, i.ICD_DESC, d.ICD_VERSION, d.ICD_LEVEL, d.ICD_TYPE, d.TOOTH_NO AS ToothNo, " &
                "d.SURFACE AS Surface, d.COORDS AS Coords, d.DDC_PDCODE, d.DDN_SLNO, 'N' AS IsRemoved, t.MSTCOORDS, " &
                "CASE WHEN f.ICD_CODE IS NULL THEN 'N' ELSE 'Y' END AS Favourite FROM DentalDiagnosis d JOIN OpConsult o ON o.OPN_KEY = d.OPN_KEY " &
                "LEFT JOIN Icd i ON i.ICD_CODE = d.ICD_CODE LEFT JOIN ToothMaster t ON t.PD_CODE = d.DDC_PDCODE " &
                "LEFT JOIN DocFavDiagnosis f ON f.DO_CODE = o.DO_CODE AND f.ICD_CODE = d.ICD_CODE " &
                "WHERE o.PT_NO = @p0 AND o.DO_CODE = @p1 AND d.OPN_KEY = @p2 ORDER BY d.ICD_LEVEL, d.DD_SLNO", ptNo, doCode, opnKey)
        End Function

        ''' <summary>
        ''' Writes each row over the saved one of the same ICD code, tooth and surface; rows marked Removed
        ''' are deleted. The consultation is created when the visit has none yet (the page leaves op.OpnKey 0).
        ''' result ("W") is not used.
        ''' </summary>
        Public Function SaveDentalDiagnosis(ByVal items As List(Of DiagnosisDto), ByVal op As OpConsultDto, ByVal result As String) As Boolean
            Return DentalDb.InTransaction(Function(cn)
                                              Dim key As Long = OpnKeyOf(cn, op)
                                              For Each d As DiagnosisDto In items
                                                  DentalDb.Run(cn, "DELETE FROM DentalDiagnosis WHERE OPN_KEY = @p0 AND ICD_CODE = @p1 AND TOOTH_NO = @p2 AND SURFACE = @p3",
                                                      key, d.ICD_Code, If(d.ToothNo, ""), If(d.ToothSurface, ""))
                                                  If Not d.Removed Then
                                                      DentalDb.Run(cn, "INSERT INTO DentalDiagnosis (OPN_KEY, ICD_CODE, ICD_VERSION, ICD_LEVEL, ICD_TYPE, TOOTH_NO, SURFACE, DDN_SLNO, " &
                                                          "COORDS, DDC_PDCODE, USER_CODE, HO_CODE) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)",
                                                          key, d.ICD_Code, If(d.ICD_Version, ""), d.Level, d.Type, If(d.ToothNo, ""), If(d.ToothSurface, ""),
                                                          If(d.ToothSlno, ""), Groups(d.Coords), If(d.ToothPdcode, ""), d.UserCode, d.MultiHospitalCode)
                                                  End If
                                              Next
                                              Return True
                                          End Function)
        End Function
#End Region

#Region "Masters"
        ''' <summary>Chart outlines of the teeth in a comma list such as "11,12".</summary>
        Public Function GetMultipleToothCoordinates(ByVal toothNos As String) As DataTable
            Return DentalDb.Table("SELECT TOOTH_SLNO, TOOTH_NO, PD_CODE, MSTCOORDS FROM ToothMaster " &
                "WHERE ',' || REPLACE(@p0, ' ', '') || ',' LIKE '%,' || TOOTH_NO || ',%' ORDER BY TOOTH_SLNO", If(toothNos, ""))
        End Function

        ''' <summary>Visits of the patient with the doctor that have a consultation, latest first.</summary>
        Public Function GetDentalOpVisits(ByVal ptNo As String, ByVal doCode As String) As DataTable
            Return DentalDb.Table("SELECT o.OPN_KEY, v.VISIT_DATE AS VISITDATE, o.VSC_SLNO AS VisitSlNo, o.DO_CODE AS DoCode, d.SALUT_ALIAS AS SalutAlieas, d.DOCTOR " &
                "FROM OpConsult o JOIN Visit v ON v.VSC_SLNO = o.VSC_SLNO JOIN Doctor d ON d.DO_CODE = o.DO_CODE " &
                "WHERE o.PT_NO = @p0 AND o.DO_CODE = @p1 ORDER BY v.VISIT_DATE DESC, o.OPN_KEY DESC", ptNo, doCode)
        End Function

        Public Function GetDentalTypes() As DataTable
            Return DentalDb.Table("SELECT PDC_CODE, PDC_DESC FROM DentalType ORDER BY PDC_CODE")
        End Function

        ''' <summary>The reference hospital of the code; "" gives all of them.</summary>
        Public Function GetRefHosp(ByVal rhCode As String) As DataTable
            Return DentalDb.Table("SELECT RH_CODE, RHC_DESC FROM RefHospital WHERE @p0 = '' OR RH_CODE = @p0 ORDER BY RHC_DESC", If(rhCode, ""))
        End Function

        ''' <summary>The &lt;area&gt; tags of a chart view (UBREX, UBRTR, …) and the closing &lt;/map&gt; of the map the page opens.</summary>
        Public Function GetExmTrtDentalCoordsMstHtml(ByVal viewKey As String) As String
            Dim html As New System.Text.StringBuilder()
            For Each r As DataRow In DentalDb.Table("SELECT AREA_SLNO, AREA_DESC, SHAPE, COORDS FROM CoordsArea WHERE VIEW_KEY = @p0 ORDER BY AREA_SLNO", viewKey).Rows
                html.AppendFormat("<area id='Area{0}' data-slno='{0}' shape='{1}' coords='{2}' title='{3}' alt='{3}' href='javascript:void(0)' />",
                    r("AREA_SLNO"), r("SHAPE"), r("COORDS"), System.Web.HttpUtility.HtmlAttributeEncode(r("AREA_DESC")))
            Next
            Return html.Append("</map>").ToString()
        End Function
#End Region

#Region "Helpers"
        ''' <summary>The consultation of op's visit, patient and doctor, created when there is none; sets op.OpnKey.</summary>
        Private Shared Function OpnKeyOf(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal op As OpConsultDto) As Long
            DentalDb.Run(cn, "INSERT OR IGNORE INTO OpConsult (VSC_SLNO, PT_NO, DO_CODE, VISIT_DATE, USER_CODE, HO_CODE, PRIORITY, DAY_AGE, MONTH_AGE, YEAR_AGE) " &
                "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)", op.VisitSlNo, op.PatientNo, op.DoctorCode, op.VisitDate.Date,
                op.UserCode, op.MultiHospitalCode, op.Priority, op.DayAge, op.MonthAge, op.YearAge)
            op.OpnKey = CLng(DentalDb.Run(cn, "SELECT OPN_KEY FROM OpConsult WHERE VSC_SLNO = @p0 AND PT_NO = @p1 AND DO_CODE = @p2", op.VisitSlNo, op.PatientNo, op.DoctorCode))
            Return op.OpnKey
        End Function

        ''' <summary>Writes dto's properties (but GISlno) to the same-named columns of the consultation's row in tableName.</summary>
        Private Shared Function SaveChartRow(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal tableName As String, ByVal op As OpConsultDto, ByVal dto As Object) As Boolean
            Dim key As Long = OpnKeyOf(cn, op)
            DentalDb.Run(cn, "INSERT OR IGNORE INTO DentalGI (OPN_KEY) VALUES (@p0)", key)
            Dim props = dto.GetType().GetProperties().Where(Function(p) p.Name <> "GISlno").ToArray()
            Dim values As New List(Of Object) From {DentalDb.Run(cn, "SELECT GI_SLNO FROM DentalGI WHERE OPN_KEY = @p0", key)}
            values.AddRange(props.Select(Function(p) If(TypeOf p.GetValue(dto) Is Double, p.GetValue(dto), DentalDb.Unquote(p.GetValue(dto)))))
            DentalDb.Run(cn, "INSERT OR REPLACE INTO " & tableName & " (GI_SLNO, " & String.Join(", ", props.Select(Function(p) p.Name)) & ") VALUES (" &
                String.Join(", ", values.Select(Function(v, i) "@p" & i)) & ")", values.ToArray())
            Return True
        End Function

        Private Shared Function ChartRow(ByVal tableName As String, ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal opnKey As Long) As DataTable
            Return DentalDb.Table("SELECT t.* FROM OpConsult o JOIN DentalGI g ON g.OPN_KEY = o.OPN_KEY JOIN " & tableName & " t ON t.GI_SLNO = g.GI_SLNO " &
                "WHERE o.PT_NO = @p0 AND o.VSC_SLNO = @p1 AND o.DO_CODE = @p2 AND o.OPN_KEY = @p3", ptNo, visitSlNo, doCode, opnKey)
        End Function

        ''' <summary>Chart marks as groups joined by "x,x,": the page ends each value with the separator.</summary>
        Private Shared Function Groups(ByVal coords As String) As String
            Return String.Join("x,x,", If(coords, "").Split(New String() {"x,x,"}, StringSplitOptions.RemoveEmptyEntries))
        End Function
#End Region

    End Class
End Namespace
