Imports System.Web.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.IO
Imports System.Web
Imports System.Linq
Imports System.Web.Script.Serialization
Imports System.Web.Script.Services
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Data.SqlClient
Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Only "AddItem" is handled. The current order lines are rebuilt from the repeater, and a new
    ''' line is built from the clicked grid row and the hidden tooth selection. The code then picks
    ''' a date for the new line or merges it into an existing line. Finally it prices the line,
    ''' rebinds the repeater and refreshes the totals and credit limit.
    ''' </summary>
    Protected Sub grdItemSelection_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles grdItemSelection.RowCommand
        ' dtTempb is filled only on the merge path that compares several unbilled lines.
        Dim dtTempb, dtTemp As New DataTable
        Dim dr, dr1 As DataRow
        Dim objGenFunction As New GenFunction
        ' bflag becomes "1" when the selection was merged into an existing line, so the new row
        ' must not be added.
        Dim bflag As String = "0"
        Dim i As Integer = 0

        Try
            Select Case e.CommandName
                Case "AddItem"
                    ' The command button sits inside a cell, so its parent's parent is the
                    ' GridViewRow holding the item's hidden fields.
                    Dim gvr As GridViewRow = CType(CType(e.CommandSource, Control).Parent.Parent, GridViewRow)
                    ' Both the tooth and the surface must be empty to block the add; either one
                    ' alone is enough to proceed.
                    If hidActiveMenu.Value = "Order" And hidToothNo.Value = "" And hidSurface.Value = "" Then
                        RunScript("ShowError('Warning','Please select a tooth');", True)
                        Exit Sub
                    End If
                    ' The columns match the repeater's hidden fields, so binding dtTemp back to
                    ' the repeater round-trips every line. Only Date and Amt are typed; the rest
                    ' hold strings.
                    dtTemp.Columns.Add("PO_SLNO")
                    dtTemp.Columns.Add("PR_SLNO")
                    dtTemp.Columns.Add("INC_SLNO")
                    dtTemp.Columns.Add("Scheme")
                    dtTemp.Columns.Add("SchemeStatus")
                    dtTemp.Columns.Add("ApprovalRequired")
                    dtTemp.Columns.Add("ApprovalStatus")
                    dtTemp.Columns.Add("ToothNo")
                    dtTemp.Columns.Add("PdCode")
                    dtTemp.Columns.Add("ToothSlno")
                    dtTemp.Columns.Add("Surface")
                    dtTemp.Columns.Add("Description")
                    dtTemp.Columns.Add("ProcPdCode")
                    dtTemp.Columns.Add("lbCode")
                    dtTemp.Columns.Add("Qty")
                    dtTemp.Columns.Add("Remarks")
                    dtTemp.Columns.Add("Date")
                    dtTemp.Columns("Date").DataType = System.Type.GetType("System.DateTime")
                    dtTemp.Columns.Add("CPT")
                    dtTemp.Columns.Add("Rate")
                    dtTemp.Columns.Add("Billed")
                    dtTemp.Columns.Add("DETCOORDS")
                    dtTemp.Columns.Add("Amt")
                    dtTemp.Columns("Amt").DataType = System.Type.GetType("System.Decimal")
                    dtTemp.Columns.Add("poc_appreqrequest")
                    dtTemp.Columns.Add("ExcludeCreditLimit")
                    ' The order list lives only in the repeater's controls between postbacks, so
                    ' every line is copied back into dtTemp before the new one is considered.
                    For I = 0 To rptDentOrder.Items.Count - 1
                        dr = dtTemp.NewRow
                        dr("PO_SLNO") = CType(rptDentOrder.Items(I).FindControl("hidRptPoSlno"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("PR_SLNO") = CType(rptDentOrder.Items(I).FindControl("hidRptPrSlno"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("INC_SLNO") = CType(rptDentOrder.Items(I).FindControl("hidRptIncSlno"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Scheme") = CType(rptDentOrder.Items(I).FindControl("hidRptScheme"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("SchemeStatus") = CType(rptDentOrder.Items(I).FindControl("hidRptSchemeStatus"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ApprovalRequired") = CType(rptDentOrder.Items(I).FindControl("hidRptApprovalRequired"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ApprovalStatus") = CType(rptDentOrder.Items(I).FindControl("hidRptApprovalStatus"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ToothNo") = CType(rptDentOrder.Items(I).FindControl("hidRptToothNo"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("PdCode") = CType(rptDentOrder.Items(I).FindControl("hidRptPdCode"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ToothSlno") = CType(rptDentOrder.Items(I).FindControl("hidRptToothSlNo"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Surface") = CType(rptDentOrder.Items(I).FindControl("hidRptSurface"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("DETCOORDS") = CType(rptDentOrder.Items(I).FindControl("hidrptCoords"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Description") = CType(rptDentOrder.Items(I).FindControl("hidRptDescription"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ProcPdCode") = CType(rptDentOrder.Items(I).FindControl("hidProcPdCode"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("lbCode") = CType(rptDentOrder.Items(I).FindControl("hidRptlbCode"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Qty") = CType(rptDentOrder.Items(I).FindControl("txtQty"), System.Web.UI.HtmlControls.HtmlInputText).Value
                        dr("Remarks") = CType(rptDentOrder.Items(I).FindControl("txtRemarks"), System.Web.UI.HtmlControls.HtmlTextArea).Value
                        Dim dtFirstDate As Date
                        ' The hidden date must be dd/MM/yyyy. A line that fails to parse throws,
                        ' and the catch below abandons the whole add.
                        If objGenFunction.ConvertToDate(CType(rptDentOrder.Items(I).FindControl("hidRptDate"), System.Web.UI.HtmlControls.HtmlInputHidden).Value, dtFirstDate, "dd/MM/yyyy") = False Then
                            Throw New Exception("Invalid Date")
                        End If
                        dr("Date") = dtFirstDate
                        dr("CPT") = CType(rptDentOrder.Items(I).FindControl("hidRptCPT"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Rate") = CType(rptDentOrder.Items(I).FindControl("hidRptRate"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("Billed") = CType(rptDentOrder.Items(I).FindControl("hidRptBilled"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        ' Amt is recomputed from the quantity and rate text with Val, so
                        ' non-numeric text counts as 0; for example, Qty "3" and Rate "150" give
                        ' 450.
                        dr("Amt") = Val(CType(rptDentOrder.Items(I).FindControl("txtQty"), System.Web.UI.HtmlControls.HtmlInputText).Value) * Val(CType(rptDentOrder.Items(I).FindControl("hidRptRate"), System.Web.UI.HtmlControls.HtmlInputHidden).Value)
                        dr("poc_appreqrequest") = CType(rptDentOrder.Items(I).FindControl("hdnApprReqRequest"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dr("ExcludeCreditLimit") = CType(rptDentOrder.Items(I).FindControl("hdnExcludeCreditLmit"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                        dtTemp.Rows.Add(dr)
                    Next
                    ' Empty PO_SLNO, PR_SLNO and INC_SLNO mark this line as not yet saved.
                    dr = dtTemp.NewRow
                    dr("PO_SLNO") = ""
                    dr("PR_SLNO") = ""
                    dr("INC_SLNO") = ""
                    dr("Scheme") = CType(gvr.FindControl("txtScheme"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                    dr("SchemeStatus") = CType(gvr.FindControl("hidSchemeStatus"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                    dr("ApprovalRequired") = CType(gvr.FindControl("txtApprovalRequired"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                    dr("ApprovalStatus") = ""
                    dr("ToothNo") = hidToothNo.Value
                    dr("PdCode") = hidPdCode.Value
                    dr("ToothSlno") = hidToothSlNo.Value
                    dr("Surface") = hidSurface.Value
                    dr("DETCOORDS") = hidCoords.Value
                    dr("Description") = CType(gvr.FindControl("divItem"), System.Web.UI.HtmlControls.HtmlGenericControl).InnerText
                    ' CommandArgument carries the procedure code, which is the key of every Select
                    ' filter below.
                    dr("ProcPdCode") = e.CommandArgument
                    dr("lbCode") = CType(gvr.FindControl("txtOutletCode"), System.Web.UI.HtmlControls.HtmlInputHidden).Value
                    ' Qty is the count of comma-separated teeth: "11,12,13" gives 3, and an empty
                    ' selection still splits into one element, giving 1.
                    If hidToothNo.Value.Split(",").Length = 0 Then
                        dr("Qty") = "1"
                    Else
                        dr("Qty") = hidToothNo.Value.Split(",").Length
                    End If
                    dr("Remarks") = ""
                    ' With FutureEnable "Y", a repeated procedure is scheduled the day after an
                    ' existing line. In this case an unapproved, unbilled line with the same teeth
                    ' and surfaces exists, and the date follows the latest unbilled line of the
                    ' procedure, not necessarily the matching one.
                    If Request.Item("FutureEnable") = "Y" And dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Surface='" & hidSurface.Value & "' and ToothNo = '" & hidToothNo.Value & "' and ApprovalStatus<>'Y' and Billed='N' ").Count > 0 Then
                        dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N'", "Date Desc").FirstOrDefault()
                        dr("Date") = CDate(dr1("Date")).AddDays(1)
                    ElseIf Request.Item("FutureEnable") = "Y" And dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Surface='" & hidSurface.Value & "' and ToothNo = '" & hidToothNo.Value & "' and (ApprovalStatus='Y' or Billed='Y')").Count > 0 Then
                        dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "'", "Date Desc").FirstOrDefault()
                        dr("Date") = CDate(dr1("Date")).AddDays(1)
                    ElseIf Request.Item("FutureEnable") = "Y" And dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and ApprovalStatus<>'Y' and Billed='N'").Count > 0 Then
                        dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N'", "Date Desc").FirstOrDefault()
                        Dim sSelectedToothNo As String = dr1("ToothNo").ToString
                        Dim arrToothNo As String() = sSelectedToothNo.Split(",")
                        Dim sSelectedSurface As String = dr1("Surface").ToString
                        Dim arrSurface As String() = sSelectedSurface.Split(",")
                        Dim sCurToothNo As String = hidToothNo.Value.ToString
                        Dim arrCurToothNo As String() = sCurToothNo.Split(",")
                        Dim sCurSurface As String = hidSurface.Value.ToString
                        Dim arrCurSurface As String() = sCurSurface.Split(",")
                        ' Intersect, Join and Split turn an empty overlap into {""}, so an empty
                        ' first element means no shared tooth. For example, "11,12" against "12"
                        ' gives {"12"}.
                        Dim ArrIntersect() As String = String.Join(",", arrToothNo.Intersect(arrCurToothNo)).Split(",")
                        Dim ArrIntersect1() As String = String.Join(",", arrSurface.Intersect(arrCurSurface)).Split(",")
                        ' Each bracketed half comes down to its first element being non-empty.
                        ' Overlap in both teeth and surfaces means the same spot is treated again,
                        ' so the line goes on the next day.
                        If (ArrIntersect IsNot Nothing And ArrIntersect(0) <> "" Or ArrIntersect.Length > 0 And ArrIntersect(0) <> "") And (ArrIntersect1 IsNot Nothing And ArrIntersect1(0) <> "" Or ArrIntersect1.Length > 0 And ArrIntersect1(0) <> "") Then
                            dr("Date") = CDate(dr1("Date")).AddDays(1)
                        Else
                            If dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N'", "Date Desc").Length > 0 Then
                                ' dtTempb holds every unbilled line of the procedure from earliest
                                ' to latest, for the walk below.
                                dtTempb = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N'", "Date Asc").CopyToDataTable
                            End If
                            ' With several unbilled lines, they are walked from the earliest. The
                            ' walk looks for the first line the selection does not overlap, which
                            ' becomes the merge target.
                            If dtTempb.Rows.Count > 1 Then
                                Dim bAdd As String = "N"
                                Dim dtDate As Date
                                For j = 0 To dtTempb.Rows.Count - 1
                                    Dim sTSlNo As String = dtTempb.Rows(j).Item("ToothNo").ToString
                                    Dim arrTSlNo As String() = sTSlNo.Split(",")
                                    Dim sSur As String = dtTempb.Rows(j).Item("Surface").ToString
                                    Dim arrSur As String() = sSur.Split(",")
                                    Dim ArrToothIntersect() As String = String.Join(",", arrTSlNo.Intersect(arrCurToothNo)).Split(",")
                                    Dim ArrSurIntersect() As String = String.Join(",", arrSur.Intersect(arrCurSurface)).Split(",")
                                    If (ArrToothIntersect IsNot Nothing And ArrToothIntersect(0) <> "" Or ArrToothIntersect.Length > 0 And ArrToothIntersect(0) <> "") And (ArrSurIntersect IsNot Nothing And ArrSurIntersect(0) <> "" Or ArrSurIntersect.Length > 0 And ArrSurIntersect(0) <> "") Then
                                        ' An overlapping line is skipped, but its date is kept;
                                        ' because the walk is ascending, dtDate ends as the latest
                                        ' overlapping date.
                                        dtDate = CType(dtTempb.Rows(j).Item("Date"), Date)
                                    Else
                                        ' When even the earliest line is non-overlapping and dated
                                        ' after today, the selection becomes a separate line dated
                                        ' today instead of merging into a future line.
                                        If j = 0 And CType(dtTempb.Rows(j).Item("Date"), Date) > Date.Today Then
                                            dr("Date") = Date.Now.Date
                                            GoTo SetProcedureDetails
                                        End If
                                        ' The merge target is found in dtTemp again by procedure
                                        ' and date, so edits land in the table that gets rebound,
                                        ' not in the dtTempb copy.
                                        dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "'and Date='" & dtTempb.Rows(j).Item("Date") & "' and Billed='N'", "Date Asc").FirstOrDefault()
                                        bAdd = "Y"
                                        Exit For
                                    End If
                                Next
                                ' Every unbilled line overlapped, so nothing can be merged; the
                                ' new line is dated the day after the last overlapping one.
                                If bAdd = "N" Then
                                    dr("Date") = dtDate.AddDays(1)
                                    GoTo SetProcedureDetails
                                End If
                            Else
                                ' With a single unbilled line, which did not overlap, the
                                ' selection merges into it.
                                dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N'", "Date Desc").FirstOrDefault()
                            End If
                            ' The merge appends the new teeth and surfaces, joins the coordinates
                            ' with an "x,x," separator and adds the quantities. It then reprices
                            ' the line: existing Qty 2 plus new 1 at Rate 100 gives Qty 3 and Amt
                            ' 300. The line's ToothSlno is replaced by the current selection's.
                            dr1.Item("ToothNo") = dr1.Item("ToothNo").ToString & "," & hidToothNo.Value
                            dr1.Item("Surface") = dr1.Item("Surface").ToString & "," & hidSurface.Value
                            dr1.Item("DETCOORDS") = dr1.Item("DETCOORDS") + "x,x," + hidCoords.Value
                            Dim qty As Integer = CType(dr1("Qty"), Integer) + CType(dr("Qty"), Integer)
                            dr1.Item("Qty") = qty.ToString
                            Dim dtot As Double = CType(dr1("Rate"), Double) * qty
                            dr1.Item("Amt") = dtot.ToString
                            dr1.Item("ToothSlno") = hidToothSlNo.Value
                            bflag = "1"
                        End If
                    ElseIf Request.Item("FutureEnable") = "Y" And dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and (ApprovalStatus='Y' or Billed='Y')").Count > 0 Then
                        dr1 = dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and (ApprovalStatus='Y' or Billed='Y')", "Date Desc").FirstOrDefault()
                        dr("Date") = CDate(dr1("Date")).AddDays(1)
                    ElseIf dtTemp.Select("ProcPdCode='" & e.CommandArgument & "' and Billed='N' and ToothSlno='" & hidToothSlNo.Value & "' and Surface='" & hidSurface.Value & "' and ToothNo = '" & hidToothNo.Value & "' ").Count > 0 Then
                        RunScript("ShowError('Warning','procedure already requested');", True)
                        Exit Sub
                    Else
                        ' Any other selection is a fresh line dated today.
                        dr("Date") = Date.Now.Date
                    End If

' Reached both by falling through the date choice and by the GoTo jumps from the merge walk. The
' fields below are also set on a row that is discarded after a merge.
SetProcedureDetails:
                    ' CPT and rate come from fixed cell positions 5 and 7 of the clicked grid row,
                    ' so the grid's column order must not change.
                    dr("CPT") = gvr.Cells(5).Text
                    dr("Rate") = gvr.Cells(7).Text
                    dr("Billed") = "N"
                    dr("Amt") = Val(gvr.Cells(7).Text) * Val(dr("Qty"))
                    ' For insurance ("I") lines, the visit's insurance is looked up, and the
                    ' billing category row decides whether this procedure is excluded from the
                    ' credit limit. Without an insurance number, ExcludeCreditLimit stays unset.
                    If dr("Scheme") = "I" Then
                        Dim b = New Cylaza.Mediware.CAS.Domain.BillingBLL()
                        Dim dtoVisit As New Cylaza.Mediware.CAS.Core.VisitDto()
                        Dim bvisit = New Cylaza.Mediware.CAS.Domain.VisitBLL
                        Dim dtCoper As New DataTable
                        dtoVisit = bvisit.GetVisit(Request.Item("VisitNo"), Request.Item("Pt_no"), Request.Item("DoCode"), "")
                        If dtoVisit.InsuranceNo.Length > 0 Then
                            dtCoper = b.GetCoperBasedOnCategory(dtoVisit.InsuranceNo, dr("ProcPdCode"))
                            If dtCoper.Rows.Count > 0 Then
                                If dtCoper.Rows(0)("INC_EXCLUDELIMIT") = "Y" Then
                                    dr("ExcludeCreditLimit") = "Y"
                                Else
                                    dr("ExcludeCreditLimit") = "N"
                                End If
                            Else
                                dr("ExcludeCreditLimit") = "N"
                            End If
                        End If
                    End If
                    ' A merged selection already updated its target line, so only an unmerged row
                    ' is added.
                    If bflag = "0" Then
                        dtTemp.Rows.Add(dr)
                    End If
                    ' This runs after Rows.Add, but dr is the very row held by the table, so the
                    ' value still lands in it.
                    dr("poc_appreqrequest") = ""
                    ' All rows are committed as unchanged before the table becomes the repeater's
                    ' data source.
                    dtTemp.AcceptChanges()
                    rptDentOrder.DataSource = dtTemp
                    rptDentOrder.DataBind()

                    ' The client script closes the procedure menu and recomputes the credit limit
                    ' in the browser.
                    RunScript(" $('#divDentMenu').slideUp('fast'); CalcCreditLimit();", False)
                    ' Compute returns DBNull when no row matches. Appending "" makes that an empty
                    ' string, which Val turns into 0, so an empty list shows 0 rather than
                    ' failing.
                    txtunbilledamt.InnerHtml = Val(dtTemp.Compute("sum(Amt)", "Billed='N'") & "")
                    txtbilledamt.InnerHtml = Val(dtTemp.Compute("sum(Amt)", "Billed='Y'") & "")
                    UpdatePanel1.Update()
                    ' The server-side credit limit check runs after the repeater and totals
                    ' reflect the new line. hdnChanged then flags unsaved edits.
                    CheckCreditLimit()
                    hdnChanged.Value = "1"
            End Select
        Catch ex As Exception
            ' Any failure, including an unparsable line date, is logged with the method name and
            ' request URL. The repeater is not rebound, so the page keeps its earlier lines.
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Add Procedure.');", False)
        End Try
    End Sub

End Class
