' Fills the dental exam entry chart on the page from stored data. One call to
' DentalOrderingBLL.GetExamEntryDentalExam returns a table whose first row holds every chart
' value; the call is keyed by the Pt_no, VisitNo and DoCode request values and by the numeric
' value in hdnOpnKey. GetDentalExamEntryCanvasValues copies the GI_SLNO column into hidGISlno,
' then copies 160 chart columns into page controls, eight numbered positions in each of twenty
' right and left groups. The page controls are the only shared state, so hdnOpnKey must already
' hold its value when the method runs, and when no row comes back the controls keep what they
' held. Every failure is logged through GenFunction.AddToLogFile and is not raised to the caller.
Imports Cylaza.Sysatro.CAS.Domain.Document
Imports Cylaza.Sysatro.CAS.Domain.Master
Imports System.IO
Imports System.Web.UI
Imports Cylaza.Sysatro.CAS.Domain.DischargeSummary
Imports System.Web.UI.WebControls
Imports System.Web
Imports System.Web.Services
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.Script.Services
Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "PRIVATE METHODS"

#Region "Methods to Binding Dropdown"


#Region "Methods in Tabs Dental Exam"

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is the Value of each chart control.
    ''' Its inputs come from the request and from hdnOpnKey, so it depends on page state, not
    ''' parameters. Only row 0 is read, and any further rows are ignored.
    ''' </summary>
    Private Sub GetDentalExamEntryCanvasValues()
        ' Built up front but used only in the Catch block for logging.
        Dim objGenFunctions As New GenFunction
        ' A local instance for each call, so nothing from the data layer object outlives this
        ' method.
        Dim objDentalOrderingBLL = New DentalOrderingBLL()
        ' This empty table is replaced by the BLL result on the next assignment. If that call
        ' returns Nothing, the Rows access below throws and the exception is logged.
        Dim dtblDentalExamValues As New DataTable()
        Try
            ' CLng converts the hidden field's text to Long. Empty or non-numeric text throws
            ' before the query runs, which lands in the Catch and leaves every control as it was.
            ' Request(...) searches the query string, form, cookies and server variables in turn,
            ' so the three keys can come from any of them.
            dtblDentalExamValues = objDentalOrderingBLL.GetExamEntryDentalExam(Request("Pt_no"), Request("VisitNo"), Request("DoCode"), CLng(hdnOpnKey.Value))
            ' An empty table skips every assignment silently, so when nothing is stored the
            ' controls keep their markup or earlier values.
            If dtblDentalExamValues.Rows.Count > 0 Then
                ' Set first, so it is filled even if a later column fails. It carries the row's
                ' GI_SLNO value back with the page, separate from the chart values.
                hidGISlno.Value = dtblDentalExamValues.Rows(0)("GI_SLNO")
                ' Each block below maps one column family to eight controls whose trailing digit
                ' matches the column's digit, e.g. PCN_UBUCEXAM_RPOC3 goes to UBRPocR3Exam. A
                ' missing column name or a failing conversion throws partway through the sequence.
                ' Controls set before it keep their new values, later ones keep their old values,
                ' and nothing is reverted.
                UBRPocR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC1")
                UBRPocR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC2")
                UBRPocR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC3")
                UBRPocR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC4")
                UBRPocR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC5")
                UBRPocR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC6")
                UBRPocR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC7")
                UBRPocR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RPOC8")

                ' The LPOC columns of the same family fill the UBRPocL controls. The control
                ' prefix stays UBRPoc for both sides, and only the R or L before the digit tells
                ' them apart.
                UBRPocL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC1")
                UBRPocL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC2")
                UBRPocL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC3")
                UBRPocL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC4")
                UBRPocL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC5")
                UBRPocL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC6")
                UBRPocL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC7")
                UBRPocL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LPOC8")

                ' Same eight-position pattern for the RREC columns of the UBUCEXAM family.
                UBRRecR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC1")
                UBRRecR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC2")
                UBRRecR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC3")
                UBRRecR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC4")
                UBRRecR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC5")
                UBRRecR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC6")
                UBRRecR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC7")
                UBRRecR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_RREC8")

                ' With this block the UBUCEXAM family is complete: 32 controls in four sets of
                ' eight.
                UBRRecL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC1")
                UBRRecL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC2")
                UBRRecL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC3")
                UBRRecL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC4")
                UBRRecL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC5")
                UBRRecL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC6")
                UBRRecL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC7")
                UBRRecL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCEXAM_LREC8")

                ' LBUCEXAM columns fill the LBR controls in the same order as above: RPOC, LPOC,
                ' RREC, then LREC.
                LBRPocR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC1")
                LBRPocR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC2")
                LBRPocR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC3")
                LBRPocR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC4")
                LBRPocR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC5")
                LBRPocR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC6")
                LBRPocR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC7")
                LBRPocR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RPOC8")

                ' LPOC1 to LPOC8 pair with LBRPocL1Exam to LBRPocL8Exam.
                LBRPocL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC1")
                LBRPocL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC2")
                LBRPocL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC3")
                LBRPocL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC4")
                LBRPocL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC5")
                LBRPocL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC6")
                LBRPocL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC7")
                LBRPocL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LPOC8")

                ' If a failure happens in this block, say at RREC5, LBRRecR1 to R4 are already
                ' updated and R5 onward stay unchanged.
                LBRRecR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC1")
                LBRRecR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC2")
                LBRRecR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC3")
                LBRRecR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC4")
                LBRRecR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC5")
                LBRRecR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC6")
                LBRRecR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC7")
                LBRRecR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_RREC8")

                ' Closes the LBUCEXAM family at 32 controls, mirroring the upper set.
                LBRRecL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC1")
                LBRRecL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC2")
                LBRRecL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC3")
                LBRRecL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC4")
                LBRRecL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC5")
                LBRRecL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC6")
                LBRRecL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC7")
                LBRRecL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LBUCEXAM_LREC8")

                ' UPALEXAM columns fill the UPR controls, again in the order RPOC, LPOC, RREC,
                ' then LREC.
                UPRPocR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC1")
                UPRPocR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC2")
                UPRPocR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC3")
                UPRPocR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC4")
                UPRPocR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC5")
                UPRPocR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC6")
                UPRPocR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC7")
                UPRPocR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RPOC8")

                ' Left-side positions 1 to 8 of the UPALEXAM pocket columns.
                UPRPocL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC1")
                UPRPocL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC2")
                UPRPocL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC3")
                UPRPocL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC4")
                UPRPocL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC5")
                UPRPocL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC6")
                UPRPocL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC7")
                UPRPocL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LPOC8")

                ' Right-side REC columns of UPALEXAM, digit for digit with UPRRecR1Exam to
                ' UPRRecR8Exam.
                UPRRecR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC1")
                UPRRecR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC2")
                UPRRecR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC3")
                UPRRecR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC4")
                UPRRecR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC5")
                UPRRecR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC6")
                UPRRecR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC7")
                UPRRecR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_RREC8")

                ' Left-side REC columns; after this block the four UPALEXAM sets are filled.
                UPRRecL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC1")
                UPRRecL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC2")
                UPRRecL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC3")
                UPRRecL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC4")
                UPRRecL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC5")
                UPRRecL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC6")
                UPRRecL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC7")
                UPRRecL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UPALEXAM_LREC8")

                ' The mobility values do not come from the UPALEXAM family. The RMOB and LMOB
                ' columns carry the UBUCPALEXAM prefix, yet they fill controls named UPRMob, so
                ' renaming either side must keep this pairing.
                UPRMobR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB1")
                UPRMobR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB2")
                UPRMobR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB3")
                UPRMobR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB4")
                UPRMobR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB5")
                UPRMobR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB6")
                UPRMobR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB7")
                UPRMobR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_RMOB8")

                ' LMOB1 to LMOB8 pair with UPRMobL1Exam to UPRMobL8Exam under the same combined
                ' prefix.
                UPRMobL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB1")
                UPRMobL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB2")
                UPRMobL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB3")
                UPRMobL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB4")
                UPRMobL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB5")
                UPRMobL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB6")
                UPRMobL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB7")
                UPRMobL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_UBUCPALEXAM_LMOB8")

                ' LLINGEXAM columns fill the LLR controls with the usual POC and REC, right and
                ' left pattern.
                LLRPocR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC1")
                LLRPocR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC2")
                LLRPocR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC3")
                LLRPocR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC4")
                LLRPocR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC5")
                LLRPocR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC6")
                LLRPocR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC7")
                LLRPocR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RPOC8")

                ' Left-side pocket positions of LLINGEXAM.
                LLRPocL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC1")
                LLRPocL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC2")
                LLRPocL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC3")
                LLRPocL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC4")
                LLRPocL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC5")
                LLRPocL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC6")
                LLRPocL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC7")
                LLRPocL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LPOC8")

                ' Right-side REC positions of LLINGEXAM.
                LLRRecR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC1")
                LLRRecR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC2")
                LLRRecR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC3")
                LLRRecR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC4")
                LLRRecR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC5")
                LLRRecR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC6")
                LLRRecR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC7")
                LLRRecR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_RREC8")

                ' Left-side REC positions; this completes the four LLINGEXAM sets.
                LLRRecL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC1")
                LLRRecL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC2")
                LLRRecL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC3")
                LLRRecL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC4")
                LLRRecL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC5")
                LLRRecL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC6")
                LLRRecL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC7")
                LLRRecL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGEXAM_LREC8")

                ' Like the upper mobility set, these read a combined prefix, LLINGBUCEXAM, but
                ' fill the LLRMob controls.
                LLRMobR1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB1")
                LLRMobR2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB2")
                LLRMobR3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB3")
                LLRMobR4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB4")
                LLRMobR5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB5")
                LLRMobR6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB6")
                LLRMobR7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB7")
                LLRMobR8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_RMOB8")

                ' Left-side mobility, LMOB1 to LMOB8 into LLRMobL1Exam to LLRMobL8Exam.
                LLRMobL1Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB1")
                LLRMobL2Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB2")
                LLRMobL3Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB3")
                LLRMobL4Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB4")
                LLRMobL5Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB5")
                LLRMobL6Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB6")
                LLRMobL7Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB7")
                ' Last of 160 chart assignments (20 groups of 8), plus GI_SLNO above. A new
                ' position or group needs both a column in the BLL result and a matching control.
                LLRMobL8Exam.Value = dtblDentalExamValues.Rows(0)("PCN_LLINGBUCEXAM_LMOB8")

            End If
        Catch ex As Exception
            ' Any exception above ends up here, including a Nothing table, a missing column or a
            ' failed conversion. The log line joins the method name from reflection, the exception
            ' message and the raw URL of the current request, and it passes the exception itself
            ' with two empty strings as the last arguments. Nothing is rethrown, so the page
            ' renders with whatever values were set before the failure.
            objGenFunctions.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub


#End Region

#End Region


#End Region


End Class
