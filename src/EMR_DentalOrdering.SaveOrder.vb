#Region "Imports"
Imports System.Data.SqlClient
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.IO
Imports System.Drawing
Imports System.Web
Imports System.Data.OleDb
Imports System.Web.UI.WebControls
Imports Microsoft.Reporting.WebForms
Imports System.Web.mail
Imports System.Globalization

#End Region
Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "Methods"
    ''' <summary>
    ''' Builds one DentalGraphicalDto for each unbilled row of rptDentOrder, or a single placeholder
    ''' row when the repeater is empty and strFrom is "DEL". It then passes the list to
    ''' DentalOrderingBLL.SaveDentalOrder and returns that call's result. A validation failure
    ''' returns False before anything is saved. Whatever the outcome, the Finally block re-enables
    ''' both save buttons.
    ''' </summary>
    Private Function SaveDentalOrder(Optional ByVal strFrom As String = "") As Boolean

        Dim objGeneralFunction As New GenFunction
        Try
            Dim dtDentOrder As DentalOrderingBLL
            Dim ListGraphicalDto As List(Of DentalGraphicalDto)
            Dim VisitDate = New Date
            Dim OrderedDate = New Date
            Dim PodDate = New Date

            ListGraphicalDto = New List(Of DentalGraphicalDto)
            dtDentOrder = New DentalOrderingBLL
            Dim opDto = New OpConsultDto()
            Dim opBLL = New OpConsultBLL()
            Dim setBLL = New SettingsBLL()
            Dim setDto As New HospitalSettingsDto()
            ' Only EnableInvgstRequest from these settings is used, and it is passed through to
            ' the save call.
            setDto = setBLL.GetHospitalSettings()
            Dim gisno As String = "0"
            ' The OpnKey is copied to the hidden field before any check, so it is set even when
            ' the method later returns False.
            opDto = opBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            hdnOpnKey.Value = opDto.OpnKey
            If rptDentOrder.Items.Count = 0 Then
                If strFrom = "DEL" Then
                    If Not objGeneralFunction.ConvertToDate(Request("VisitDate"), VisitDate, "dd/MM/yyyy") Then
                        Throw New Exception("Invalid Visit Date")
                    End If

                    ' OrderedDate joins the visit date with the current time, formatted with the
                    ' invariant culture. At 14:05:09 the time part is "02:05:09 PM", so the
                    ' 12-hour pattern with tt parses it.
                    If Not objGeneralFunction.ConvertToDate(Request("VisitDate") & " " & Date.Now.ToString("hh:mm:ss tt", CultureInfo.InvariantCulture), OrderedDate, "dd/MM/yyyy hh:mm:ss tt") Then
                        Throw New Exception("Invalid Visit Date")
                    End If

                    opDto.DoctorCode = Request("DoCode")
                    opDto.VisitSlNo = Request("VisitNo")
                    opDto.PatientNo = Request("pt_no")
                    opDto.VisitDate = VisitDate
                    opDto.UserCode = CType(Session("UserCode"), String)
                    ' Both branches set Priority to "L" on the consultation before saving.
                    opDto.Priority = "L"

                    Dim objListDto = New DentalGraphicalDto()
                    ' PodDate is still the default Date here, because no row date is parsed in
                    ' this branch.
                    objListDto.pod_date = PodDate
                    objListDto.pt_no = Request("pt_no")
                    objListDto.vsc_slno = Request("VisitNo")
                    objListDto.do_code = Request("DoCode")
                    ' The placeholder row carries empty codes, zero serial and zero quantity, so
                    ' it names no procedure.
                    objListDto.lb_CODE = ""
                    objListDto.po_slno = ""
                    objListDto.pr_slno = ""
                    objListDto.inc_slno = ""
                    objListDto.poc_pdcode = ""
                    objListDto.pd_slno = 0
                    objListDto.pd_code = ""
                    objListDto.pon_qty = 0
                    objListDto.poc_Remarks = ""
                    objListDto.Approvalrequired = ""
                    objListDto.ApprovalStatus = ""
                    objListDto.ToothNo = ""
                    objListDto.Surfaces = ""
                    objListDto.Coords = ""

                    ListGraphicalDto.Add(objListDto)

                    ' gisno goes to the save call as "1" only for this placeholder case. It stays
                    ' "0" whenever real rows are built.
                    gisno = "1"
                Else

                    ' Without "DEL", an empty repeater is treated as nothing selected. It resets
                    ' hdnChanged and returns without calling the save.
                    RunScript("ShowError('Warning','No Procedures Selected.');")
                    hdnChanged.Value = "0"

                    Return False
                End If
            Else

                If Not objGeneralFunction.ConvertToDate(Request("VisitDate"), VisitDate, "dd/MM/yyyy") Then
                    Throw New Exception("Invalid Visit Date")
                End If

                If Not objGeneralFunction.ConvertToDate(Request("VisitDate") & " " & Date.Now.ToString("hh:mm:ss tt", CultureInfo.InvariantCulture), OrderedDate, "dd/MM/yyyy hh:mm:ss tt") Then
                    Throw New Exception("Invalid Visit Date")
                End If

                opDto.DoctorCode = Request("DoCode")
                opDto.VisitSlNo = Request("VisitNo")
                opDto.PatientNo = Request("pt_no")
                opDto.VisitDate = VisitDate
                opDto.UserCode = CType(Session("UserCode"), String)
                opDto.Priority = "L"
                Dim dtInvestigationSaved As New DataTable
                Dim objInvestigations As New InvestigationBLL
                Dim UnbilledInv As String = ""
                Dim dtRadioInvSaved As New DataTable
                Dim objclsGraphical As New GraphicalRadiologyBLL
                Dim UnbilledRadio As String = ""

                ' Sums the saved lab investigations whose Scheme is 'I' and ExcludeCreditLimit is
                ' 'N'. When no row matches, Compute returns DBNull, & "" makes that "", and Val
                ' gives 0.
                dtInvestigationSaved = objInvestigations.LoadInvestigations(opDto.OpnKey, InvestigationDto.InvestigationType.Laboratory, Request("DoCode"), "")
                If dtInvestigationSaved.Rows.Count > 0 Then
                    UnbilledInv = Val(dtInvestigationSaved.Compute("sum(Value)", "Scheme='I' and ExcludeCreditLimit='N'") & "")
                End If

                ' Radiology uses the same filter but sums the Amt column instead of Value.
                dtRadioInvSaved = objclsGraphical.GetSavedData(Request("Pt_no"), Request("VisitNo"), Request("DoCode"), VisitDate)
                If dtRadioInvSaved.Rows.Count > 0 Then
                    UnbilledRadio = Val(dtRadioInvSaved.Compute("sum(Amt)", "Scheme='I' and ExcludeCreditLimit='N'") & "")
                End If

                Dim totalproc_amt_schm As New Double
                ' The scheme total has its thousands separators removed before Val. For example
                ' "1,250.50" gives 1250.5, and adding 300 radiology and 200 lab gives 1750.5.
                totalproc_amt_schm = Val(txtTotalSchemeAmount.Value.Replace(",", "")) + Val(UnbilledRadio) + Val(UnbilledInv)


                ' Rows whose hidRptBilled is "Y" are skipped, so only unbilled rows are validated
                ' and saved.
                For rptItemCount As Integer = 0 To rptDentOrder.Items.Count - 1

                    If CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptBilled"), HtmlInputHidden).Value <> "Y" Then
                        ' One blank quantity ends the whole method. Rows already added are
                        ' discarded, because the save is never reached.
                        If CType(rptDentOrder.Items(rptItemCount).FindControl("txtQty"), HtmlInputText).Value.Trim = "" Then
                            RunScript("ShowError('Warning','Quantity cannot be blank.');")
                            CType(rptDentOrder.Items(rptItemCount).FindControl("txtQty"), HtmlInputText).Focus()
                            Return False
                        End If

                        ' OrderedDate is recomputed for each row from that row's date plus the
                        ' current time.
                        If Not objGeneralFunction.ConvertToDate(CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptDate"), HtmlInputHidden).Value & " " & Date.Now.ToString("hh:mm:ss tt", CultureInfo.InvariantCulture), OrderedDate, "dd/MM/yyyy hh:mm:ss tt") Then
                            Throw New Exception("Invalid Date")
                        End If
                        If Not objGeneralFunction.ConvertToDate(CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptDate"), HtmlInputHidden).Value, PodDate, "dd/MM/yyyy") Then
                            Throw New Exception("Invalid Date")
                        End If

                        ' Both dates are at midnight, so an order on the visit day passes, and
                        ' only an earlier day is rejected.
                        If PodDate < VisitDate Then
                            RunScript("ShowError('Warning','Invalid order date.');")
                            CType(rptDentOrder.Items(rptItemCount).FindControl("txtfuturedate"), HtmlInputText).Focus()
                            Return False
                        End If

                        Dim objListDto = New DentalGraphicalDto()
                        objListDto.pod_date = PodDate
                        objListDto.pt_no = Request("pt_no")
                        objListDto.vsc_slno = Request("VisitNo")
                        objListDto.do_code = Request("DoCode")
                        objListDto.lb_CODE = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptlbCode"), HtmlInputHidden).Value
                        objListDto.po_slno = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptPoSlno"), HtmlInputHidden).Value
                        objListDto.pr_slno = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptPrSlno"), HtmlInputHidden).Value
                        objListDto.inc_slno = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptIncSlno"), HtmlInputHidden).Value
                        objListDto.poc_pdcode = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptPdCode"), HtmlInputHidden).Value

                        ' An empty tooth serial becomes 0. Any other text is converted implicitly
                        ' to pd_slno's type.
                        If CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptToothSlNo"), HtmlInputHidden).Value = "" Then
                            objListDto.pd_slno = 0
                        Else
                            objListDto.pd_slno = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptToothSlNo"), HtmlInputHidden).Value
                        End If

                        objListDto.pd_code = CType(rptDentOrder.Items(rptItemCount).FindControl("hidProcPdCode"), HtmlInputHidden).Value

                        objListDto.pon_qty = CType(rptDentOrder.Items(rptItemCount).FindControl("txtQty"), HtmlInputText).Value


                        objListDto.poc_Remarks = CType(rptDentOrder.Items(rptItemCount).FindControl("txtRemarks"), HtmlTextArea).Value.Replace("'", "''")

                        ' Approval is required when the limit is positive, is below the combined
                        ' total, and the row's scheme is "I". For example, a limit of 1500 against
                        ' 1750.5 gives "Y". A limit of 0 skips the credit rule, and the procedure
                        ' lookup below decides.
                        If CDbl(lblMaxCreditLimit.Text) < totalproc_amt_schm And Val(lblMaxCreditLimit.Text) > 0 And CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptScheme"), HtmlInputHidden).Value = "I" Then
                            objListDto.Approvalrequired = "Y"
                        Else
                            Dim bo As String = ""
                            Dim objBLLInvestigation As New InvestigationBLL()
                            ' Otherwise the procedure code and hdnInSchemeCheck decide the result:
                            ' only a returned "Y" requires approval.
                            bo = objBLLInvestigation.GetProcedureApprReqd(objListDto.pd_code, hdnInSchemeCheck.Value)
                            If bo = "Y" Then
                                objListDto.Approvalrequired = "Y"
                            Else
                                objListDto.Approvalrequired = "N"
                            End If

                        End If

                        ' The row's request flag overrides the result above. "Y" forces approval
                        ' and "C" clears it.
                        If CType(rptDentOrder.Items(rptItemCount).FindControl("hdnApprReqRequest"), HtmlInputHidden).Value = "Y" Then
                            objListDto.AppReqrequest = "Y"
                            objListDto.Approvalrequired = "Y"

                        ElseIf CType(rptDentOrder.Items(rptItemCount).FindControl("hdnApprReqRequest"), HtmlInputHidden).Value = "C" Then
                            objListDto.AppReqrequest = "C"
                            objListDto.Approvalrequired = "N"
                        Else
                            ' Without a flag, an over-limit insurance row ordered from "INS" is
                            ' marked "C" with no approval. An over-limit row from elsewhere keeps
                            ' the earlier Approvalrequired and leaves AppReqrequest unset.
                            If CDbl(lblMaxCreditLimit.Text) < totalproc_amt_schm And Val(lblMaxCreditLimit.Text) > 0 And CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptScheme"), HtmlInputHidden).Value = "I" Then
                                If Request("OrderFrom") = "INS" Then
                                    objListDto.AppReqrequest = "C"
                                    objListDto.Approvalrequired = "N"
                                End If


                            Else
                                ' Within the limit, AppReqrequest is "N", and an order from "INS"
                                ' also has its approval cleared.
                                objListDto.AppReqrequest = "N"
                                If Request("OrderFrom") = "INS" Then
                                    objListDto.Approvalrequired = "N"
                                End If
                            End If
                        End If

                        objListDto.ApprovalStatus = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptApprovalStatus"), HtmlInputHidden).Value
                        objListDto.ToothNo = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptToothNo"), HtmlInputHidden).Value
                        objListDto.Surfaces = CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptSurface"), HtmlInputHidden).Value
                        ' The stored coordinates always end with the suffix "x,x,", even when the
                        ' hidden value is empty.
                        objListDto.Coords = CType(rptDentOrder.Items(rptItemCount).FindControl("hidrptCoords"), HtmlInputHidden).Value & "x,x,"
                        ' Rate is the line total, quantity times unit rate. "2" and "150" give
                        ' 300, and non-numeric text counts as 0.
                        objListDto.Rate = Val(CType(rptDentOrder.Items(rptItemCount).FindControl("txtQty"), HtmlInputText).Value) * Val(CType(rptDentOrder.Items(rptItemCount).FindControl("hidRptRate"), HtmlInputHidden).Value)
                        ' PdnOrder is the repeater index, so skipped billed rows leave gaps in the
                        ' sequence.
                        objListDto.PdnOrder = rptItemCount
                        ListGraphicalDto.Add(objListDto)
                    End If

                Next

            End If

            ' The GISlno hidden value goes through Val, so a blank value is sent as 0.
            If dtDentOrder.SaveDentalOrder(ListGraphicalDto, opDto, setDto.EnableInvgstRequest, Val(hidGISlno.Value), gisno) Then
                Return True
            Else
                RunScript("ShowError('Error','Failed to Save Order');")
                Return False
            End If
        Catch ex As Exception
            ' The exception is logged before the error script is registered.
            objGeneralFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save Order');")
            Return False
        Finally
            ' Finally runs on every return, including the early validation returns, so both
            ' buttons are re-enabled each time.
            RunScript("$('#btSave').removeAttr('disabled');")
            RunScript("$('#btnDummySave').removeAttr('disabled');")
        End Try
    End Function

    ''' <summary>
    ''' Registers a client script, wrapped in a jQuery document-ready handler when addScriptTag is
    ''' True. The key joins the current time to the second with Rnd(1500). Because
    ''' RegisterClientScriptBlock ignores a second block with the same type and key, this lets
    ''' several calls in one request each register their script.
    ''' </summary>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag = True Then
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub

#End Region

End Class
