' Collects a dental examination chart from the page's controls and request values and hands it to
' the business layer for saving, as part of the EMR_DentalOrdering page class. SaveDentalExam
' first parses the day-first visit date. It then loads the outpatient consultation for the visit,
' patient and doctor and overwrites its keys with the request values. It copies 160 numeric
' readings, two treatment-plan texts and a coordinate id into one DentalExamDto. It passes a
' one-item list and the consultation to DentalOrderingBLL.SaveDentalExam and returns True only
' when that call reports success.
Imports System.Data.SqlClient
Imports System.IO
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Net
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI.Page
Imports System.Web.UI
Imports System.Web.Services

Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' The method reads the current Request, Session and page controls, so it has to run during a
    ''' postback of this page, once the controls hold the chart values. A False from the business
    ''' layer also ends in the ShowError script and a False result, but unlike a thrown exception it
    ''' is not written to the log.
    ''' </summary>
    Private Function SaveDentalExam() As Boolean
        ' The business layer's save takes a list, but this method only ever adds the one DTO built
        ' below.
        Dim lstDentalExamDto As New List(Of DentalExamDto)
        Dim objDentalOrderingBLL As New DentalOrderingBLL
        Dim objOpconsultDto As New OpConsultDto()
        Dim OpConsultBll As New OpConsultBLL()
        Dim objDentalExam As New DentalExamDto
        Dim objGenFn As GenFunction
        Dim dentVisitDate As Date

        ' Created before the Try so that the catch can still use it for logging, even when the
        ' first step inside the Try fails.
        objGenFn = New GenFunction

        Try
            ' The visit date must be day-first (dd/MM/yyyy). This Exception is handled by the
            ' catch below, which shows the error script, writes a log entry and returns False.
            If objGenFn.ConvertToDate(Request("VisitDate"), dentVisitDate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid Visit Date")
            End If

            ' Request(...) looks the key up across the query string, form, cookies and server
            ' variables. The consultation is loaded by visit number, patient number and doctor
            ' code with the flag "N". If that call returned Nothing, the next line would throw and
            ' the catch would return False.
            objOpconsultDto = OpConsultBll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ' These assignments overwrite the loaded keys with the request values and set the date
            ' parsed above, so the saved consultation carries them whatever the lookup returned.
            ' The user code comes from Session, and an expired session yields Nothing here.
            objOpconsultDto.DoctorCode = Request("DoCode")
            objOpconsultDto.VisitSlNo = Request("VisitNo")
            objOpconsultDto.PatientNo = Request("pt_no")
            objOpconsultDto.VisitDate = dentVisitDate
            objOpconsultDto.UserCode = Session("UserCode")

            ' Val reads the leading number of the text and gives 0 for empty or non-numeric input,
            ' so a blank field is sent as 0 rather than raising an error. For example, Val("12")
            ' is 12, Val("3.5mm") is 3.5 and Val("") is 0. The same rule applies to every reading
            ' below.
            objDentalExam.GISlno = Val(hidGISlno.Value)

            'Upper Bridges

            objDentalExam.UBUC_RPOC1 = Val(UBRPocR1.Value) 'Region 01
            ' Each group maps eight numbered controls onto the DTO fields with the same number, in
            ' right-then-left pairs. For example, UBRPocR3 feeds UBUC_RPOC3 and UBRPocL3 feeds
            ' UBUC_LPOC3.
            objDentalExam.UBUC_RPOC2 = Val(UBRPocR2.Value) 'Region 02
            objDentalExam.UBUC_RPOC3 = Val(UBRPocR3.Value) 'Region 03
            objDentalExam.UBUC_RPOC4 = Val(UBRPocR4.Value) 'Region 04
            objDentalExam.UBUC_RPOC5 = Val(UBRPocR5.Value) 'Region 05
            objDentalExam.UBUC_RPOC6 = Val(UBRPocR6.Value) 'Region 06
            objDentalExam.UBUC_RPOC7 = Val(UBRPocR7.Value) 'Region 07
            objDentalExam.UBUC_RPOC8 = Val(UBRPocR8.Value) 'Region 08


            ' The left group reuses region numbers 1 to 8, so each region number appears once per
            ' side.
            objDentalExam.UBUC_LPOC1 = Val(UBRPocL1.Value) 'Region 01 
            objDentalExam.UBUC_LPOC2 = Val(UBRPocL2.Value) 'Region 02
            objDentalExam.UBUC_LPOC3 = Val(UBRPocL3.Value) 'Region 03
            objDentalExam.UBUC_LPOC4 = Val(UBRPocL4.Value) 'Region 04
            objDentalExam.UBUC_LPOC5 = Val(UBRPocL5.Value) 'Region 05
            objDentalExam.UBUC_LPOC6 = Val(UBRPocL6.Value) 'Region 06
            objDentalExam.UBUC_LPOC7 = Val(UBRPocL7.Value) 'Region 07
            objDentalExam.UBUC_LPOC8 = Val(UBRPocL8.Value) 'Region 08

            ' The Rec pair follows the pocket pair with the same numbering: UBRRecR controls feed
            ' the RREC fields and UBRRecL controls feed the LREC fields.
            objDentalExam.UBUC_RREC1 = Val(UBRRecR1.Value) 'Region 01
            objDentalExam.UBUC_RREC2 = Val(UBRRecR2.Value) 'Region 02
            objDentalExam.UBUC_RREC3 = Val(UBRRecR3.Value) 'Region 03
            objDentalExam.UBUC_RREC4 = Val(UBRRecR4.Value) 'Region 04
            objDentalExam.UBUC_RREC5 = Val(UBRRecR5.Value) 'Region 05
            objDentalExam.UBUC_RREC6 = Val(UBRRecR6.Value) 'Region 06
            objDentalExam.UBUC_RREC7 = Val(UBRRecR7.Value) 'Region 07
            objDentalExam.UBUC_RREC8 = Val(UBRRecR8.Value) 'Region 08

            objDentalExam.UBUC_LREC1 = Val(UBRRecL1.Value) 'Region 01 
            objDentalExam.UBUC_LREC2 = Val(UBRRecL2.Value) 'Region 02
            objDentalExam.UBUC_LREC3 = Val(UBRRecL3.Value) 'Region 03
            objDentalExam.UBUC_LREC4 = Val(UBRRecL4.Value) 'Region 04
            objDentalExam.UBUC_LREC5 = Val(UBRRecL5.Value) 'Region 05
            objDentalExam.UBUC_LREC6 = Val(UBRRecL6.Value) 'Region 06
            objDentalExam.UBUC_LREC7 = Val(UBRRecL7.Value) 'Region 07
            objDentalExam.UBUC_LREC8 = Val(UBRRecL8.Value) 'Region 08

            'Lower Bridges

            objDentalExam.LBUC_RPOC1 = Val(LBRPocR1.Value) 'Region 01
            ' Lower bridges repeat the upper-bridge layout of four groups of eight, with
            ' LB-prefixed controls feeding LBUC fields.
            objDentalExam.LBUC_RPOC2 = Val(LBRPocR2.Value) 'Region 02
            objDentalExam.LBUC_RPOC3 = Val(LBRPocR3.Value) 'Region 03
            objDentalExam.LBUC_RPOC4 = Val(LBRPocR4.Value) 'Region 04
            objDentalExam.LBUC_RPOC5 = Val(LBRPocR5.Value) 'Region 05
            objDentalExam.LBUC_RPOC6 = Val(LBRPocR6.Value) 'Region 06
            objDentalExam.LBUC_RPOC7 = Val(LBRPocR7.Value) 'Region 07
            objDentalExam.LBUC_RPOC8 = Val(LBRPocR8.Value) 'Region 08


            objDentalExam.LBUC_LPOC1 = Val(LBRPocL1.Value) 'Region 01 
            objDentalExam.LBUC_LPOC2 = Val(LBRPocL2.Value) 'Region 02
            objDentalExam.LBUC_LPOC3 = Val(LBRPocL3.Value) 'Region 03
            objDentalExam.LBUC_LPOC4 = Val(LBRPocL4.Value) 'Region 04
            objDentalExam.LBUC_LPOC5 = Val(LBRPocL5.Value) 'Region 05
            objDentalExam.LBUC_LPOC6 = Val(LBRPocL6.Value) 'Region 06
            objDentalExam.LBUC_LPOC7 = Val(LBRPocL7.Value) 'Region 07
            objDentalExam.LBUC_LPOC8 = Val(LBRPocL8.Value) 'Region 08

            objDentalExam.LBUC_RREC1 = Val(LBRRecR1.Value) 'Region 01
            objDentalExam.LBUC_RREC2 = Val(LBRRecR2.Value) 'Region 02
            objDentalExam.LBUC_RREC3 = Val(LBRRecR3.Value) 'Region 03
            objDentalExam.LBUC_RREC4 = Val(LBRRecR4.Value) 'Region 04
            objDentalExam.LBUC_RREC5 = Val(LBRRecR5.Value) 'Region 05
            objDentalExam.LBUC_RREC6 = Val(LBRRecR6.Value) 'Region 06
            objDentalExam.LBUC_RREC7 = Val(LBRRecR7.Value) 'Region 07
            objDentalExam.LBUC_RREC8 = Val(LBRRecR8.Value) 'Region 08

            objDentalExam.LBUC_LREC1 = Val(LBRRecL1.Value) 'Region 01 
            objDentalExam.LBUC_LREC2 = Val(LBRRecL2.Value) 'Region 02
            objDentalExam.LBUC_LREC3 = Val(LBRRecL3.Value) 'Region 03
            objDentalExam.LBUC_LREC4 = Val(LBRRecL4.Value) 'Region 04
            objDentalExam.LBUC_LREC5 = Val(LBRRecL5.Value) 'Region 05
            objDentalExam.LBUC_LREC6 = Val(LBRRecL6.Value) 'Region 06
            objDentalExam.LBUC_LREC7 = Val(LBRRecL7.Value) 'Region 07
            objDentalExam.LBUC_LREC8 = Val(LBRRecL8.Value) 'Region 08

            'Upper Partials

            objDentalExam.UPAL_RPOC1 = Val(UPRPocR1.Value) 'Region 01
            ' Partials have six groups of eight instead of four: the pocket and Rec pairs plus a
            ' mobility pair.
            objDentalExam.UPAL_RPOC2 = Val(UPRPocR2.Value) 'Region 02
            objDentalExam.UPAL_RPOC3 = Val(UPRPocR3.Value) 'Region 03
            objDentalExam.UPAL_RPOC4 = Val(UPRPocR4.Value) 'Region 04
            objDentalExam.UPAL_RPOC5 = Val(UPRPocR5.Value) 'Region 05
            objDentalExam.UPAL_RPOC6 = Val(UPRPocR6.Value) 'Region 06
            objDentalExam.UPAL_RPOC7 = Val(UPRPocR7.Value) 'Region 07
            objDentalExam.UPAL_RPOC8 = Val(UPRPocR8.Value) 'Region 08


            objDentalExam.UPAL_LPOC1 = Val(UPRPocL1.Value) 'Region 01 
            objDentalExam.UPAL_LPOC2 = Val(UPRPocL2.Value) 'Region 02
            objDentalExam.UPAL_LPOC3 = Val(UPRPocL3.Value) 'Region 03
            objDentalExam.UPAL_LPOC4 = Val(UPRPocL4.Value) 'Region 04
            objDentalExam.UPAL_LPOC5 = Val(UPRPocL5.Value) 'Region 05
            objDentalExam.UPAL_LPOC6 = Val(UPRPocL6.Value) 'Region 06
            objDentalExam.UPAL_LPOC7 = Val(UPRPocL7.Value) 'Region 07
            objDentalExam.UPAL_LPOC8 = Val(UPRPocL8.Value) 'Region 08

            objDentalExam.UPAL_RREC1 = Val(UPRRecR1.Value) 'Region 01
            objDentalExam.UPAL_RREC2 = Val(UPRRecR2.Value) 'Region 02
            objDentalExam.UPAL_RREC3 = Val(UPRRecR3.Value) 'Region 03
            objDentalExam.UPAL_RREC4 = Val(UPRRecR4.Value) 'Region 04
            objDentalExam.UPAL_RREC5 = Val(UPRRecR5.Value) 'Region 05
            objDentalExam.UPAL_RREC6 = Val(UPRRecR6.Value) 'Region 06
            objDentalExam.UPAL_RREC7 = Val(UPRRecR7.Value) 'Region 07
            objDentalExam.UPAL_RREC8 = Val(UPRRecR8.Value) 'Region 08

            objDentalExam.UPAL_LREC1 = Val(UPRRecL1.Value) 'Region 01 
            objDentalExam.UPAL_LREC2 = Val(UPRRecL2.Value) 'Region 02
            objDentalExam.UPAL_LREC3 = Val(UPRRecL3.Value) 'Region 03
            objDentalExam.UPAL_LREC4 = Val(UPRRecL4.Value) 'Region 04
            objDentalExam.UPAL_LREC5 = Val(UPRRecL5.Value) 'Region 05
            objDentalExam.UPAL_LREC6 = Val(UPRRecL6.Value) 'Region 06
            objDentalExam.UPAL_LREC7 = Val(UPRRecL7.Value) 'Region 07
            objDentalExam.UPAL_LREC8 = Val(UPRRecL8.Value) 'Region 08

            ' The mobility fields carry the UBUCPAL prefix while their controls are the UPRMob
            ' ones, so renaming either side means keeping this pairing by hand.
            objDentalExam.UBUCPAL_RMOB1 = Val(UPRMobR1.Value) 'Region 01
            objDentalExam.UBUCPAL_RMOB2 = Val(UPRMobR2.Value) 'Region 02
            objDentalExam.UBUCPAL_RMOB3 = Val(UPRMobR3.Value) 'Region 03
            objDentalExam.UBUCPAL_RMOB4 = Val(UPRMobR4.Value) 'Region 04
            objDentalExam.UBUCPAL_RMOB5 = Val(UPRMobR5.Value) 'Region 05
            objDentalExam.UBUCPAL_RMOB6 = Val(UPRMobR6.Value) 'Region 06
            objDentalExam.UBUCPAL_RMOB7 = Val(UPRMobR7.Value) 'Region 07
            objDentalExam.UBUCPAL_RMOB8 = Val(UPRMobR8.Value) 'Region 08

            objDentalExam.UBUCPAL_LMOB1 = Val(UPRMobL1.Value) 'Region 01 
            objDentalExam.UBUCPAL_LMOB2 = Val(UPRMobL2.Value) 'Region 02
            objDentalExam.UBUCPAL_LMOB3 = Val(UPRMobL3.Value) 'Region 03
            objDentalExam.UBUCPAL_LMOB4 = Val(UPRMobL4.Value) 'Region 04
            objDentalExam.UBUCPAL_LMOB5 = Val(UPRMobL5.Value) 'Region 05
            objDentalExam.UBUCPAL_LMOB6 = Val(UPRMobL6.Value) 'Region 06
            objDentalExam.UBUCPAL_LMOB7 = Val(UPRMobL7.Value) 'Region 07
            objDentalExam.UBUCPAL_LMOB8 = Val(UPRMobL8.Value) 'Region 08

            'Lower Partials

            objDentalExam.LLING_RPOC1 = Val(LLRPocR1.Value) 'Region 01
            ' Lower partials use LLR controls for LLING fields, in the same six-group order as the
            ' upper partials.
            objDentalExam.LLING_RPOC2 = Val(LLRPocR2.Value) 'Region 02
            objDentalExam.LLING_RPOC3 = Val(LLRPocR3.Value) 'Region 03
            objDentalExam.LLING_RPOC4 = Val(LLRPocR4.Value) 'Region 04
            objDentalExam.LLING_RPOC5 = Val(LLRPocR5.Value) 'Region 05
            objDentalExam.LLING_RPOC6 = Val(LLRPocR6.Value) 'Region 06
            objDentalExam.LLING_RPOC7 = Val(LLRPocR7.Value) 'Region 07
            objDentalExam.LLING_RPOC8 = Val(LLRPocR8.Value) 'Region 08


            objDentalExam.LLING_LPOC1 = Val(LLRPocL1.Value) 'Region 01 
            objDentalExam.LLING_LPOC2 = Val(LLRPocL2.Value) 'Region 02
            objDentalExam.LLING_LPOC3 = Val(LLRPocL3.Value) 'Region 03
            objDentalExam.LLING_LPOC4 = Val(LLRPocL4.Value) 'Region 04
            objDentalExam.LLING_LPOC5 = Val(LLRPocL5.Value) 'Region 05
            objDentalExam.LLING_LPOC6 = Val(LLRPocL6.Value) 'Region 06
            objDentalExam.LLING_LPOC7 = Val(LLRPocL7.Value) 'Region 07
            objDentalExam.LLING_LPOC8 = Val(LLRPocL8.Value) 'Region 08

            objDentalExam.LLING_RREC1 = Val(LLRRecR1.Value) 'Region 01
            objDentalExam.LLING_RREC2 = Val(LLRRecR2.Value) 'Region 02
            objDentalExam.LLING_RREC3 = Val(LLRRecR3.Value) 'Region 03
            objDentalExam.LLING_RREC4 = Val(LLRRecR4.Value) 'Region 04
            objDentalExam.LLING_RREC5 = Val(LLRRecR5.Value) 'Region 05
            objDentalExam.LLING_RREC6 = Val(LLRRecR6.Value) 'Region 06
            objDentalExam.LLING_RREC7 = Val(LLRRecR7.Value) 'Region 07
            objDentalExam.LLING_RREC8 = Val(LLRRecR8.Value) 'Region 08

            objDentalExam.LLING_LREC1 = Val(LLRRecL1.Value) 'Region 01 
            objDentalExam.LLING_LREC2 = Val(LLRRecL2.Value) 'Region 02
            objDentalExam.LLING_LREC3 = Val(LLRRecL3.Value) 'Region 03
            objDentalExam.LLING_LREC4 = Val(LLRRecL4.Value) 'Region 04
            objDentalExam.LLING_LREC5 = Val(LLRRecL5.Value) 'Region 05
            objDentalExam.LLING_LREC6 = Val(LLRRecL6.Value) 'Region 06
            objDentalExam.LLING_LREC7 = Val(LLRRecL7.Value) 'Region 07
            objDentalExam.LLING_LREC8 = Val(LLRRecL8.Value) 'Region 08

            ' Lower mobility maps LLRMob controls onto LLINGBUC fields, unlike the LLING prefix of
            ' the other lower-partial groups.
            objDentalExam.LLINGBUC_RMOB1 = Val(LLRMobR1.Value) 'Region 01
            objDentalExam.LLINGBUC_RMOB2 = Val(LLRMobR2.Value) 'Region 02
            objDentalExam.LLINGBUC_RMOB3 = Val(LLRMobR3.Value) 'Region 03
            objDentalExam.LLINGBUC_RMOB4 = Val(LLRMobR4.Value) 'Region 04
            objDentalExam.LLINGBUC_RMOB5 = Val(LLRMobR5.Value) 'Region 05
            objDentalExam.LLINGBUC_RMOB6 = Val(LLRMobR6.Value) 'Region 06
            objDentalExam.LLINGBUC_RMOB7 = Val(LLRMobR7.Value) 'Region 07
            objDentalExam.LLINGBUC_RMOB8 = Val(LLRMobR8.Value) 'Region 08

            objDentalExam.LLINGBUC_LMOB1 = Val(LLRMobL1.Value) 'Region 01 
            objDentalExam.LLINGBUC_LMOB2 = Val(LLRMobL2.Value) 'Region 02
            objDentalExam.LLINGBUC_LMOB3 = Val(LLRMobL3.Value) 'Region 03
            objDentalExam.LLINGBUC_LMOB4 = Val(LLRMobL4.Value) 'Region 04
            objDentalExam.LLINGBUC_LMOB5 = Val(LLRMobL5.Value) 'Region 05
            objDentalExam.LLINGBUC_LMOB6 = Val(LLRMobL6.Value) 'Region 06
            objDentalExam.LLINGBUC_LMOB7 = Val(LLRMobL7.Value) 'Region 07
            objDentalExam.LLINGBUC_LMOB8 = Val(LLRMobL8.Value) 'Region 08

            ' Each single quote in the plan text is doubled, so "pt's plan" becomes "pt''s plan",
            ' which is how SQL writes a quote inside a quoted string literal. Val is not used for
            ' this field, so the text is otherwise kept as typed.
            objDentalExam.PCC_TREATMENTPLAN = TxtTreatmentplan.Value.Replace("'", "''")
            ' The previous plan gets the same quote doubling as the current one.
            objDentalExam.PCC_PREVTREATMENTPLAN = txtPreviousTreatmentPlan.Value.Replace("'", "''")
            ' The coordinate id is passed as the raw control text, with neither Val nor quote
            ' doubling applied.
            objDentalExam.PCC_COORDINATEID = hdnAreaSlNo.Value
            ' The list now holds exactly this single DTO.
            lstDentalExamDto.Add(objDentalExam)

            ' The DTO list and the consultation built above go to the business layer together in
            ' one call, and its Boolean result decides what this method returns.
            If objDentalOrderingBLL.SaveDentalExam(lstDentalExamDto, objOpconsultDto) = True Then
                Return True
            Else
                RunScript("ShowError('Error','Failed to Save Examination Chart');", False)
                Return False
            End If

        Catch ex As Exception
            ' Any failure, such as the date check above, shows the error script, is logged and
            ' returns False.
            RunScript("ShowError('Error','Failed to Save Examination Chart');", False)
            ' The log entry records the method name, which resolves to SaveDentalExam, the
            ' exception message and the raw URL of the request. The exception object itself is
            ' passed along as well.
            objGenFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' The exception is not rethrown, so callers see only False and cannot tell a date
            ' error from a failed save.
            Return False
        End Try

    End Function

End Class
