' Saves a dental examination chart posted from an ASP.NET page. The visit key values and date come
' from the query or form collection, and the chart values come from page controls.
' SaveExamEntryDentalExam checks the visit date first, then loads the consultation for the visit,
' patient and doctor. It overwrites that consultation's key fields with the request values, copies
' every chart control into one ExmEntryDentalExamDto, and hands a one-item list plus the
' consultation to DentalOrderingBLL. The result is True only when the business layer reports
' success. Otherwise the page runs the ShowError script and the method returns False, and a caught
' exception is also logged.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Web
Imports System.Web.Mail
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Services
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net
Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Web.Script.Serialization
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Drawing

Partial Class EMR_DentalOrdering

    Inherits System.Web.UI.Page


#Region "Exam Entry"


    ''' <summary>
    ''' Expects the request to carry VisitDate in dd/MM/yyyy form, VisitNo, pt_no and DoCode, and
    ''' the session to hold UserCode. No exception escapes this method, so callers only need to
    ''' check the Boolean result.
    ''' </summary>
    Private Function SaveExamEntryDentalExam() As Boolean


        ' The business layer takes a list, but this method only ever adds the single DTO built
        ' below.
        Dim arrexmEntryDto As New List(Of ExmEntryDentalExamDto)
        Dim doderBLL As New DentalOrderingBLL()
        Dim opConsultDto As New OpConsultDto()
        Dim opConsultBLL As New OpConsultBLL()
        Dim exmEntryDto As New ExmEntryDentalExamDto()
        ' This is declared outside the Try because the Catch block also uses it to write the log
        ' entry.
        Dim objGenFun As New GenFunction()

        Try

            Dim visitDate As Date
            ' The date is checked before any data is loaded or built. A value that does not match
            ' day/month/year ends the save through the Catch block, and nothing is sent to the
            ' business layer.
            If objGenFun.ConvertToDate(Request("VisitDate"), visitDate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid Visit Date")
            End If

            ' The trailing "N" is passed through unchanged. If this call returned Nothing, the
            ' property assignments below would raise a NullReferenceException, which the Catch
            ' block turns into a False result.
            opConsultDto = opConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")

            ' The request values replace whatever the loaded record held. The consultation sent to
            ' the save therefore always carries this request's doctor, visit number, patient
            ' number and parsed date, plus the current session user.
            opConsultDto.DoctorCode = Request("DoCode")
            opConsultDto.VisitSlNo = Request("VisitNo")
            opConsultDto.PatientNo = Request("pt_no")
            opConsultDto.VisitDate = visitDate
            opConsultDto.UserCode = Session("UserCode")

            ' Val reads only the leading numeric part of a string and skips spaces. For example,
            ' Val("12abc") gives 12, Val(" 3.5") gives 3.5 and Val("") gives 0. A blank or
            ' non-numeric control therefore saves as 0 rather than raising an error, here and in
            ' every chart field below.
            exmEntryDto.GISlno = Val(hidGISlno.Value)


            ' Each block maps eight right-side controls (R1 to R8) to fields numbered 1 to 8, then
            ' eight left-side controls (L1 to L8). The control ID keeps the letter R after its
            ' prefix on both sides, so only the R or L before the digit tells the sides apart. A
            ' new field needs a matching server control on the page, or this code will not
            ' compile.
            exmEntryDto.PCN_UBUCEXAM_RPOC1 = Val(UBRPocR1Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC2 = Val(UBRPocR2Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC3 = Val(UBRPocR3Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC4 = Val(UBRPocR4Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC5 = Val(UBRPocR5Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC6 = Val(UBRPocR6Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC7 = Val(UBRPocR7Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RPOC8 = Val(UBRPocR8Exam.Value)

            exmEntryDto.PCN_UBUCEXAM_LPOC1 = Val(UBRPocL1Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC2 = Val(UBRPocL2Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC3 = Val(UBRPocL3Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC4 = Val(UBRPocL4Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC5 = Val(UBRPocL5Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC6 = Val(UBRPocL6Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC7 = Val(UBRPocL7Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LPOC8 = Val(UBRPocL8Exam.Value)


            ' The REC fields for the same group read from UBRRec controls, using the same
            ' right-then-left order.
            exmEntryDto.PCN_UBUCEXAM_RREC1 = Val(UBRRecR1Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC2 = Val(UBRRecR2Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC3 = Val(UBRRecR3Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC4 = Val(UBRRecR4Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC5 = Val(UBRRecR5Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC6 = Val(UBRRecR6Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC7 = Val(UBRRecR7Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_RREC8 = Val(UBRRecR8Exam.Value)

            exmEntryDto.PCN_UBUCEXAM_LREC1 = Val(UBRRecL1Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC2 = Val(UBRRecL2Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC3 = Val(UBRRecL3Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC4 = Val(UBRRecL4Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC5 = Val(UBRRecL5Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC6 = Val(UBRRecL6Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC7 = Val(UBRRecL7Exam.Value)
            exmEntryDto.PCN_UBUCEXAM_LREC8 = Val(UBRRecL8Exam.Value)


            ' The LBUCEXAM fields read from controls with the LBR prefix, following the same POC
            ' and then REC layout as the UB blocks above.
            exmEntryDto.PCN_LBUCEXAM_RPOC1 = Val(LBRPocR1Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC2 = Val(LBRPocR2Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC3 = Val(LBRPocR3Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC4 = Val(LBRPocR4Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC5 = Val(LBRPocR5Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC6 = Val(LBRPocR6Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC7 = Val(LBRPocR7Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RPOC8 = Val(LBRPocR8Exam.Value)

            exmEntryDto.PCN_LBUCEXAM_LPOC1 = Val(LBRPocL1Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC2 = Val(LBRPocL2Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC3 = Val(LBRPocL3Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC4 = Val(LBRPocL4Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC5 = Val(LBRPocL5Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC6 = Val(LBRPocL6Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC7 = Val(LBRPocL7Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LPOC8 = Val(LBRPocL8Exam.Value)


            exmEntryDto.PCN_LBUCEXAM_RREC1 = Val(LBRRecR1Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC2 = Val(LBRRecR2Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC3 = Val(LBRRecR3Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC4 = Val(LBRRecR4Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC5 = Val(LBRRecR5Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC6 = Val(LBRRecR6Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC7 = Val(LBRRecR7Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_RREC8 = Val(LBRRecR8Exam.Value)

            exmEntryDto.PCN_LBUCEXAM_LREC1 = Val(LBRRecL1Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC2 = Val(LBRRecL2Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC3 = Val(LBRRecL3Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC4 = Val(LBRRecL4Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC5 = Val(LBRRecL5Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC6 = Val(LBRRecL6Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC7 = Val(LBRRecL7Exam.Value)
            exmEntryDto.PCN_LBUCEXAM_LREC8 = Val(LBRRecL8Exam.Value)


            ' The UPALEXAM fields read from controls with the UPR prefix, again in POC and then
            ' REC order.
            exmEntryDto.PCN_UPALEXAM_RPOC1 = Val(UPRPocR1Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC2 = Val(UPRPocR2Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC3 = Val(UPRPocR3Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC4 = Val(UPRPocR4Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC5 = Val(UPRPocR5Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC6 = Val(UPRPocR6Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC7 = Val(UPRPocR7Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RPOC8 = Val(UPRPocR8Exam.Value)

            exmEntryDto.PCN_UPALEXAM_LPOC1 = Val(UPRPocL1Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC2 = Val(UPRPocL2Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC3 = Val(UPRPocL3Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC4 = Val(UPRPocL4Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC5 = Val(UPRPocL5Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC6 = Val(UPRPocL6Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC7 = Val(UPRPocL7Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LPOC8 = Val(UPRPocL8Exam.Value)


            exmEntryDto.PCN_UPALEXAM_RREC1 = Val(UPRRecR1Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC2 = Val(UPRRecR2Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC3 = Val(UPRRecR3Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC4 = Val(UPRRecR4Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC5 = Val(UPRRecR5Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC6 = Val(UPRRecR6Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC7 = Val(UPRRecR7Exam.Value)
            exmEntryDto.PCN_UPALEXAM_RREC8 = Val(UPRRecR8Exam.Value)

            exmEntryDto.PCN_UPALEXAM_LREC1 = Val(UPRRecL1Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC2 = Val(UPRRecL2Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC3 = Val(UPRRecL3Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC4 = Val(UPRRecL4Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC5 = Val(UPRRecL5Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC6 = Val(UPRRecL6Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC7 = Val(UPRRecL7Exam.Value)
            exmEntryDto.PCN_UPALEXAM_LREC8 = Val(UPRRecL8Exam.Value)


            ' The fields named UBUCPALEXAM take their values from UPRMob controls. Anyone renaming
            ' controls must follow the control IDs used here, not the field names.
            exmEntryDto.PCN_UBUCPALEXAM_RMOB1 = Val(UPRMobR1Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB2 = Val(UPRMobR2Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB3 = Val(UPRMobR3Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB4 = Val(UPRMobR4Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB5 = Val(UPRMobR5Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB6 = Val(UPRMobR6Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB7 = Val(UPRMobR7Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_RMOB8 = Val(UPRMobR8Exam.Value)


            exmEntryDto.PCN_UBUCPALEXAM_LMOB1 = Val(UPRMobL1Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB2 = Val(UPRMobL2Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB3 = Val(UPRMobL3Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB4 = Val(UPRMobL4Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB5 = Val(UPRMobL5Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB6 = Val(UPRMobL6Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB7 = Val(UPRMobL7Exam.Value)
            exmEntryDto.PCN_UBUCPALEXAM_LMOB8 = Val(UPRMobL8Exam.Value)

            ' The LLINGEXAM fields read from controls with the LLR prefix, in the same POC and
            ' then REC order as the other groups.
            exmEntryDto.PCN_LLINGEXAM_RPOC1 = Val(LLRPocR1Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC2 = Val(LLRPocR2Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC3 = Val(LLRPocR3Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC4 = Val(LLRPocR4Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC5 = Val(LLRPocR5Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC6 = Val(LLRPocR6Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC7 = Val(LLRPocR7Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RPOC8 = Val(LLRPocR8Exam.Value)

            exmEntryDto.PCN_LLINGEXAM_LPOC1 = Val(LLRPocL1Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC2 = Val(LLRPocL2Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC3 = Val(LLRPocL3Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC4 = Val(LLRPocL4Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC5 = Val(LLRPocL5Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC6 = Val(LLRPocL6Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC7 = Val(LLRPocL7Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LPOC8 = Val(LLRPocL8Exam.Value)


            exmEntryDto.PCN_LLINGEXAM_RREC1 = Val(LLRRecR1Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC2 = Val(LLRRecR2Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC3 = Val(LLRRecR3Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC4 = Val(LLRRecR4Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC5 = Val(LLRRecR5Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC6 = Val(LLRRecR6Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC7 = Val(LLRRecR7Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_RREC8 = Val(LLRRecR8Exam.Value)

            exmEntryDto.PCN_LLINGEXAM_LREC1 = Val(LLRRecL1Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC2 = Val(LLRRecL2Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC3 = Val(LLRRecL3Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC4 = Val(LLRRecL4Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC5 = Val(LLRRecL5Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC6 = Val(LLRRecL6Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC7 = Val(LLRRecL7Exam.Value)
            exmEntryDto.PCN_LLINGEXAM_LREC8 = Val(LLRRecL8Exam.Value)

            ' The LLINGBUCEXAM mobility fields read from LLRMob controls, first the right side and
            ' then the left.
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB1 = Val(LLRMobR1Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB2 = Val(LLRMobR2Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB3 = Val(LLRMobR3Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB4 = Val(LLRMobR4Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB5 = Val(LLRMobR5Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB6 = Val(LLRMobR6Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB7 = Val(LLRMobR7Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_RMOB8 = Val(LLRMobR8Exam.Value)

            exmEntryDto.PCN_LLINGBUCEXAM_LMOB1 = Val(LLRMobL1Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB2 = Val(LLRMobL2Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB3 = Val(LLRMobL3Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB4 = Val(LLRMobL4Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB5 = Val(LLRMobL5Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB6 = Val(LLRMobL6Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB7 = Val(LLRMobL7Exam.Value)
            exmEntryDto.PCN_LLINGBUCEXAM_LMOB8 = Val(LLRMobL8Exam.Value)


            ' Unlike the chart fields, this value is copied as the raw hidden-field string without
            ' Val, so an empty field stays an empty string rather than becoming 0.
            exmEntryDto.PCC_COORDINATEID = hdnAreaSlNo.Value
            arrexmEntryDto.Add(exmEntryDto)

            ' The BLL receives both the chart list and the updated consultation in one call. A
            ' False result here is reported to the user but, unlike an exception, writes no log
            ' entry.
            If doderBLL.SaveExamEntryDentalExam(arrexmEntryDto, opConsultDto) Then
                Return True
            Else
                RunScript("ShowError('Error','Failed to Save Examination Chart');", False)
                Return False
            End If

        Catch ex As Exception
            ' Any exception reaches this handler, including the one thrown for an unparseable
            ' visit date, so each shows the error script and writes the log entry below.
            RunScript("ShowError('Error','Failed to Save Examination Chart');", False)
            ' The log line combines the current method's name, the exception message and the raw
            ' URL of the request. The exception object itself is passed along as well, so the log
            ' call receives it and not just its message.
            objGenFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            ' Returning False here means a parse failure, a load failure and a save exception all
            ' look the same to the caller as a failed save.
            Return False
        End Try
    End Function


#End Region


End Class
