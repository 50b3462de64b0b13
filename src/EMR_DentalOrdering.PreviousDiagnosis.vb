' Decides whether the page shows a patient's earlier dental diagnoses and builds the HTML for
' them. Both methods fetch the patient's dental visits for the doctor named in the query string,
' skip visits whose OPN_KEY is not below the current key in hdnOpnKey, and query diagnoses for
' each remaining visit. CheckForPreviousDentalDiagnosis only toggles divPreviousDentalDiagnosis,
' while LoadPreviousDentalDiagnosis renders every qualifying visit into divDiagnosisSummary.
' Exceptions in either method are logged and swallowed, so visibility keeps whatever value it last
' had.
Imports System.Web.UI.WebControls
Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Drawing
Imports System.Math
Imports System.Web.UI
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core

Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Sets divPreviousDentalDiagnosis visible as soon as one earlier visit has diagnoses. It
    ''' performs no rendering.
    ''' </summary>
    Private Sub CheckForPreviousDentalDiagnosis()
        Dim dbDoOrder As New DentalOrderingBLL
        Dim dt, dtbindDiagnosis As DataTable

        dt = New DataTable
        dtbindDiagnosis = New DataTable

        Dim Result As Integer


        Try
            ' Visits come from the pt_no and DoCode query string values. The section's visibility
            ' depends only on which rows qualify.
            dt = dbDoOrder.GetDentalOpVisits(Request("pt_no"), Request("DoCode"))
            If dt.Rows.Count > 0 Then

                For Result = 0 To dt.Rows.Count - 1

                    ' When hdnOpnKey is zero, every row is skipped, so visibility is left as it
                    ' was before the call.
                    If hdnOpnKey.Value <> 0 Then
                        ' Visits at or after the current key hide the section. The loop does not
                        ' exit here, so a later, earlier-keyed row can still show it. For example,
                        ' with key 50 and rows 60 then 40, row 60 hides the section and row 40 is
                        ' then checked for diagnoses.
                        If hdnOpnKey.Value <= dt.Rows(Result)("OPN_KEY") Then
                            divPreviousDentalDiagnosis.Visible = False
                        Else
                            ' Diagnoses are looked up by patient, the row's own DoCode and its
                            ' OPN_KEY.
                            dtbindDiagnosis = dbDoOrder.LoadDiagnosis(Request("Pt_no"), Convert.ToString(dt.Rows(Result)("DoCode")), Convert.ToInt32(dt.Rows(Result)("OPN_KEY")))

                            If dtbindDiagnosis IsNot Nothing AndAlso dtbindDiagnosis.Rows.Count > 0 Then
                                divPreviousDentalDiagnosis.Visible = True
                                ' One visit with diagnoses is enough. Stopping here keeps a later
                                ' row from hiding the section again.
                                Exit For
                            End If
                        End If
                    End If


                Next

            Else
                ' With no visits at all, the section is hidden.
                divPreviousDentalDiagnosis.Visible = False
            End If

        Catch ex As Exception

            Dim objGenFun As New GenFunction
            ' The error is only logged, and visibility is not reset.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " + ex.Message + " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

