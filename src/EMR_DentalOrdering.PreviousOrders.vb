' Renders a patient's earlier dental visits and their procedure orders as an HTML summary on the
' dental ordering page. The one method reads the patient and doctor codes from the request and
' asks DentalOrderingBLL for the visits. For each visit it asks VisitBLL for the insurance number
' and scheme code, then asks DentalOrderingBLL for that visit's order lines. Each visit with
' orders becomes a bordered block with a heading and a table, and all blocks are joined and placed
' in divDentalOrderSummary. The hidden field hdnOpnKey limits which visits are listed, and
' hdnPrevOrderLoadCounter is set to "1" once content is shown.
Imports System.IO
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Drawing

Imports System.Security.Cryptography

Imports System.Web.Script.Services
Imports System.Web.Services
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain


Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' Builds the summary in ContentData one visit at a time. A visit's heading in OpnKey is kept
    ''' only when its order table in PrevBoxContent is non-empty; otherwise it is thrown away.
    ''' </summary>
    Protected Sub LoadPreviousDentalOrders()
        Dim objPBLL As New DentalOrderingBLL
        Dim dtPrevOrd As New DataTable
        Dim dtVisit As DataTable
        Dim objInsuranceBBL As InsuranceBLL
        Dim objInsDto As InsuranceDto
        Dim oVisitBLL As VisitBLL
        Dim objOPVisitDto As VisitDto = New VisitDto
        oVisitBLL = New VisitBLL
        objInsuranceBBL = New InsuranceBLL
        objInsDto = New InsuranceDto
        Dim IsIns As Boolean = False
        Dim i As Integer, j As Integer
        Dim objDb As ClassDbFunctions
        Dim SchemeCode As String = ""
        objDb = New ClassDbFunctions
        dtVisit = New DataTable
        Dim OpnKey As String, PrevBoxContent As String
        Dim ContentData As String = ""
        OpnKey = ""
        PrevBoxContent = ""
        Try
            ' The patient number and doctor code come straight from the request values "pt_no" and
            ' "DoCode". An empty visit list hides the whole previous-orders panel.
            dtVisit = objPBLL.GetDentalOpVisits(Request("pt_no"), Request("DoCode"))
            If dtVisit.Rows.Count > 0 Then
                For i = 0 To dtVisit.Rows.Count - 1
                    ' A nonzero hdnOpnKey keeps only visits whose OPN_KEY is strictly lower. With
                    ' hdnOpnKey 120, visits keyed 120 and 125 are skipped and 118 is listed. With
                    ' "0", every visit is listed.
                    If hdnOpnKey.Value <> 0 Then
                        If hdnOpnKey.Value <= dtVisit.Rows(i).Item("OPN_KEY") Then
                            Continue For
                        End If
                    End If

                    ' The heading opens a div that stays open until the order table is added at
                    ' the end of the iteration. The visit key, serial number and doctor code are
                    ' carried in hidden inputs inside it, and text values are HTML-encoded before
                    ' going into the markup.
                    OpnKey = "<div style='border:1px solid; border-color:rgb(204, 204, 204);margin-bottom: 8px;'><h4><div>"
                    OpnKey = OpnKey & "<span style='padding-right:50px'>" & objDb.GetDateString(dtVisit.Rows(i).Item("VISITDATE"), "dd/MM/yyyy") & " <input type='hidden' id='hdnVisitKey' value='" & HttpUtility.HtmlEncode(Convert.ToString(dtVisit.Rows(i).Item("OPN_KEY"))) & "'/><input type='hidden' id='hdnVisitSlNo' value='" & HttpUtility.HtmlEncode(Convert.ToString(dtVisit.Rows(i).Item("VisitSlNo"))) & "'/> </span> "

                    OpnKey = OpnKey & "<span style='padding-left:50px'>" & HttpUtility.HtmlEncode(Convert.ToString(dtVisit.Rows(i).Item("SalutAlieas"))) & " " & HttpUtility.HtmlEncode(Convert.ToString(dtVisit.Rows(i).Item("DOCTOR"))) & "<input type='hidden' id='hdnDocCode' value='" & HttpUtility.HtmlEncode(Convert.ToString(dtVisit.Rows(i).Item("DoCode"))) & "' ></span> "
                    OpnKey = OpnKey & "</div></h4>"
                    ' The visit record sets the IsIns flag and the scheme code that are passed to
                    ' the order lookup. A non-empty InsuranceNo gives True and an empty one gives
                    ' False, so the flag is set afresh for every visit.
                    objOPVisitDto = oVisitBLL.GetVisit(dtVisit.Rows(i).Item("VisitSlNo"), Request("Pt_no"), dtVisit.Rows(i).Item("DoCode"), "")
                    If objOPVisitDto.InsuranceNo.Length > 0 Then
                        IsIns = True
                        objInsDto = objInsuranceBBL.GetInsurancesByInsSlNo(objOPVisitDto.InsuranceNo)
                    Else
                        IsIns = False
                    End If
                    SchemeCode = objOPVisitDto.SchemeCode
                    dtPrevOrd = objPBLL.GetDentalOrder(Request("Pt_no"), dtVisit.Rows(i).Item("VisitSlNo"), dtVisit.Rows(i).Item("DoCode"), SchemeCode, IsIns)

                    ' The table, header included, is written only when there are order lines. For
                    ' a visit without orders, PrevBoxContent therefore stays empty.
                    If dtPrevOrd.Rows.Count > 0 Then
                        PrevBoxContent = "<table style='table-layout: fixed; padding-top:5px' width='100%' border='0' id='tblDentPrevOrder' class='FS12 TableDataHover CommonTable dataTable'>"

                        PrevBoxContent = PrevBoxContent & "<thead>"
                        PrevBoxContent = PrevBoxContent & "<tr class='TableHead'>"
                        PrevBoxContent = PrevBoxContent & "<th style='' align='center'>Tooth #.</th>"
                        PrevBoxContent = PrevBoxContent & "<th style='' align='center'>Surface</th>"
                        PrevBoxContent = PrevBoxContent & "<th style='' align='left'>Procedure</th>"
                        PrevBoxContent = PrevBoxContent & "<th align='left' style=''>Qty</th>"
                        PrevBoxContent = PrevBoxContent & "<th align='left' style='width: 8%'>CDT Code</th>"
                        PrevBoxContent = PrevBoxContent & "<th align='left' style=''>Date</th>"
                        PrevBoxContent = PrevBoxContent & "<th align='left' style=''>Remarks</th>"
                        PrevBoxContent = PrevBoxContent & "</tr>"
                        PrevBoxContent = PrevBoxContent & "</thead>"
                        PrevBoxContent = PrevBoxContent & "<tbody>"
                        For j = 0 To dtPrevOrd.Rows.Count - 1
                            PrevBoxContent = PrevBoxContent & "<tr class='TableData' style='border-top: 2px solid rgb(0, 0, 0);'>"

                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("ToothNo"))) & "</td>"
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("Surface"))) & "</td>"
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("Description"))) & "</td>"
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("Qty"))) & "</td>"
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("CPT"))) & "</td>"
                            ' Dates go through GetDateString as day/month/year instead of
                            ' HtmlEncode, unlike the other cells.
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & objDb.GetDateString(dtPrevOrd.Rows(j).Item("DATE"), "dd/MM/yyyy") & "</td>"
                            PrevBoxContent = PrevBoxContent & "<td style='white-space:pre-wrap; word-wrap:break-word' align='left'>" & HttpUtility.HtmlEncode(Convert.ToString(dtPrevOrd.Rows(j).Item("Remarks"))) & "</td>"
                            PrevBoxContent = PrevBoxContent & "</tr>"
                        Next
                        PrevBoxContent = PrevBoxContent & "</tbody>"
                        PrevBoxContent = PrevBoxContent & "</table>"
                    End If

                    ' The closing div here matches the one opened in the heading. Both buffers are
                    ' cleared so the next visit starts fresh. Without clearing PrevBoxContent, a
                    ' later visit with no orders would reuse this visit's table.
                    If PrevBoxContent <> "" Then
                        OpnKey = OpnKey & PrevBoxContent
                        OpnKey = OpnKey & "</div>"
                        ContentData = ContentData & OpnKey
                        OpnKey = ""
                        PrevBoxContent = ""
                    Else
                        ' A heading without orders is dropped, so visits with no order lines leave
                        ' nothing in the summary.
                        OpnKey = ""
                    End If
                Next
                ' Even when visits exist, the panel is hidden if every visit was filtered out or
                ' had no orders.
                If ContentData = "" Then
                    divPreviousDentalOrders.Visible = False
                Else
                    divPreviousDentalOrders.Visible = True
                    divDentalOrderSummary.InnerHtml = ContentData
                    divDentalOrderSummary.Visible = True
                    ' Marks the summary as filled, then has RunScript set the image with id
                    ' imgDentalOrdersShow to MinusSmall.png on the client.
                    hdnPrevOrderLoadCounter.Value = "1"
                    RunScript("$('#imgDentalOrdersShow').attr('src', '../img/MinusSmall.png');", False)
                End If
            Else
                divPreviousDentalOrders.Visible = False
            End If
        Catch ex As Exception
            Dim objGen As New GenFunction
            objGen.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

End Class
