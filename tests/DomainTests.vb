Imports Mono.Data.Sqlite

''' <summary>
''' The business layer's rules that the page's jobs rest on, each test on a fresh database made from
''' db/schema.sql and db/seed.sql (doctor D01, patient P0001, earlier visit V0001, current insured visit V0002).
''' </summary>
Public Class DomainTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "dentaldb-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly _bll As New DentalOrderingBLL()

    ''' <summary>
    ''' Walks up from the test binaries' folder until it finds one that holds "db", so the schema
    ''' and seed scripts are found wherever the tests are built and run.
    ''' </summary>
    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "db"))
            ' The trailing slash is trimmed first because GetDirectoryName of "/a/b/" gives
            ' "/a/b"; trimming turns it into "/a", one level up.
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Directory.CreateDirectory(_folder)
        ' Points the AppDomain's DataDirectory at this test's folder, the same folder in which Sql
        ' opens dental.db.
        AppDomain.CurrentDomain.SetData("DataDirectory", _folder)
        ' Schema and seed run as one batch on a new dental.db. The seed's @FTP_PORT@ and
        ' @HTTP_PORT@ tokens are replaced with fixed ports, since no servers are needed here.
        Sql(File.ReadAllText(Path.Combine(root, "db", "schema.sql")) & File.ReadAllText(Path.Combine(root, "db", "seed.sql")).Replace("@FTP_PORT@", "2121").Replace("@HTTP_PORT@", "8080"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes the folder and its database recursively, so no test sees another test's rows.
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>
    ''' Runs raw SQL on this test's database file. It builds the database and also marks lines
    ''' billed directly, which no business method in these tests does.
    ''' </summary>
    Private Sub Sql(text As String)
        Using cn As New SqliteConnection("Data Source=" & Path.Combine(_folder, "dental.db")), cmd As SqliteCommand = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = text
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The consultation DTO as the page prepares it for the current visit's saves.</summary>
    Private Function CurrentOp() As OpConsultDto
        ' Before any save the consultation does not exist yet, and its OpnKey reads 0. The fields
        ' set below are the ones the saves need to create or find it.
        Dim op As OpConsultDto = New OpConsultBLL().GetOpConsultation("V0002", "P0001", "D01", "N")
        op.DoctorCode = "D01" : op.VisitSlNo = "V0002" : op.PatientNo = "P0001" : op.VisitDate = #2/3/2025# : op.UserCode = "U01" : op.Priority = "L"
        Return op
    End Function

    ''' <summary>
    ''' Rate holds the line amount, not the unit price: for Line("DP004", "11,12", 2, 300) it is
    ''' 600. An empty prSlno makes a new line, and a kept one updates that line.
    ''' </summary>
    Private Function Line(pdCode As String, tooth As String, qty As Double, rate As Double, Optional prSlno As String = "") As DentalGraphicalDto
        Return New DentalGraphicalDto With {.pod_date = #2/3/2025#, .pt_no = "P0001", .vsc_slno = "V0002", .do_code = "D01", .lb_CODE = "DEN",
            .po_slno = "", .pr_slno = prSlno, .inc_slno = "", .poc_pdcode = "T" & tooth, .pd_slno = 0, .pd_code = pdCode, .pon_qty = qty,
            .poc_Remarks = "", .Approvalrequired = "N", .AppReqrequest = "N", .ApprovalStatus = "", .ToothNo = tooth, .Surfaces = "O",
            .Coords = "1,2,3,4x,x,", .Rate = qty * rate}
    End Function

    ''' <summary>
    ''' Reads the current visit with scheme SCH01 and the scheme flag on. With "" and False, every
    ''' row's Scheme is "N".
    ''' </summary>
    Private Function CurrentOrder() As DataTable
        Return _bll.GetDentalOrder("P0001", "V0002", "D01", "SCH01", True)
    End Function

    <Fact>
    Public Sub GetItemsFiltersBySearchTextFavouritesAndSchemeOnly()
        ' The search text matches descriptions: "endodontic" gives two codes under SCH01, both
        ' scheme "I", status "Y" and approval "Y". The next call shows that a CPT code matches
        ' too.
        Dim items As DataTable = _bll.GetItems("endodontic", "D01", False, "SCH01", True, "", False, "O", False, "INS0001")
        Assert.Equal({"D3310", "D3330"}, items.Rows.Cast(Of DataRow).Select(Function(r) r("CPT").ToString()).OrderBy(Function(c) c))
        Assert.All(items.Rows.Cast(Of DataRow), Sub(r) Assert.Equal({"I", "Y", "Y"}, {r("Scheme"), r("SchemeStatus"), r("ApprovalRequired")}))
        Assert.Equal(1, _bll.GetItems("D2740", "D01", False, "", False, "", False, "O", False, "").Rows.Count)

        ' The third argument restricts the list to the doctor's favourites; an empty search text
        ' means no text filter.
        Dim favourites As DataTable = _bll.GetItems("", "D01", True, "SCH01", True, "", False, "O", False, "INS0001")
        Assert.Equal({"D0120", "D1110"}, favourites.Rows.Cast(Of DataRow).Select(Function(r) r("CPT").ToString()).OrderBy(Function(c) c))
        Assert.All(favourites.Rows.Cast(Of DataRow), Sub(r) Assert.Equal("Y", r("Favourite")))

        Dim all As DataTable = _bll.GetItems("", "D01", False, "SCH01", True, "", False, "O", False, "INS0001")
        ' The seventh argument keeps scheme-covered items only: 16 becomes 14, and D9972 is among
        ' the two dropped.
        Dim covered As DataTable = _bll.GetItems("", "D01", False, "SCH01", True, "", True, "O", False, "INS0001")
        Assert.Equal(16, all.Rows.Count)
        Assert.Equal(14, covered.Rows.Count)
        Assert.DoesNotContain(covered.Rows.Cast(Of DataRow), Function(r) r("CPT").ToString() = "D9972")

        ' Without a scheme code every row is "N" for scheme, status and approval, and scheme-only
        ' then yields nothing.
        Dim uninsured As DataTable = _bll.GetItems("", "D01", False, "", False, "", False, "O", False, "")
        Assert.All(uninsured.Rows.Cast(Of DataRow), Sub(r) Assert.Equal({"N", "N", "N"}, {r("Scheme"), r("SchemeStatus"), r("ApprovalRequired")}))
        Assert.Empty(_bll.GetItems("", "D01", False, "", False, "", True, "O", False, "").Rows)
    End Sub

    <Fact>
    Public Sub SaveDentalOrderReplacesTheUnbilledLinesThatGetDentalOrderReturns()
        Dim crown As DentalGraphicalDto = Line("DP009", "36", 1, 2500)
        ' The remark is sent with a doubled apostrophe, and the order reads back "patient's
        ' request" with one.
        crown.Approvalrequired = "Y" : crown.AppReqrequest = "Y" : crown.poc_Remarks = "patient''s request"
        ' The last argument "0" is an ordinary save; "1" is the delete-save used in the removal
        ' test.
        Assert.True(_bll.SaveDentalOrder(New List(Of DentalGraphicalDto) From {crown, Line("DP004", "11,12", 2, 300)}, CurrentOp(), "N", 0, "0"))

        Dim order As DataTable = CurrentOrder()
        Assert.Equal(2, order.Rows.Count)
        Dim saved As DataRow = order.Select("ProcPdCode = 'DP009'")(0)
        Assert.Equal({"N", "Y", "Y", "", "I", "Y", "N"}, {saved("Billed"), saved("ApprovalRequired"), saved("poc_appreqrequest"), saved("ApprovalStatus"),
            saved("Scheme"), saved("SchemeStatus"), saved("ExcludeCreditLimit")})
        ' DETCOORDS is the DTO's Coords up to the first "x" ("1,2,3,4x,x," gives "1,2,3,4").
        ' MSTCOORDS comes from the stored outline of tooth 36, not from the DTO.
        Assert.Equal({"D2740", "Crown, porcelain/ceramic", "patient's request", "1,2,3,4", "432,130,462,130,462,180,432,180"},
            {saved("CPT"), saved("Description"), saved("Remarks"), saved("DETCOORDS"), saved("MSTCOORDS")})
        Assert.Equal(#2/3/2025#, saved("DATE"))
        ' DP004 is outside the credit limit under this scheme, while the crown is not.
        Assert.Equal("Y", order.Select("ProcPdCode = 'DP004'")(0)("ExcludeCreditLimit"))
        Assert.NotEqual("", saved("INC_SLNO"))
        ' Unbilled total 2500 + 600 = 3100.
        Assert.Equal(3100.0, CDbl(order.Compute("sum(Amt)", "Billed='N'")))
        ' The tooth text "11,12" resolves to one coordinate row per tooth.
        Assert.Equal(2, _bll.GetMultipleToothCoordinates(order.Select("ProcPdCode = 'DP004'")(0)("ToothNo")).Rows.Count)

        ' Billing takes the crown; the page then sends only the unbilled line, which keeps its number.
        Sql("UPDATE DentalOrder SET BILLED = 'Y' WHERE PD_CODE = 'DP009'")
        ' The existing PR_SLNO is passed back so the line is updated in place rather than added
        ' again.
        Dim prophylaxis As String = order.Select("ProcPdCode = 'DP004'")(0)("PR_SLNO")
        Assert.True(_bll.SaveDentalOrder(New List(Of DentalGraphicalDto) From {Line("DP004", "11,12", 3, 300, prophylaxis)}, CurrentOp(), "N", 0, "0"))
        order = CurrentOrder()
        ' The billed crown keeps its 2500. The unbilled line now counts 3 × 300 = 900, replacing
        ' the 600 rather than adding to it.
        Assert.Equal(2500.0, CDbl(order.Compute("sum(Amt)", "Billed='Y'")))
        Assert.Equal(900.0, CDbl(order.Compute("sum(Amt)", "Billed='N'")))
        Assert.Equal(prophylaxis, order.Select("Billed = 'N'")(0)("PR_SLNO"))
        ' Both saves share one order number (PO_SLNO), billed lines included.
        Assert.All(order.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(saved("PO_SLNO"), r("PO_SLNO")))
        Assert.Empty(_bll.GetDentalOrder("P0001", "V0002", "D01", "", False).Select("Scheme <> 'N'"))
    End Sub

    <Fact>
    Public Sub RemoveDentalOrderRemovesTheUnbilledLineAndTheDeleteSaveLeavesBilledOnes()
        Assert.True(_bll.SaveDentalOrder(New List(Of DentalGraphicalDto) From {Line("DP013", "48", 1, 500), Line("DP008", "36", 1, 450)}, CurrentOp(), "N", 0, "0"))
        Dim order As DataTable = CurrentOrder()
        Dim extraction As DataRow = order.Select("ProcPdCode = 'DP013'")(0), filling As DataRow = order.Select("ProcPdCode = 'DP008'")(0)
        ' The filling is billed before any removal.
        Sql("UPDATE DentalOrder SET BILLED = 'Y' WHERE PD_CODE = 'DP008'")

        Assert.True(_bll.RemoveDentalOrder(extraction("PO_SLNO"), extraction("PR_SLNO"), extraction("INC_SLNO"), 1, "DP013"))
        ' Removing a billed line still returns True, but the row stays.
        Assert.True(_bll.RemoveDentalOrder(filling("PO_SLNO"), filling("PR_SLNO"), filling("INC_SLNO"), 1, "DP008"))
        ' Empty keys also return True and change nothing.
        Assert.True(_bll.RemoveDentalOrder("", "", "", 1, "DP013"))
        Assert.Equal({"DP008"}, CurrentOrder().Rows.Cast(Of DataRow).Select(Function(r) r("ProcPdCode")))

        Assert.True(_bll.SaveDentalOrder(New List(Of DentalGraphicalDto) From {Line("DP005", "55", 1, 200)}, CurrentOp(), "N", 0, "0"))
        ' A delete-save ("1") with one blank DTO clears the unbilled DP005 and leaves the billed
        ' DP008.
        Assert.True(_bll.SaveDentalOrder(New List(Of DentalGraphicalDto) From {New DentalGraphicalDto()}, CurrentOp(), "N", 0, "1"))
        Assert.Equal({"DP008"}, CurrentOrder().Rows.Cast(Of DataRow).Select(Function(r) r("ProcPdCode")))
    End Sub

    <Fact>
    Public Sub ExamSavesCreateTheConsultationOnFirstSaveAndReadBack()
        Dim consult As New OpConsultBLL()
        Assert.Equal(0L, consult.GetOpConsultation("V0002", "P0001", "D01", "N").OpnKey)

        Dim entry As New DentalExmEntryDto With {.LYM_SYMM = "Y", .LYM_SWEL = "N", .LYM_PAIN = "Y", .P_BLEEDING = "Y", .P_SUPRESSION = "N",
            .P_POCKETING = "N", .IO_LIPS = "dry, patient''s complaint", .PCC_EXAMMINATION = "caries 36", .RH_CODE = "RH02"}
        ' The first exam save creates the consultation. Key 1 already belongs to the seeded
        ' earlier visit, as the last diagnosis test reads it.
        Assert.True(_bll.SaveDentalExamEntry(entry, CurrentOp()))
        Dim key As Long = consult.GetOpConsultation("V0002", "P0001", "D01", "N").OpnKey
        Assert.True(key > 1)
        Dim row As DataRow = _bll.GetDentalExamEntry("P0001", "V0002", "D01", key).Rows(0)
        ' The doubled apostrophe reads back single, and the unset GST_ENTRY comes back as an empty
        ' string.
        Assert.Equal({"Y", "N", "Y", "Y", "dry, patient's complaint", "caries 36", "RH02", ""},
            {row("LYM_SYMM"), row("LYM_SWEL"), row("LYM_PAIN"), row("P_BLEEDING"), row("IO_LIPS"), row("PCC_EXAMMINATION"), row("RH_CODE"), row("GST_ENTRY")})
        ' RH_CODE resolves to its description through GetRefHosp.
        Assert.Equal("Maxillofacial Surgery Centre", _bll.GetRefHosp(row("RH_CODE")).Rows(0)("RHC_DESC"))

        Dim chart As New ExmEntryDentalExamDto With {.PCN_UBUCEXAM_RPOC1 = 4, .PCN_LLINGBUCEXAM_LMOB8 = 2, .PCC_COORDINATEID = "3"}
        Assert.True(_bll.SaveExamEntryDentalExam(New List(Of ExmEntryDentalExamDto) From {chart}, CurrentOp()))
        Dim plan As New DentalExamDto With {.UBUC_RPOC1 = 5, .UPAL_LREC8 = 1.5, .PCC_TREATMENTPLAN = "SRP upper right", .PCC_COORDINATEID = "12"}
        Assert.True(_bll.SaveDentalExam(New List(Of DentalExamDto) From {plan}, CurrentOp()))
        ' The second save of the same plan updates the row: the read below finds one row holding
        ' 6, not two.
        plan.UBUC_RPOC1 = 6
        Assert.True(_bll.SaveDentalExam(New List(Of DentalExamDto) From {plan}, CurrentOp()))

        Dim exam As DataTable = _bll.GetExamEntryDentalExam("P0001", "V0002", "D01", key), treatment As DataTable = _bll.GetDentalExam("P0001", "V0002", "D01", key)
        ' Chart cells not set read back as 0.
        Assert.Equal({4.0, 2.0, 0.0}, {exam.Rows(0)("PCN_UBUCEXAM_RPOC1"), exam.Rows(0)("PCN_LLINGBUCEXAM_LMOB8"), exam.Rows(0)("PCN_UPALEXAM_RREC3")})
        Assert.Equal(1, treatment.Rows.Count)
        Assert.Equal({6.0, 1.5}, {treatment.Rows(0)("UBUC_RPOC1"), treatment.Rows(0)("UPAL_LREC8")})
        Assert.Equal({"SRP upper right", "12"}, {treatment.Rows(0)("PCC_TREATMENTPLAN"), treatment.Rows(0)("PCC_COORDINATEID")})
        ' The exam entry, the chart and the treatment plan all hang off the same GI_SLNO.
        Assert.Equal(row("GI_SLNO"), treatment.Rows(0)("GI_SLNO"))
        Assert.Equal(row("GI_SLNO"), exam.Rows(0)("GI_SLNO"))
        ' A consultation key with no data gives an empty table.
        Assert.Empty(_bll.GetDentalExam("P0001", "V0002", "D01", key + 1).Rows)

        ' Visits come newest first.
        Assert.Equal({"V0002", "V0001"}, _bll.GetDentalOpVisits("P0001", "D01").Rows.Cast(Of DataRow).Select(Function(r) r("VisitSlNo")))
    End Sub

    <Fact>
    Public Sub SaveDentalDiagnosisThenLoadDiagnosisKeepsLevelsTypesAndDeletesRemovedRows()
        ' This DTO is built by hand with a hospital code and no priority, unlike CurrentOp.
        Dim op As New OpConsultDto With {.DoctorCode = "D01", .VisitSlNo = "V0002", .PatientNo = "P0001", .VisitDate = #2/3/2025#, .UserCode = "U01", .MultiHospitalCode = "H01"}
        Dim pulpitis As New DiagnosisDto With {.ICD_Code = "K04.0", .ICD_Version = "ICD10", .Type = 1, .Level = 1, .ToothNo = "11", .ToothSurface = "M",
            .ToothSlno = "1", .Coords = "5,5x,x,", .ToothPdcode = "T11", .Do_Code = "D01"}
        ' Coords "x,x," carries no point, so it reads back as an empty string.
        Dim caries As New DiagnosisDto With {.ICD_Code = "K02.1", .ICD_Version = "ICD10", .Type = 2, .Level = 2, .ToothNo = "36", .ToothSurface = "O",
            .ToothSlno = "22", .Coords = "x,x,", .ToothPdcode = "T36", .Do_Code = "D01"}
        ' Saved with caries first, yet ordering by ICD_LEVEL brings pulpitis (level 1) ahead.
        Assert.True(_bll.SaveDentalDiagnosis(New List(Of DiagnosisDto) From {caries, pulpitis}, op, "W"))
        Dim key As Long = New OpConsultBLL().GetOpConsultation("V0002", "P0001", "D01", "N").OpnKey

        Dim saved As DataTable = _bll.LoadDiagnosis("P0001", "D01", key)
        Assert.False(saved.Columns.Contains("Slno"))
        Assert.Equal({"K04.0", "K02.1"}, saved.Select("OPN_KEY=" & key, "ICD_LEVEL asc").Select(Function(r) r("ICD_CODE")))
        Dim first As DataRow = saved.Rows(0)
        ' Coords "5,5x,x," reads back as "5,5", the part before the first "x".
        Assert.Equal({"Pulpitis", "11", "M", "5,5", "T11", "1", "N", "ICD10"},
            {first("ICD_DESC"), first("ToothNo"), first("Surface"), first("Coords"), first("DDC_PDCODE"), first("DDN_SLNO"), first("IsRemoved"), first("ICD_VERSION")})
        Assert.Equal({1, 1, 2, 2}, {first("ICD_LEVEL"), first("ICD_TYPE"), saved.Rows(1)("ICD_LEVEL"), saved.Rows(1)("ICD_TYPE")})
        Assert.Equal("", saved.Rows(1)("Coords"))
        ' DiagnosisBLL's own loader sees exactly one level-1 row for this key.
        Assert.Single(New DiagnosisBLL().LoadDiagnosis("P0001", key, "", "").Select("ICD_LEVEL=1"))

        ' Removed deletes the row on the next save, and caries' change to level 1 is an update.
        pulpitis.Removed = True
        caries.Level = 1
        Assert.True(_bll.SaveDentalDiagnosis(New List(Of DiagnosisDto) From {pulpitis, caries}, op, "W"))
        saved = _bll.LoadDiagnosis("P0001", "D01", key)
        Assert.Equal({"K02.1"}, saved.Rows.Cast(Of DataRow).Select(Function(r) r("ICD_CODE")))
        Assert.Equal(1, saved.Rows(0)("ICD_LEVEL"))
        ' The seeded diagnosis under key 1 is untouched by saves on the current visit's key.
        Assert.Single(_bll.LoadDiagnosis("P0001", "D01", 1).Rows)
    End Sub
End Class