#Region "DENTAL DIAGNOSIS INFORMATIONS"
    ''' <summary>
    ''' Builds one bordered block per earlier visit that has diagnoses. The blocks are joined into
    ''' divDiagnosisSummary, and the section is shown only if at least one block was produced.
    ''' </summary>
    Protected Sub LoadPreviousDentalDiagnosis()
        Dim dbDoOrder As New DentalOrderingBLL
        Dim dtbindDiagnosis As New System.Data.DataTable
        Dim dto As New VisitDto
        Dim vdb As New VisitBLL
        Dim i, interval As Integer
        Dim dbFunc As New ClassDbFunctions
        Dim Vdt As New DataTable

        Dim outerDiagnosisHtml, innerDiagnosisHtml As String
        innerDiagnosisHtml = ""
        outerDiagnosisHtml = ""
        Dim PreviousDiagnosisTable As String = ""
        Try
            ' Uses the same visit query as CheckForPreviousDentalDiagnosis, so both methods agree
            ' on which visits exist.
            Vdt = dbDoOrder.GetDentalOpVisits(Request("pt_no"), Request("DoCode"))
            If Vdt.Rows.Count > 0 Then

                For i = 0 To Vdt.Rows.Count - 1


                    ' Unlike the check method, a zero hdnOpnKey skips nothing here, so all visits
                    ' are rendered.
                    If hdnOpnKey.Value <> 0 AndAlso hdnOpnKey.Value <= Vdt.Rows(i)("OPN_KEY") Then
                        Continue For
                    End If

                    ' The block's outer div stays open here. It is closed later, only when a
                    ' diagnosis table is appended.
                    innerDiagnosisHtml = "<div style='border:1px solid; border-color:rgb(204, 204, 204);margin-bottom: 8px;'><h4><div>"
                    ' The visit date is shown as dd/MM/yyyy. The visit key and serial number are
                    ' carried in hidden inputs, and each value is HTML-encoded before insertion.
                    innerDiagnosisHtml = innerDiagnosisHtml & "<span style='padding-right:50px'>" & Server.HtmlEncode(dbFunc.GetDateString(CDate(Vdt.Rows(i)("VISITDATE")), "dd/MM/yyyy")) & " <input type='hidden' id='hdnVisitKey' value='" & Server.HtmlEncode(Convert.ToString(Vdt.Rows(i)("OPN_KEY"))) & "'/><input type='hidden' id='hdnVisitSlNo' value='" & Server.HtmlEncode(Convert.ToString(Vdt.Rows(i)("VisitSlNo"))) & "'/> </span> "

                    innerDiagnosisHtml = innerDiagnosisHtml & "<span style='padding-left:50px'>" & Server.HtmlEncode(Convert.ToString(Vdt.Rows(i)("SalutAlieas"))) & " " & Server.HtmlEncode(Convert.ToString(Vdt.Rows(i)("DOCTOR"))) & "<input type='hidden' id='hdnDocCode' value='" & Server.HtmlEncode(Convert.ToString(Vdt.Rows(i)("DoCode"))) & "' ></span> "
                    innerDiagnosisHtml = innerDiagnosisHtml & "</div></h4>"

                    dto = vdb.GetVisit(Vdt.Rows(i)("VisitSlNo"), Request("Pt_no"), Vdt.Rows(i)("DoCode"), "")
                    ' The diagnosis rows here decide whether this visit's block is kept at all.
                    dtbindDiagnosis = dbDoOrder.LoadDiagnosis(Request("Pt_no"), Convert.ToString(Vdt.Rows(i)("DoCode")), Convert.ToInt32(Vdt.Rows(i)("OPN_KEY")))
                    If dtbindDiagnosis.Rows.Count > 0 Then
                        PreviousDiagnosisTable = "<table style='table-layout: fixed; padding-top:5px;width:100%;font-size:15px !important;' border='0' id='tblDentPrevDiagnosis' class='TableDataHover CommonTable dataTable'>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<thead>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<tr class='TableHead'>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th style='' align='center' style='width:10%;'>Tooth #.</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th style='' align='center' style='width:10%;'>Surface</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th style='' align='left' style='width:10%;'>ICD</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th align='left'  style='width:40%;'>Diagnosis Name</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th align='left' style='width: 10%'>Level</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<th align='left' style='width:10%;'>Type</th>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "</thead>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "<tbody>"
                        ' Each diagnosis becomes one table row. Text columns are HTML-encoded.
                        For interval = 0 To dtbindDiagnosis.Rows.Count - 1
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<tr class='TableData' style='border-top: 2px solid rgb(0, 0, 0);'>"
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & Server.HtmlEncode(Convert.ToString(dtbindDiagnosis.Rows(interval)("ToothNo"))) & "</td>"
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & Server.HtmlEncode(Convert.ToString(dtbindDiagnosis.Rows(interval)("Surface"))) & "</td>"
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & Server.HtmlEncode(Convert.ToString(dtbindDiagnosis.Rows(interval)("ICD_CODE"))) & "</td>"
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & Server.HtmlEncode(Convert.ToString(dtbindDiagnosis.Rows(interval)("ICD_DESC"))) & "</td>"
                            ' An ICD_LEVEL of "1" shows Principal, any other non-null value shows
                            ' Secondary, and DBNull leaves the cell blank.
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & If(Not IsDBNull(dtbindDiagnosis.Rows(interval)("ICD_LEVEL")), If(dtbindDiagnosis.Rows(interval)("ICD_LEVEL") = "1", "Principal", "Secondary"), "") & " </td>"
                            ' An ICD_TYPE of "1" shows Provisional, any other non-null value shows
                            ' Final, and DBNull leaves the cell blank.
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "<td style='white-space:pre-wrap; word-wrap:break-word'>" & If(Not IsDBNull(dtbindDiagnosis.Rows(interval)("ICD_TYPE")), If(dtbindDiagnosis.Rows(interval)("ICD_TYPE") = "1", "Provisional", "Final"), "") & "</td>"
                            PreviousDiagnosisTable = PreviousDiagnosisTable & "</tr>"
                        Next
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "</tbody>"
                        PreviousDiagnosisTable = PreviousDiagnosisTable & "</table>"
                    End If
                    ' PreviousDiagnosisTable is cleared after each use. It is therefore non-empty
                    ' only when this visit produced a table. The block's closing div is added only
                    ' in that case.
                    If PreviousDiagnosisTable <> "" Then
                        innerDiagnosisHtml = innerDiagnosisHtml & PreviousDiagnosisTable
                        innerDiagnosisHtml = innerDiagnosisHtml & "</div>"
                        ' Only completed blocks reach the accumulated HTML. Resetting the inner
                        ' string keeps the next visit's header from being prefixed with this one.
                        outerDiagnosisHtml = outerDiagnosisHtml & innerDiagnosisHtml
                        innerDiagnosisHtml = ""
                        PreviousDiagnosisTable = ""
                    Else
                        ' The header built for a visit without diagnoses is discarded, so that
                        ' visit does not appear.
                        innerDiagnosisHtml = ""
                    End If
                Next
                ' An empty result means no qualifying visit had diagnoses, so the section stays
                ' hidden even though visits exist.
                If outerDiagnosisHtml = "" Then
                    divPreviousDentalDiagnosis.Visible = False
                Else
                    Me.divPreviousDentalDiagnosis.Visible = True
                    Me.divDiagnosisSummary.InnerHtml = outerDiagnosisHtml
                    Me.divDiagnosisSummary.Visible = True
                    ' Sets the hidden counter to "1" and switches the toggle image to the minus
                    ' icon, matching the expanded summary.
                    hdnPreviousDiagCounter.Value = "1"
                    RunScript("$('#imgDentalDiagnosisShow').attr('src', '../img/MinusSmall.png');", False)
                End If

            Else
                ' With no visits, the section is hidden and the summary is left untouched.
                divPreviousDentalDiagnosis.Visible = False
            End If

        Catch ex As Exception
            Dim objGenFun As New GenFunction
            ' The failure is logged with the method name and raw URL. Any partly built HTML is
            ' dropped.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " + ex.Message + " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

#End Region

End Class
