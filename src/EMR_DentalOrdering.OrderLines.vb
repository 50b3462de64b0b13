Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI.HtmlControls


Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "Datalist Events"
    
    ''' <summary>
    ''' Handles only the "DeleteRow" command. The repeater is read back into tables and every row
    ''' except the one named by the command argument is rebound. The matching row is removed through
    ''' RemoveDentalOrder, then the billed and unbilled totals are recalculated and the browser
    ''' scripts run. Any exception, including an unparsable date or a short command argument, is
    ''' logged, and the method ends before the repeater is rebound.
    ''' </summary>
    Protected Sub rptDentOrder_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles rptDentOrder.ItemCommand
        Dim clsdentordercon As New DentalOrderingBLL
        Dim dt As DataTable
        Dim arrdentalOrder() As String
        Dim clsfun As New GenFunction
        Dim dtcopy As DataTable
        Dim drnew As DataRow
        Dim i, j As Integer
        Dim pNewDate As DateTime
        Dim pRowDate As DateTime
        Dim col As Long
        Dim Expr As String
        Try
            If e.CommandName = "DeleteRow" Then

                ' dtcopy first serves as the schema and later collects the rows that survive the
                ' delete. Date is typed DateTime so the filter below compares dates as values. Amt
                ' is typed Decimal so the sums in Compute are numeric.
                dtcopy = New DataTable
                j = 0

                dtcopy.Columns.Add("PO_SLNO")
                dtcopy.Columns.Add("PR_SLNO")
                dtcopy.Columns.Add("INC_SLNO")
                dtcopy.Columns.Add("Scheme")
                dtcopy.Columns.Add("SchemeStatus")
                dtcopy.Columns.Add("ApprovalRequired")
                dtcopy.Columns.Add("ApprovalStatus")
                dtcopy.Columns.Add("ToothNo")
                dtcopy.Columns.Add("PdCode")
                dtcopy.Columns.Add("ToothSlno")
                dtcopy.Columns.Add("Surface")
                dtcopy.Columns.Add("Description")
                dtcopy.Columns.Add("ProcPdCode")
                dtcopy.Columns.Add("lbCode")
                dtcopy.Columns.Add("Qty")
                dtcopy.Columns.Add("Remarks")
                dtcopy.Columns.Add("Date")
                dtcopy.Columns("Date").DataType = Type.GetType("System.DateTime")
                dtcopy.Columns.Add("CPT")
                dtcopy.Columns.Add("Rate")
                dtcopy.Columns.Add("Billed")
                dtcopy.Columns.Add("DETCOORDS")
                dtcopy.Columns.Add("Amt")
                dtcopy.Columns("Amt").DataType = Type.GetType("System.Decimal")
                dtcopy.Columns.Add("poc_appreqrequest")
                dtcopy.Columns.Add("ExcludeCreditLimit")

                ' Copy is taken while dtcopy is still empty, so dt gets the same columns and no
                ' rows. dt then receives every repeater row, including the one being deleted.
                dt = dtcopy.Copy


                ' Each item's values come from its hidden inputs and editable fields, so a
                ' quantity or remark typed before the delete is carried over.
                For j = 0 To rptDentOrder.Items.Count - 1
                    drnew = dt.NewRow
                    drnew("PO_SLNO") = CType(rptDentOrder.Items(j).FindControl("hidRptPoSlno"), HtmlInputHidden).Value
                    drnew("PR_SLNO") = CType(rptDentOrder.Items(j).FindControl("hidRptPrSlno"), HtmlInputHidden).Value
                    drnew("INC_SLNO") = CType(rptDentOrder.Items(j).FindControl("hidRptIncSlno"), HtmlInputHidden).Value
                    drnew("Scheme") = CType(rptDentOrder.Items(j).FindControl("hidRptScheme"), HtmlInputHidden).Value
                    drnew("SchemeStatus") = CType(rptDentOrder.Items(j).FindControl("hidRptSchemeStatus"), HtmlInputHidden).Value
                    drnew("ApprovalRequired") = CType(rptDentOrder.Items(j).FindControl("hidRptApprovalRequired"), HtmlInputHidden).Value
                    drnew("ApprovalStatus") = CType(rptDentOrder.Items(j).FindControl("hidRptApprovalStatus"), HtmlInputHidden).Value
                    drnew("ToothNo") = CType(rptDentOrder.Items(j).FindControl("hidRptToothNo"), HtmlInputHidden).Value
                    drnew("PdCode") = CType(rptDentOrder.Items(j).FindControl("hidRptPdCode"), HtmlInputHidden).Value
                    drnew("ToothSlno") = CType(rptDentOrder.Items(j).FindControl("hidRptToothSlNo"), HtmlInputHidden).Value
                    drnew("Surface") = CType(rptDentOrder.Items(j).FindControl("hidRptSurface"), HtmlInputHidden).Value
                    drnew("DETCOORDS") = CType(rptDentOrder.Items(j).FindControl("hidrptCoords"), HtmlInputHidden).Value
                    drnew("Description") = CType(rptDentOrder.Items(j).FindControl("hidRptDescription"), HtmlInputHidden).Value
                    drnew("ProcPdCode") = CType(rptDentOrder.Items(j).FindControl("hidProcPdCode"), HtmlInputHidden).Value
                    drnew("lbCode") = CType(rptDentOrder.Items(j).FindControl("hidRptlbCode"), HtmlInputHidden).Value
                    drnew("Qty") = CType(rptDentOrder.Items(j).FindControl("txtQty"), HtmlInputText).Value
                    drnew("Remarks") = CType(rptDentOrder.Items(j).FindControl("txtRemarks"), HtmlTextArea).Value
                    ' Dates are posted as dd/MM/yyyy text. A value that fails to parse throws,
                    ' which stops the whole delete and is only logged.
                    If Not clsfun.ConvertToDate(CType(rptDentOrder.Items(j).FindControl("hidRptDate"), HtmlInputHidden).Value, pNewDate, "dd/MM/yyyy") Then
                        Throw New Exception("Invalid Date")
                    End If
                    drnew("Date") = pNewDate
                    drnew("CPT") = CType(rptDentOrder.Items(j).FindControl("hidRptCPT"), HtmlInputHidden).Value
                    drnew("Rate") = CType(rptDentOrder.Items(j).FindControl("hidRptRate"), HtmlInputHidden).Value
                    drnew("Billed") = CType(rptDentOrder.Items(j).FindControl("hidRptBilled"), HtmlInputHidden).Value
                    ' Val reads the leading number of each string and gives 0 for text it cannot
                    ' read. Example: quantity "2" and rate "150.5" give 301, and an empty quantity
                    ' gives 0.
                    drnew("Amt") = Val(CType(rptDentOrder.Items(j).FindControl("txtQty"), HtmlInputText).Value) * Val(CType(rptDentOrder.Items(j).FindControl("hidRptRate"), HtmlInputHidden).Value)
                    drnew("poc_appreqrequest") = CType(rptDentOrder.Items(j).FindControl("hdnApprReqRequest"), HtmlInputHidden).Value
                    drnew("ExcludeCreditLimit") = CType(rptDentOrder.Items(j).FindControl("hdnExcludeCreditLmit"), HtmlInputHidden).Value

                    dt.Rows.Add(drnew)
                Next

                ' Renamed so the filter expression below can refer to NewDate; dtcopy keeps the
                ' column name Date.
                dt.Columns("Date").ColumnName = "NewDate"
                dt.AcceptChanges()

                With rptDentOrder
                    ' The argument must hold at least six comma-separated parts: 0 PO_SLNO, 1
                    ' passed as the second key to RemoveDentalOrder, 2 ProcPdCode, 3 the date
                    ' text, 4 INC_SLNO and 5 ToothSlno. Fewer parts cause an index error that the
                    ' Catch logs.
                    arrdentalOrder = e.CommandArgument.ToString().Split(New [Char]() {","c})


                    Dim rowchk As Boolean

                    For i = 0 To rptDentOrder.Items.Count - 1

                        ' A row is kept when any of the five keys differs, so only a row equal on
                        ' all five is deleted. The date is compared as the raw posted text, not as
                        ' a parsed date. Or evaluates every operand, so each FindControl runs even
                        ' after a difference is found.
                        If CType(.Items(i).FindControl("hidRptPoSlno"), HtmlInputHidden).Value <> arrdentalOrder(0) _
                            Or CType(.Items(i).FindControl("hidProcPdCode"), HtmlInputHidden).Value <> arrdentalOrder(2) _
                            Or CType(.Items(i).FindControl("hidRptDate"), HtmlInputHidden).Value <> arrdentalOrder(3) _
                            Or CType(rptDentOrder.Items(i).FindControl("hidRptIncSlno"), HtmlInputHidden).Value <> arrdentalOrder(4) _
                            Or CType(rptDentOrder.Items(i).FindControl("hidRptToothSlNo"), HtmlInputHidden).Value <> arrdentalOrder(5) Then

                            ' Kept rows go into dtcopy in repeater order, and dtcopy becomes the
                            ' new data source.
                            drnew = dtcopy.NewRow
                            drnew("PO_SLNO") = CType(rptDentOrder.Items(i).FindControl("hidRptPoSlno"), HtmlInputHidden).Value
                            drnew("PR_SLNO") = CType(rptDentOrder.Items(i).FindControl("hidRptPrSlno"), HtmlInputHidden).Value
                            drnew("INC_SLNO") = CType(rptDentOrder.Items(i).FindControl("hidRptIncSlno"), HtmlInputHidden).Value
                            drnew("Scheme") = CType(rptDentOrder.Items(i).FindControl("hidRptScheme"), HtmlInputHidden).Value
                            drnew("SchemeStatus") = CType(rptDentOrder.Items(i).FindControl("hidRptSchemeStatus"), HtmlInputHidden).Value
                            drnew("ApprovalRequired") = CType(rptDentOrder.Items(i).FindControl("hidRptApprovalRequired"), HtmlInputHidden).Value
                            drnew("ApprovalStatus") = CType(rptDentOrder.Items(i).FindControl("hidRptApprovalStatus"), HtmlInputHidden).Value
                            drnew("ToothNo") = CType(rptDentOrder.Items(i).FindControl("hidRptToothNo"), HtmlInputHidden).Value
                            drnew("PdCode") = CType(rptDentOrder.Items(i).FindControl("hidRptPdCode"), HtmlInputHidden).Value
                            drnew("ToothSlno") = CType(rptDentOrder.Items(i).FindControl("hidRptToothSlNo"), HtmlInputHidden).Value
                            drnew("Surface") = CType(rptDentOrder.Items(i).FindControl("hidRptSurface"), HtmlInputHidden).Value
                            drnew("DETCOORDS") = CType(rptDentOrder.Items(i).FindControl("hidrptCoords"), HtmlInputHidden).Value
                            drnew("Description") = CType(rptDentOrder.Items(i).FindControl("hidRptDescription"), HtmlInputHidden).Value
                            drnew("ProcPdCode") = CType(rptDentOrder.Items(i).FindControl("hidProcPdCode"), HtmlInputHidden).Value
                            drnew("lbCode") = CType(rptDentOrder.Items(i).FindControl("hidRptlbCode"), HtmlInputHidden).Value
                            drnew("Qty") = CType(rptDentOrder.Items(i).FindControl("txtQty"), HtmlInputText).Value
                            drnew("Remarks") = CType(rptDentOrder.Items(i).FindControl("txtRemarks"), HtmlTextArea).Value
                            If Not clsfun.ConvertToDate(CType(rptDentOrder.Items(i).FindControl("hidRptDate"), HtmlInputHidden).Value, pRowDate, "dd/MM/yyyy") Then
                                Throw New Exception("Invalid Date")
                            End If
                            drnew("Date") = pRowDate
                            drnew("CPT") = CType(rptDentOrder.Items(i).FindControl("hidRptCPT"), HtmlInputHidden).Value
                            drnew("Rate") = CType(rptDentOrder.Items(i).FindControl("hidRptRate"), HtmlInputHidden).Value
                            drnew("Billed") = CType(rptDentOrder.Items(i).FindControl("hidRptBilled"), HtmlInputHidden).Value
                            drnew("Amt") = Val(CType(rptDentOrder.Items(i).FindControl("txtQty"), HtmlInputText).Value) * Val(CType(rptDentOrder.Items(i).FindControl("hidRptRate"), HtmlInputHidden).Value)
                            drnew("poc_appreqrequest") = CType(rptDentOrder.Items(i).FindControl("hdnApprReqRequest"), HtmlInputHidden).Value
                            drnew("ExcludeCreditLimit") = CType(rptDentOrder.Items(i).FindControl("hdnExcludeCreditLmit"), HtmlInputHidden).Value


                            dtcopy.Rows.Add(drnew)
                        Else

                            col = 1
                            If Not clsfun.ConvertToDate(CType(rptDentOrder.Items(i).FindControl("hidRptDate"), HtmlInputHidden).Value, pRowDate, "dd/MM/yyyy") Then
                                Throw New Exception("Invalid Date")
                            End If
                            ' Single quotes in the code are doubled to fit the DataTable
                            ' expression syntax, so A'B becomes A''B. The filter picks rows with
                            ' the same procedure code dated on or after the deleted row.
                            Expr = "ProcPdCode = '" & arrdentalOrder(2).Replace("'", "''") & "' and NewDate >='" & pRowDate & "' "
                            If dt.Select(Expr).Count > 0 Then
                                ' When nothing matches, dt is left unchanged and col becomes its
                                ' full row count. When rows match, dt is replaced by the filtered
                                ' copy, so a later matching row in this loop filters the already
                                ' narrowed table. Example: three rows of code X dated 1, 5 and 9
                                ' January; deleting the 5 January row gives col = 2.
                                dt = dt.Select(Expr).CopyToDataTable()
                            End If
                            col = dt.Rows.Count

                            ' RemoveDentalOrder receives the command keys, col and the row's
                            ' ProcPdCode. A False return exits at once, which skips the rebind and
                            ' the totals, so the page still shows the row.
                            rowchk = clsdentordercon.RemoveDentalOrder(arrdentalOrder(0), arrdentalOrder(1), arrdentalOrder(4), col, CType(rptDentOrder.Items(i).FindControl("hidProcPdCode"), HtmlInputHidden).Value)
                            If rowchk = False Then
                                Exit Sub
                            End If
                        End If
                    Next

                End With
                dtcopy.AcceptChanges()
                rptDentOrder.DataSource = dtcopy
                rptDentOrder.DataBind()

                ' Compute returns DBNull when no row has that Billed flag. Appending "" turns it
                ' into an empty string, and Val then gives 0. Example: unbilled rows of 301 and 99
                ' show 400.
                txtunbilledamt.InnerHtml = Val(dtcopy.Compute("sum(Amt)", "Billed='N'") & "")
                txtbilledamt.InnerHtml = Val(dtcopy.Compute("sum(Amt)", "Billed='Y'") & "")
                ' The credit-limit script is queued after the totals are written, and the panel
                ' refresh and the DeleteSave script follow.
                RunScript("CalcCreditLimit();", False)
                UpdatePanel1.Update()
                RunScript("DeleteSave();", False)
            End If

        Catch ex As Exception
            ' The log entry records the method name, the message and the request URL; the
            ' exception is not rethrown.
            clsfun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Any exception from the editability lookup is logged and not rethrown.
    ''' </summary>
    Private Sub DisableControls()
        Try
            Dim objBLL As New OpConsultBLL
            If objBLL.IsEditable(Request("VisitNo"), Request("pt_no"), Request("DoCode")) Then

            Else

            End If

        Catch ex As Exception
            Dim clsGen As New GenFunction
            clsGen.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    '--------Function for credit limit------------
    Private Sub CheckCreditLimit()

        Dim clsFunctions As New GenFunction
        Dim objclsGraphical As New GraphicalRadiologyBLL
        Dim dtRadioInvSaved As New DataTable

        Dim dtInvestigationSaved As New DataTable
        Dim objInvestigations As New InvestigationBLL
        Dim UnbilledInv As String = ""

        Dim visitdate As New DateTime
        Dim UnbilledRadio As String = ""


        Try

            Dim objBLL As New OpConsultBLL
            Dim objOpConsultDTO As New OpConsultDto
            ' The consultation's OpnKey selects the saved treatment investigations, and the
            ' query-string visit date selects the saved radiology orders.
            objOpConsultDTO = objBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")

            dtInvestigationSaved = objInvestigations.LoadInvestigations(objOpConsultDTO.OpnKey, InvestigationDto.InvestigationType.Treatment, Request("DoCode"), "")
            If dtInvestigationSaved.Rows.Count > 0 Then
                ' Only rows with Scheme 'I' and ExcludeCreditLimit 'N' are summed. The sum is held
                ' as text and read back with Val, so a sum of DBNull adds 0.
                UnbilledInv = Val(dtInvestigationSaved.Compute("sum(Value)", "Scheme='I' and ExcludeCreditLimit='N'") & "")
            End If

            clsFunctions.ConvertToDate(Request("VisitDate"), visitdate, "dd/MM/yyyy")
            dtRadioInvSaved = objclsGraphical.GetSavedData(Request("Pt_no"), Request("VisitNo"), Request("DoCode"), visitdate)
            If dtRadioInvSaved.Rows.Count > 0 Then
                UnbilledRadio = Val(dtRadioInvSaved.Compute("sum(Amt)", "Scheme='I' and ExcludeCreditLimit='N'") & "")
            End If
            Dim TotalAmount As Double
            ' Thousands separators are stripped first, because Val stops at the first comma and
            ' "1,250.00" would read as 1. Example: 1250 plus radiology 200 and investigations 50
            ' gives 1500.
            TotalAmount = Val(txtTotalSchemeAmount.Value.Replace(",", "")) + Val(UnbilledRadio) + Val(UnbilledInv)
            

            ' A limit of 0 or less turns the warning off. Example: a limit of 5000 with a total of
            ' 5200 highlights and pulses the div, while a limit of 0 always removes the class.
            ' CDbl throws on a non-numeric label, which is logged and leaves the div as it was.
            If CDbl(lblMaxCreditLimit.Text) < TotalAmount And CDbl(lblMaxCreditLimit.Text) > 0 Then
                RunScript("$('#MaxLimitDiv').addClass('MaxLimit');", True)
                RunScript("$('#MaxLimitDiv').effect('pulsate',3000);", True)
            Else
                RunScript("$('#MaxLimitDiv').removeClass('MaxLimit');", True)
            End If

        Catch ex As Exception
            clsFunctions.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    Protected Sub btnDentType_Click(sender As Object, e As EventArgs) Handles btnDentType.Click
        ' hdnChanged is reset to "0" and the repeater is emptied before the dental type, its
        ' orders and the items are loaded again.
        hdnChanged.Value = "0"
        rptDentOrder.DataSource = Nothing
        rptDentOrder.DataBind()
        LoadDentalType()
        GetDentalOrder()
        LoadItems()
    End Sub

    Protected Sub btnChkCreditLimit_ServerClick(sender As Object, e As EventArgs) Handles btnChkCreditLimit.ServerClick
        ' Runs the same check that btDelSave_Click performs after saving a deletion.
        CheckCreditLimit()
    End Sub
End Class
