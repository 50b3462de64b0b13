Imports System.Text

''' <summary>
''' The examination tabs through the served page: saving the exam entry and the treatment chart
''' with their drawings, loading the earlier visits' data per tab, and discarding the temporary images.
''' </summary>
<Collection("page")>
Public Class ExamJobTests
    ''' <summary>
    ''' The page server is shared by every class in the "page" collection, so its database and files
    ''' carry over between tests.
    ''' </summary>
    Private ReadOnly S As PageServer

    Public Sub New(server As PageServer)
        S = server
    End Sub

    ''' <summary>The 160 chart inputs (suffix "Exam" on the exam-entry tab) with the DB column each one is saved to.</summary>
    Private Shared Function ChartColumns(suffix As String, column As Func(Of String, String, String)) As Dictionary(Of String, String)
        ' Each side R/L and tooth 1–8 gives four jaw surfaces × Poc/Rec plus two mobility inputs:
        ' 10 × 16 = 160. For example, "UBRPocR1Exam" maps to column("UBUC", "RPOC1"), which is
        ' "PCN_UBUCEXAM_RPOC1" on the exam tab.
        Dim map As New Dictionary(Of String, String)
        Dim jaws = {({"UBR", "UBUC"}), ({"LBR", "LBUC"}), ({"UPR", "UPAL"}), ({"LLR", "LLING"})}
        For Each side In {"R", "L"}
            For n As Integer = 1 To 8
                For Each jaw In jaws
                    For Each kind In {"Poc", "Rec"}
                        map(jaw(0) & kind & side & n & suffix) = column(jaw(1), side & kind.ToUpper() & n)
                    Next
                Next
                ' Mobility is one value per jaw: upper teeth use UBUCPAL and lower teeth LLINGBUC,
                ' e.g. "PCN_LLINGBUCEXAM_LMOB8".
                map("UPRMob" & side & n & suffix) = column("UBUCPAL", side & "MOB" & n)
                map("LLRMob" & side & n & suffix) = column("LLINGBUC", side & "MOB" & n)
            Next
        Next
        Return map
    End Function

    Private Shared Function DataUrl(content As String) As String
        ' The payload is the ASCII text itself, so the saved file can be read back and compared as
        ' text; it need not be a real image.
        Return "data:image/png;base64," & Convert.ToBase64String(Encoding.ASCII.GetBytes(content))
    End Function

    ''' <summary>
    ''' Where the test FTP server's folder keeps a patient's dental drawings, one folder per
    ''' consultation key.
    ''' </summary>
    Private Function FtpFile(opnKey As Object, name As String) As String
        Return Path.Combine(S.RunDir, "ftp", "PatientDocs", "P0001", "Dental", opnKey.ToString(), name)
    End Function

    ''' <summary>Posts every chart input with its own value and the drawings; checks the row, the FTP files and the reloaded page.</summary>
    Private Sub SaveChart(menu As String, inputs As Dictionary(Of String, String), table As String, changes As Dictionary(Of String, String), drawings As Dictionary(Of String, String))
        ' Starts from the tab's own fields, then gives each chart input a distinct number 1..160,
        ' so a value landing in the wrong column shows as a mismatch.
        Dim values As New Dictionary(Of String, String)(changes)
        values("hidActiveMenu") = menu
        Dim i As Integer = 0
        For Each field In inputs.Keys
            i += 1
            values(field) = i.ToString()
        Next
        For Each d In drawings
            values(d.Key) = DataUrl(d.Value)
        Next
        ' The page is fetched first so the postback carries its view state.
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Assert.Contains("ShowSuccess();PageReload()", S.PostBack(S.PageUrl(), html, "btSave", values))

        ' Follows the V0002 consultation through its DentalGI row to the tab's table.
        Dim row As DataRow = S.Query("SELECT o.OPN_KEY, t.* FROM OpConsult o JOIN DentalGI g ON g.OPN_KEY = o.OPN_KEY JOIN " & table &
                                     " t ON t.GI_SLNO = g.GI_SLNO WHERE o.VSC_SLNO = 'V0002'").Rows(0)
        Assert.All(inputs, Sub(p) Assert.Equal(CDbl(values(p.Key)), CDbl(row(p.Value))))
        ' The posted hdnAreaSlNo "7" is stored as PCC_COORDINATEID.
        Assert.Equal("7", row("PCC_COORDINATEID").ToString())
        For Each d In drawings
            ' Each drawing is uploaded as "P0001-<name>.png", and its temporary copy under
            ' www/Documents/Temp is gone afterwards.
            Dim name As String = "P0001-" & d.Value & ".png"
            Assert.Equal(d.Value, File.ReadAllText(FtpFile(row("OPN_KEY"), name)))
            Assert.False(File.Exists(Path.Combine(S.RunDir, "www", "Documents", "Temp", name)))
        Next
        Dim reloaded As Dictionary(Of String, String) = PageServer.FormFields(S.Send(S.PageUrl(), Nothing))
        ' Fields starting with "h" (the hidden menu, area and image inputs) are skipped; every
        ' other posted value must show on the reloaded page.
        Assert.All(values.Where(Function(v) Not v.Key.StartsWith("h")), Sub(v) Assert.Equal(v.Value, reloaded(v.Key)))
    End Sub

    ''' <summary>btSave on the exam-entry tab.</summary>
    <Fact>
    Public Sub SavesTheExamEntryWithItsChartAndDrawings()
        SaveChart("ExmEntry", ChartColumns("Exam", Function(jaw, cell) "PCN_" & jaw & "EXAM_" & cell), "ExamEntryDentalExam",
                  New Dictionary(Of String, String) From {{"hdnAreaSlNo", "7"}, {"txtExamination", "Plaque on 16, patient's gums sore"},
                      {"txtLips", "Dry"}, {"chkBleeding", "on"}, {"ddlReferenceHospital", "RH02"}},
                  New Dictionary(Of String, String) From {{"hidUBRExamImageData", "UpperBuccalRgtExam"}, {"hidLBRExamImageData", "LowerBuccalRgtExam"},
                      {"hidUPRExamImageData", "UpperpalatalRgtExam"}, {"hidULRExamImageData", "UpperLingualRgtExam"}})
        Dim entry As DataRow = S.Query("SELECT e.* FROM OpConsult o JOIN DentalGI g ON g.OPN_KEY = o.OPN_KEY JOIN DentalExamEntry e ON e.GI_SLNO = g.GI_SLNO WHERE o.VSC_SLNO = 'V0002'").Rows(0)
        ' The checked chkBleeding is saved as "Y", the unposted pocketing as "N", and the
        ' apostrophe is kept single.
        Assert.Equal({"Plaque on 16, patient's gums sore", "Dry", "Y", "N", "RH02"},
                     {entry("PCC_EXAMMINATION"), entry("IO_LIPS"), entry("P_BLEEDING"), entry("P_POCKETING"), entry("RH_CODE")})
    End Sub

    ''' <summary>btSave on the treatment-chart tab; the plan's quote is saved once, not doubled.</summary>
    <Fact>
    Public Sub SavesTheTreatmentChartAndPlanWithDrawings()
        SaveChart("Exam", ChartColumns("", Function(jaw, cell) jaw & "_" & cell), "DentalExam",
                  New Dictionary(Of String, String) From {{"hdnAreaSlNo", "7"}, {"TxtTreatmentplan", "Crown on 36 after the patient's consent"},
                      {"txtPreviousTreatmentPlan", "Scaling"}},
                  New Dictionary(Of String, String) From {{"hidUBRImageData", "UpperBuccalRgt"}, {"hidLBRImageData", "LowerBuccalRgt"},
                      {"hidUPRImageData", "UpperpalatalRgt"}, {"hidULRImageData", "UpperLingualRgt"}})
        Dim exam As DataRow = S.Query("SELECT e.* FROM OpConsult o JOIN DentalGI g ON g.OPN_KEY = o.OPN_KEY JOIN DentalExam e ON e.GI_SLNO = g.GI_SLNO WHERE o.VSC_SLNO = 'V0002'").Rows(0)
        Assert.Equal({"Crown on 36 after the patient's consent", "Scaling"}, {exam("PCC_TREATMENTPLAN"), exam("PCC_PREVTREATMENTPLAN")})
    End Sub

    ''' <summary>A visit date not in dd/MM/yyyy fails the save with its message, not with an error page.</summary>
    <Fact>
    Public Sub AnUnreadableVisitDateFailsTheSaveWithItsMessage()
        ' Swaps the page's visit date parameter for "3/2/2025", which is not dd/MM/yyyy.
        Dim url As String = S.PageUrl().Replace(PageServer.VisitDate, "3/2/2025")
        Dim html As String = S.Send(url, Nothing)
        Assert.Contains("ShowError('Error','Failed to Save Examination Entry');", S.PostBack(url, html, "btSave", New Dictionary(Of String, String) From {{"hidActiveMenu", "ExmEntry"}}))
        Assert.Contains("ShowError('Error','Failed to Save Examination Chart');", S.PostBack(url, html, "btSave", New Dictionary(Of String, String) From {{"hidActiveMenu", "Exam"}}))
    End Sub

    ''' <summary>A drawing the FTP server refuses is reported on each tab that saves one, not shown as saved.</summary>
    <Fact>
    Public Sub ADrawingTheFtpServerRefusesIsReported()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        ' Name prefix for the diagnosis entry fields posted on the third tab below.
        Dim footer As String = DiagnosisJobTests.Row(html)
        ' A wrong FTP password makes every upload fail. The finally block restores it and removes
        ' any K00.0 row, since the database is shared with later tests.
        S.Query("UPDATE HospitalSettings SET FTP_PASSWORD = 'changed'")
        Try
            ' One post per tab that saves a drawing: treatment chart, exam entry and diagnosis.
            For Each posted In {New Dictionary(Of String, String) From {{"hidActiveMenu", "Exam"}, {"hidUBRImageData", DataUrl("UpperBuccalRgt")}},
                                New Dictionary(Of String, String) From {{"hidActiveMenu", "ExmEntry"}, {"hidUBRExamImageData", DataUrl("UpperBuccalRgtExam")}},
                                New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}, {"hidImgDiagnosis", DataUrl("Teeth")}, {"hidDiagToothNo", "18"},
                                    {footer & "$txtICD", "K00.0"}, {footer & "$txtDiagnosis", "Anodontia"}, {footer & "$txtIcdVersion", "ICD10"}}}
                Dim result As String = S.PostBack(S.PageUrl(), html, "btSave", posted)
                Assert.Contains("ShowError('Warning','Image could not be saved.');", result)
                ' A failed upload must not be followed by the success reload.
                Assert.DoesNotContain("PageReload()", result)
            Next
        Finally
            S.Query("UPDATE HospitalSettings SET FTP_PASSWORD = 'dental'; DELETE FROM DentalDiagnosis WHERE ICD_CODE = 'K00.0'")
        End Try
    End Sub

    ''' <summary>btnLoadPreviousData per tab; the drawings come from the FTP server when there, else the blank charts.</summary>
    <Fact>
    Public Sub LoadsTheEarlierVisitsDataForEachTab()
        ' V0001's charts, and on the FTP server only its upper buccal drawings.
        S.Query("INSERT INTO ExamEntryDentalExam (GI_SLNO, PCN_UBUCEXAM_RPOC1) VALUES (1, 6); INSERT INTO DentalExam (GI_SLNO, PCC_TREATMENTPLAN) VALUES (1, 'Root canal on 36')")
        ' The lips text holds "<" and "&" to check that the summary HTML-encodes it.
        S.Query("UPDATE DentalExamEntry SET IO_LIPS = 'Ulcer <3 mm & red' WHERE GI_SLNO = 1")
        ' Only the upper buccal drawings exist for key 1, so the other charts must fall back to
        ' blank images.
        Directory.CreateDirectory(Path.GetDirectoryName(FtpFile(1, "x")))
        File.WriteAllText(FtpFile(1, "P0001-UpperBuccalRgtExam.png"), "earlier exam drawing")
        File.WriteAllText(FtpFile(1, "P0001-UpperBuccalRgt.png"), "earlier treatment drawing")
        Try
            Dim html As String = S.Send(S.PageUrl(), Nothing)
            ' Every tab loads from the same first page, so each post is independent of the others.
            Dim loadPrevious = Function(menu As String) S.PostBack(S.PageUrl(), html, "btnLoadPreviousData", New Dictionary(Of String, String) From {{"hidActiveMenu", menu}})
            ' The server exposes the FTP folder under /DentalImages, so the summary can link the
            ' drawings directly.
            Dim web As String = S.BaseUrl & "/DentalImages/PatientDocs/P0001/Dental/1/"

            Dim order As String = loadPrevious("Order")
            Assert.Matches("id=""divDentalOrderSummary""[^>]*>.*06/01/2025.*Resin-based composite, one surface, posterior.*D2391", order)
            Dim diagnosis As String = loadPrevious("Diagnosis")
            Assert.Matches("id=""divDiagnosisSummary""[^>]*>.*06/01/2025.*K02\.1.*Caries of dentine.*Principal", diagnosis)

            Dim entry As String = loadPrevious("ExmEntry")
            Assert.Matches("id=""divExmEntrySummary""[^>]*>.*06/01/2025.*Deep caries on 36", entry)
            Assert.Contains("<b>Lips: </b>Ulcer &lt;3 mm &amp; red<br/>", entry)
            Assert.Contains("id='imgPrevUpperBuccalRgtExam' src='" & web & "P0001-UpperBuccalRgtExam.png'", entry)
            ' A drawing missing on the FTP server falls back to a blank chart under
            ' Documents/Temp.
            Assert.Contains("id='imgPrevLowerBuccalRgtExam' src='../Documents/Temp/LowerBuccalRight.png'", entry)
            ' The linked URL really serves the FTP file's content.
            Assert.Equal("earlier exam drawing", S.Send(web & "P0001-UpperBuccalRgtExam.png", Nothing))

            Dim treatment As String = loadPrevious("Exam")
            Assert.Matches("id=""divTreatmentSummary""[^>]*>.*06/01/2025.*Root canal on 36", treatment)
            Assert.Contains("id='imgPrevUpperBuccalRgt' src='" & web & "P0001-UpperBuccalRgt.png'", treatment)
            Assert.Contains("id='imgPrevUpperLingualRgt' src='../Documents/Temp/LowerLingual.png'", treatment)

            ' Only earlier visits: the current visit's own records never show.
            Assert.All({order, diagnosis, entry, treatment}, Sub(r) Assert.DoesNotContain("id='hdnVisitSlNo' value='V0002'", r))
        Finally
            ' Restores V0001's seeded state and deletes the files for the tests that follow.
            S.Query("DELETE FROM ExamEntryDentalExam WHERE GI_SLNO = 1; DELETE FROM DentalExam WHERE GI_SLNO = 1; UPDATE DentalExamEntry SET IO_LIPS = 'Normal' WHERE GI_SLNO = 1")
            File.Delete(FtpFile(1, "P0001-UpperBuccalRgtExam.png"))
            File.Delete(FtpFile(1, "P0001-UpperBuccalRgt.png"))
        End Try
    End Sub

    ''' <summary>btDeleteTempImg removes the patient's order and exam drawings only.</summary>
    <Fact>
    Public Sub DiscardsThePatientsTemporaryImages()
        Dim temp As String = Path.Combine(S.RunDir, "www", "Documents", "Temp")
        ' Nine "P0001-" names are discarded. The kept ones differ by prefix pattern, by patient,
        ' or by having no patient prefix.
        Dim discarded = {"Teeth", "UpperBuccalRgt", "UpperLingualRgt", "UpperpalatalRgt", "LowerBuccalRgt",
                         "UpperBuccalRgtExam", "UpperLingualRgtExam", "UpperpalatalRgtExam", "LowerBuccalRgtExam"}.Select(Function(n) "P0001-" & n & ".png").ToArray()
        Dim kept = {"P0001Diagnosis-Teeth.png", "P0002-Teeth.png", "UpperBuccal.png"}
        For Each name In discarded.Concat(kept)
            File.WriteAllText(Path.Combine(temp, name), name)
        Next
        Try
            S.PostBack(S.PageUrl(), S.Send(S.PageUrl(), Nothing), "btDeleteTempImg")
            Assert.All(discarded, Sub(name) Assert.False(File.Exists(Path.Combine(temp, name)), name))
            Assert.All(kept, Sub(name) Assert.True(File.Exists(Path.Combine(temp, name)), name))
        Finally
            For Each name In discarded.Concat(kept)
                File.Delete(Path.Combine(temp, name))
            Next
        End Try
    End Sub
End Class
