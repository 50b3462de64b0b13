Imports System.Data.SqlClient
Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Data
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.IO
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Web
Imports System.Media
Imports System.Web.UI.Page
Imports System.Net.Mail
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.SessionState
Imports System.Runtime.CompilerServices

Partial Class EMR_DentalOrdering

    Inherits System.Web.UI.Page
    ''' <summary>
    ''' Builds an HTML summary of exam entries from this patient's earlier visits with the requested
    ''' doctor and puts it into divExmEntrySummary. Visits come from GetDentalOpVisits and are
    ''' filtered by hdnOpnKey. For each visit kept, the method appends a header, text sections read
    ''' from GetDentalExamEntry and a four-panel chart read from GetExamEntryDentalExam. A visit
    ''' that yields neither text nor chart adds nothing. Errors are logged and not rethrown.
    ''' </summary>
    Protected Sub LoadPreviousExamEntries()
        ' objdb is used only to format the visit date in each header.
        Dim objdb As New ClassDbFunctions
        Dim _bll As New DentalOrderingBLL
        ' dt is reused. It first holds the visit's exam entry row and is then overwritten with the
        ' chart row, so the text sections must be fully built before the chart query runs.
        Dim dt As New DataTable
        Dim dtVisit As New DataTable
        ' ivar indexes the visit rows and drives every per-visit lookup below.
        Dim ivar As Integer
        Try
            ' Request lookups by name are case-insensitive, so the pt_no, Pt_no and pt_No
            ' spellings used in this method all read the same value.
            dtVisit = _bll.GetDentalOpVisits(Request("pt_no"), Request("DoCode"))

            ' With no visits, the Else at the end hides the panel without building anything.
            If dtVisit.Rows.Count > 0 Then
                ' htmlExmEntrySummary collects every kept visit block. htmlEntry holds the current
                ' visit's header and wrapper, and htmlVisitEntrySummary holds that visit's body.
                ' The last two are empty at the start of each pass, because both are cleared
                ' whenever a visit ends.
                Dim htmlExmEntrySummary As String = ""
                Dim htmlEntry As String = ""
                Dim htmlVisitEntrySummary As String = ""
                ' These hold the image sources for the four chart panels. They are reassigned only
                ' when a visit has chart data and are read only in that same pass.
                Dim PrevUpperBucal_P As String = ""
                Dim PrevLowerBuccal_P As String = ""
                Dim PrevUpperpalatal_P As String = ""
                Dim PrevUpperLingual_P As String = ""


                ' Visits are processed in the order GetDentalOpVisits returns them, and their
                ' blocks are appended in that order.
                For ivar = 0 To dtVisit.Rows.Count - 1
                    ' hdnOpnKey.Value is a string compared with numbers through implicit
                    ' conversion. A non-numeric value throws, and the Catch logs it, leaving the
                    ' panels unchanged. A value of 0 disables the filter, so every visit is
                    ' summarised.
                    If hdnOpnKey.Value <> 0 Then
                        ' Only visits with an OPN_KEY below the current one are kept. Example:
                        ' with hdnOpnKey "120" and numeric keys 100, 120 and 130, only visit 100
                        ' is summarised.
                        If hdnOpnKey.Value <= dtVisit.Rows(ivar)("OPN_KEY") Then
                            Continue For
                        End If
                    End If

                    ' The wrapper div opened here is closed only when the visit has a body to
                    ' show. Otherwise the whole header is discarded.
                    htmlEntry = "<div style='border:1px solid; border-color:rgb(204, 204, 204);margin-bottom: 8px;'>"
                    htmlEntry += "<h4><div>"
                    ' Besides the formatted date, this span carries hidden inputs with the visit's
                    ' OPN_KEY and VisitSlNo. The ids are fixed strings, so every visit block
                    ' carries inputs with the same ids.
                    htmlEntry &= "<span style='padding-right:50px'>" & objdb.GetDateString(dtVisit.Rows(ivar)("VISITDATE"), "dd/MM/yyyy") & " <input type='hidden' id='hdnVisitKey' value='" & dtVisit.Rows(ivar)("OPN_KEY") & "'/><input type='hidden' id='hdnVisitSlNo' value='" & dtVisit.Rows(ivar)("VisitSlNo") & "'/> </span> "
                    ' The doctor line joins SalutAlieas and DOCTOR with a space and adds a hidden
                    ' input holding the row's DoCode.
                    htmlEntry &= "<span style='padding-left:50px'>" & dtVisit.Rows(ivar)("SalutAlieas") & " " & dtVisit.Rows(ivar)("DOCTOR") & "<input type='hidden' id='hdnDocCode' value='" & dtVisit.Rows(ivar)("DoCode") & "' ></span> "
                    ' Closing tags run in reverse order of opening: the inner div first, then the
                    ' h4 opened with it.
                    htmlEntry += "</div></h4>"

                    ' The exam entry is looked up by patient, VisitSlNo, DoCode and OPN_KEY from
                    ' the visit row. Only its first row is read below.
                    dt = _bll.GetDentalExamEntry(Request("Pt_no"), dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"), dtVisit.Rows(ivar)("OPN_KEY"))
                    ' An empty result skips every text section, leaving htmlVisitEntrySummary
                    ' empty so far.
                    If dt.Rows.Count > 0 Then
                        ' This section assigns rather than appends. That is harmless because
                        ' htmlVisitEntrySummary is empty here, but it must stay the first section
                        ' while that assignment remains.
                        If IsDBNull(dt.Rows(0)("PCC_EXAMMINATION")) = False Then
                            ' Each section heading is a SubText div followed by a break.
                            htmlVisitEntrySummary = "<div class='SubText'> Examination </div><br/>"
                            ' Inside this branch PCC_EXAMMINATION is never null, so the IIf always
                            ' takes the encoded value. The trailing break is appended either way.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PCC_EXAMMINATION")) = True, "", HttpUtility.HtmlEncode(dt.Rows(0)("PCC_EXAMMINATION").ToString())) & "<br/>"
                        End If

                        ' The section shows if either the referral hospital code or the
                        ' previous-examination remarks is present. Each line inside is then added
                        ' only for a non-null field.
                        If IsDBNull(dt.Rows(0)("RH_CODE")) = False Or IsDBNull(dt.Rows(0)("PCC_PREVEXAMINREMARKS")) = False Then
                            htmlVisitEntrySummary += "<div class='SubText'> Previous Examination </div><br/>"
                            ' IIf evaluates both branches before choosing. LoadRefHospital is
                            ' therefore called even when RH_CODE is null, with DBNull converted to
                            ' an empty string, and its result is discarded in that case.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("RH_CODE")) = True, "", "<b>Ref. Hospital: </b>" + LoadRefHospital(dt.Rows(0)("RH_CODE").ToString) + "<br/>")
                            ' Here the trailing break sits outside the IIf, so it is appended even
                            ' when the remarks are null.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PCC_PREVEXAMINREMARKS")) = True, "", "<b>Previous Examination: </b><br/>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCC_PREVEXAMINREMARKS").ToString())) & "<br/>"
                        End If

                        ' Flag columns are compared as text after ToString, and DBNull converts to
                        ' an empty string. A null flag therefore counts as not set, and only the
                        ' exact value "Y" counts. LYM_OTH opens the section merely by being
                        ' non-null.
                        If (dt.Rows(0)("LYM_SYMM").ToString() = "Y" Or dt.Rows(0)("LYM_SWEL").ToString() = "Y" Or dt.Rows(0)("LYM_PAIN").ToString() = "Y" Or IsDBNull(dt.Rows(0)("LYM_OTH")) = False) Then
                            ' The heading is added once per visit and is followed by the flag line
                            ' and the other-details line.
                            htmlVisitEntrySummary += "<div class='SubText'> Extra Oral Exam </div><br/>"
                            ' Flags are joined in a fixed order. The bold label belongs to the
                            ' LYM_SYMM branch, so when only LYM_SWEL or LYM_PAIN is "Y", the line
                            ' begins with that word and has no label.
                            htmlVisitEntrySummary &= IIf(dt.Rows(0)("LYM_SYMM").ToString() = "Y", "<b>Lymph Nodes: </b> A Symmmetries,", "") & IIf(dt.Rows(0)("LYM_SWEL").ToString() = "Y", " Swelling,", "") & IIf(dt.Rows(0)("LYM_PAIN").ToString() = "Y", " Pain", "") & "<br/>"
                            ' The other-details text is HTML-encoded, and a break follows it even
                            ' when LYM_OTH is null.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("LYM_OTH")) = True, "", "<b>Other details: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("LYM_OTH").ToString())) & "<br/>"
                        End If

                        ' Any non-null intra-oral field opens the section. Or evaluates every
                        ' test, which has no cost beyond the checks because IsDBNull has no side
                        ' effects.
                        If IsDBNull(dt.Rows(0)("IO_LIPS")) = False Or IsDBNull(dt.Rows(0)("IO_CHEEKS")) = False Or IsDBNull(dt.Rows(0)("IO_TONQUE")) = False Or IsDBNull(dt.Rows(0)("IO_PHARYNX")) = False Or IsDBNull(dt.Rows(0)("IO_FOM")) = False Or IsDBNull(dt.Rows(0)("IO_OTHERS")) = False Then
                            htmlVisitEntrySummary += "<div class='SubText'> Intra Oral Exam </div><br/>"
                            ' Each of these fields adds its own labelled, encoded line with the
                            ' break inside the IIf, so a null field leaves no blank line. The last
                            ' field differs, because its break is outside the IIf.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_LIPS")) = True, "", "<b>Lips: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_LIPS").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_CHEEKS")) = True, "", "<b>Cheeks: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_CHEEKS").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_TONQUE")) = True, "", "<b>Tongue: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_TONQUE").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_PHARYNX")) = True, "", "<b>Pharynx: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_PHARYNX").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_FOM")) = True, "", "<b>FOM: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_FOM").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("IO_OTHERS")) = True, "", "<b>Other details: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("IO_OTHERS").ToString())) & "<br/>"
                        End If

                        ' Same pattern for the periodontal screening block: any one of six
                        ' non-null fields opens it, and each non-null field adds a labelled,
                        ' encoded line.
                        If IsDBNull(dt.Rows(0)("GST_ENTRY")) = False Or IsDBNull(dt.Rows(0)("PS_COLOR")) = False Or IsDBNull(dt.Rows(0)("PS_MARGINS")) = False Or IsDBNull(dt.Rows(0)("PS_PAPILLAE")) = False Or IsDBNull(dt.Rows(0)("PS_CONSISTANCY")) = False Or IsDBNull(dt.Rows(0)("PS_ARCHI")) = False Then
                            htmlVisitEntrySummary += "<div class='SubText'> PerioDontal Screening </div><br/>"
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("GST_ENTRY")) = True, "", "<b>Gingival Soft Tissue: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("GST_ENTRY").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PS_COLOR")) = True, "", "<b>Color: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("PS_COLOR").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PS_MARGINS")) = True, "", "<b>Margins: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("PS_MARGINS").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PS_PAPILLAE")) = True, "", "<b>Papillae: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("PS_PAPILLAE").ToString()) & "<br/>")
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PS_CONSISTANCY")) = True, "", "<b>Consistency: </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("PS_CONSISTANCY").ToString()) & "<br/>")
                            ' The break after PS_ARCHI is outside the IIf, so this block always
                            ' ends with a break.
                            htmlVisitEntrySummary &= IIf(IsDBNull(dt.Rows(0)("PS_ARCHI")) = True, "", "<b>Architecture </b>" & HttpUtility.HtmlEncode(dt.Rows(0)("PS_ARCHI").ToString())) & "<br/>"
                        End If

                        ' Same flag rule as the extra-oral section: only "Y" counts, and null
                        ' reads as empty.
                        If (dt.Rows(0)("P_BLEEDING").ToString() = "Y" Or dt.Rows(0)("P_SUPRESSION").ToString() = "Y" Or dt.Rows(0)("P_POCKETING").ToString() = "Y") Then
                            htmlVisitEntrySummary += "<div class='SubText'> Probing </div><br/>"
                            ' Flags are joined with leading commas. Example: P_BLEEDING "Y",
                            ' P_SUPRESSION "N" and P_POCKETING "Y" give the bold label, "
                            ' Bleeding" and ", Pocketing" on one line. The label is attached to
                            ' the bleeding branch, so it appears only when that flag is "Y".
                            htmlVisitEntrySummary &= IIf(dt.Rows(0)("P_BLEEDING").ToString() = "Y", "<b>Lymph Nodes: </b> Bleeding", "") & IIf(dt.Rows(0)("P_SUPRESSION").ToString() = "Y", ", Supression", "") & IIf(dt.Rows(0)("P_POCKETING").ToString() = "Y", ", Pocketing", "") & "<br/>"
                        End If
                        ' Two extra breaks separate the text sections from the chart. They are
                        ' added only when some section produced output, and they stay part of the
                        ' body even if no chart follows.
                        If htmlVisitEntrySummary <> "" Then
                            htmlVisitEntrySummary += "<br/><br/>"
                        End If
                    End If


                    ' dt now holds the chart row, replacing the exam entry row. Only its first row
                    ' is read.
                    dt = _bll.GetExamEntryDentalExam(Request("Pt_no"), dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"), dtVisit.Rows(ivar)("OPN_KEY"))

                    ' With no chart row there is no chart markup, though the text sections still
                    ' count toward keeping the visit.
                    If dt.Rows.Count > 0 Then

                        ' Each panel's image source comes from LoadPrevExamImages. It receives a
                        ' file name made of the patient number and a fixed suffix, a short code,
                        ' and the visit's VisitSlNo and DoCode. The return value goes into the img
                        ' src attribute as is.
                        PrevUpperBucal_P = LoadPrevExamImages(Request("pt_No") + "-UpperBuccalRgtExam.png", "UBR", dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"))
                        ' The four calls run for every visit with chart data, one per panel, each
                        ' with its own suffix and code.
                        PrevLowerBuccal_P = LoadPrevExamImages(Request("pt_No") + "-LowerBuccalRgtExam.png", "LBR", dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"))
                        PrevUpperpalatal_P = LoadPrevExamImages(Request("pt_No") + "-UpperpalatalRgtExam.png", "UPR", dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"))
                        PrevUpperLingual_P = LoadPrevExamImages(Request("pt_No") + "-UpperLingualRgtExam.png", "LLR", dtVisit.Rows(ivar)("VisitSlNo"), dtVisit.Rows(ivar)("DoCode"))

                        ' This container wraps all four panels and is closed after the fourth. The
                        ' clearing div after it ends the floats.
                        htmlVisitEntrySummary += "<div id='divExmEntryChartValues' style=''>"

                        ' Panels are laid out two per row, each 49.5% wide, one floated left and
                        ' one floated right.
                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: left;'>"

                        htmlVisitEntrySummary += "<img style='width: 100%; height: 100%; width: 100%; z-index: 24;' id='imgPrevUpperBuccalRgtExam' src='" + PrevUpperBucal_P + "'>"

                        htmlVisitEntrySummary += "<div>"
                        ' The table has no classes. Its column widths come only from the 2% width
                        ' set on each header cell.
                        htmlVisitEntrySummary += "<table>"
                        ' The header row has a blank label column, tooth numbers 8 down to 1, a
                        ' blank separator, then 1 up to 8, making 18 cells. Every data row below
                        ' must keep that count and order.
                        htmlVisitEntrySummary += "<tr style='font-weight: bold;'>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        ' This is the empty separator column between the two runs of tooth
                        ' numbers. Each data row matches it with an empty cell.
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        ' The Poc row reads the R columns from 8 down to 1, then the L columns
                        ' from 1 up to 8, so R values sit under the first run of numbers and L
                        ' values under the second. Each value is HTML-encoded, and a null column
                        ' shows as an empty cell.
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Poc</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RPOC1").ToString()) & "</td>"
                        ' This blank cell lines up with the header's separator column, between the
                        ' R and L runs.
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LPOC8").ToString()) & "</td>"
                        ' The Poc row ends with 18 cells: the label, 8 R values, the separator and
                        ' 8 L values.
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        ' The Rec row follows the same 8..1, gap, 1..8 order, using the REC
                        ' columns of the same group.
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Rec</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_RREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCEXAM_LREC8").ToString()) & "</td>"
                        ' The buccal panels stop after Rec. Only the third and fourth panels have
                        ' a Mob row.
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "</table>"
                        ' Closes the div around the table. The next line closes the panel itself.
                        htmlVisitEntrySummary += "</div>"

                        ' Closes the first panel. The second panel repeats the same layout with
                        ' the PCN_LBUCEXAM columns.
                        htmlVisitEntrySummary += "</div>"

                        ' Floated right, so this panel shares the first row with the one above.
                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: right;'>"
                        htmlVisitEntrySummary += "<img style='width: 100%; height: 100%; width: 100%; z-index: 24;' id='imgPrevLowerBuccalRgtExam' src='" + PrevLowerBuccal_P + "'>"

                        htmlVisitEntrySummary += "<div >"
                        htmlVisitEntrySummary += "<table>"
                        htmlVisitEntrySummary += "<tr style='font-weight: bold;'>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Poc</td>"
                        ' Same column order as the first panel's Poc row, but drawn from the
                        ' LBUCEXAM group.
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        ' The Rec row for the second panel, in the same order as its Poc row.
                        htmlVisitEntrySummary += "<tr>"
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Rec</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_RREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LBUCEXAM_LREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "</table>"
                        htmlVisitEntrySummary += "</div>"
                        ' Ends the first row of panels.
                        htmlVisitEntrySummary += "</div>"


                        ' These two empty floated divs, one per float side, add vertical space
                        ' between the first and second pairs of panels.
                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: left;'><br><br></div>"

                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: right;'><br><br></div>"


                        ' The third panel starts a new row. Its table has three data rows, adding
                        ' Mob after Poc and Rec.
                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: left;'>"
                        htmlVisitEntrySummary += "<img style='width: 100%; height: 100%; width: 100%; z-index: 24;' id='imgPrevUpperpalatalRgtExam' src='" + PrevUpperpalatal_P + "'>"

                        ' Same 18-cell header as the buccal panels.
                        htmlVisitEntrySummary += "<div>"
                        htmlVisitEntrySummary += "<table>"
                        htmlVisitEntrySummary += "<tr style='font-weight: bold;'>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Poc</td>"
                        ' Poc and Rec values come from the UPALEXAM group in the same 8..1, gap,
                        ' 1..8 order.
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        ' The Rec row of the third panel.
                        htmlVisitEntrySummary += "<tr>"
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Rec</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_RREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UPALEXAM_LREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        ' The Mob row reads a separate UBUCPALEXAM group of columns, with the same
                        ' cell order as the other rows.
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Mob</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_RMOB1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_UBUCPALEXAM_LMOB8").ToString()) & "</td>"
                        ' The third panel's table ends after its three data rows.
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "</table>"
                        htmlVisitEntrySummary += "</div>"
                        htmlVisitEntrySummary += "</div>"


                        ' The fourth panel, floated right beside the third. Like the third, its
                        ' table has Poc, Rec and Mob rows.
                        htmlVisitEntrySummary += "<div style='width: 49.5%; float: right;'>"
                        htmlVisitEntrySummary += "<img style='width: 100%; height: 100%; width: 100%; z-index: 24;' id='imgPrevUpperLingualRgtExam' src='" + PrevUpperLingual_P + "'>"

                        ' Same header layout again. A change to the tooth numbering must be made
                        ' in all four copies.
                        htmlVisitEntrySummary += "<div>"
                        htmlVisitEntrySummary += "<table>"
                        htmlVisitEntrySummary += "<tr style='font-weight: bold;'>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>&nbsp;</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>1</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>2</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>3</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>4</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>5</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>6</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>7</td>"
                        htmlVisitEntrySummary += "<td style='width: 2%;'>8</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Poc</td>"
                        ' Poc values here, and Rec values below, come from the LLINGEXAM group.
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LPOC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        ' The Rec row of the fourth panel.
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Rec</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_RREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGEXAM_LREC8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "<tr>"
                        ' The Mob row here reads the LLINGBUCEXAM group.
                        htmlVisitEntrySummary += "<td style='font-weight: bold;'>Mob</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB8").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_RMOB1").ToString()) & "</td>"
                        htmlVisitEntrySummary += "<td>&nbsp;</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB1").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB2").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB3").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB4").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB5").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB6").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB7").ToString()) & "</td>"
                        htmlVisitEntrySummary &= "<td>" & HttpUtility.HtmlEncode(dt.Rows(0)("PCN_LLINGBUCEXAM_LMOB8").ToString()) & "</td>"
                        htmlVisitEntrySummary += "</tr>"
                        htmlVisitEntrySummary += "</table>"
                        htmlVisitEntrySummary += "</div>"
                        htmlVisitEntrySummary += "</div>"

                        ' Closes the divExmEntryChartValues container opened before the first
                        ' panel.
                        htmlVisitEntrySummary += "</div>"

                        ' Clears both floats so that the visit's closing div encloses the full
                        ' height of the panels.
                        htmlVisitEntrySummary += "<div style='clear:both;'></div>"
                    End If


                    ' A visit is kept only if the text sections or the chart produced markup. The
                    ' header is then closed and appended, and both buffers are reset so the next
                    ' visit starts empty.
                    If htmlVisitEntrySummary <> "" Then
                        ' The body goes inside the wrapper div opened with the header, and the
                        ' next line ends that wrapper.
                        htmlEntry += htmlVisitEntrySummary
                        htmlEntry += "</div>"
                        htmlExmEntrySummary += htmlEntry
                        htmlEntry = ""
                        htmlVisitEntrySummary = ""
                    Else
                        ' Neither query gave anything to show, so the header built for this visit
                        ' is dropped.
                        htmlEntry = ""

                    End If

                Next
                ' The panel is shown only when at least one kept visit produced a block.
                If htmlExmEntrySummary = "" Then
                    ' This also covers visits that exist but were all filtered out or had no data.
                    ' In that case divExmEntrySummary keeps its previous contents.
                    divPreviousExamEntries.Visible = False
                Else
                    divPreviousExamEntries.Visible = True
                    ' The built markup replaces whatever divExmEntrySummary held before rather
                    ' than adding to it.
                    divExmEntrySummary.InnerHtml = htmlExmEntrySummary
                    divExmEntrySummary.Visible = True

                    ' This method only ever sets the counter to "1" and never clears it.
                    hdnPrevExmLoadCounter.Value = "1"

                    ' Switches the toggle image to the minus icon through client script, so it
                    ' matches the summary now shown.
                    RunScript("$('#imgExamEntriesShow').attr('src', '../img/MinusSmall.png');", False)

                End If
            Else
                ' There are no visits at all for this patient and doctor, so there is nothing
                ' earlier to show.
                divPreviousExamEntries.Visible = False
            End If

        Catch ex As Exception
            ' Failures anywhere above, including conversion errors from hdnOpnKey or the row
            ' values, are logged with the method name and request URL and then swallowed. The
            ' panels keep whatever visibility and markup they had at that point.
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
End Class
