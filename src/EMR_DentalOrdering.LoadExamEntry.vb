Imports System.Data
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI.AttributeCollection
Imports System.Web.UI.ControlCollection
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls.HtmlControl
Imports System.IO
Imports System.Threading.Thread
Imports System.Web.HttpContext

Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "DentalExamEntry"
    ''' <summary>
    ''' Fills the general exam fields from the first saved row for this patient, visit, order code
    ''' and OpnKey. With no row, the fields keep their current values. Any error is only logged, and
    ''' fields assigned before the failing line keep their new values.
    ''' </summary>
    Private Sub GetDentalExamEntry()
        Dim objGenFun As New GenFunction
        Dim objDen As New DentalOrderingBLL
        Dim tblgetden As New DataTable
        Try
            ' CLng throws when hdnOpnKey is empty or not numeric, so the key must be set before
            ' this runs.
            tblgetden = objDen.GetDentalExamEntry(Request("Pt_no"), Request("VisitNo"), Request("DoCode"), CLng(hdnOpnKey.Value))
            If tblgetden.Rows.Count > 0 Then
                ' CStr fails on DBNull, so a null GI_SLNO stops the load before any other field is
                ' set.
                hidGISlno.Value = CStr(tblgetden.Rows(0)("GI_SLNO"))
                ' Only "Y" checks the box. Any other value, including DBNull (which gives ""),
                ' leaves it unchecked.
                chkSymmmetries.Checked = CBool(IIf(tblgetden.Rows(0)("LYM_SYMM").ToString() = "Y", True, False))
                chkSwelling.Checked = CBool(IIf(tblgetden.Rows(0)("LYM_SWEL").ToString() = "Y", True, False))
                chkPain.Checked = CBool(IIf(tblgetden.Rows(0)("LYM_PAIN").ToString() = "Y", True, False))
                ' DBNull text columns become an empty string instead of throwing.
                txtLymOth.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("LYM_OTH")), "", tblgetden.Rows(0).Item("LYM_OTH")))
                txtLips.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_LIPS")), "", tblgetden.Rows(0).Item("IO_LIPS")))
                txtCheeks.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_CHEEKS")), "", tblgetden.Rows(0).Item("IO_CHEEKS")))
                txtTongue.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_TONQUE")), "", tblgetden.Rows(0).Item("IO_TONQUE")))
                txtPharynx.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_PHARYNX")), "", tblgetden.Rows(0).Item("IO_PHARYNX")))
                txtFOM.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_FOM")), "", tblgetden.Rows(0).Item("IO_FOM")))
                txtIntraOralOth.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("IO_OTHERS")), "", tblgetden.Rows(0).Item("IO_OTHERS")))
                txtGST.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("GST_ENTRY")), "", tblgetden.Rows(0).Item("GST_ENTRY")))
                txtExmColor.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PS_COLOR")), "", tblgetden.Rows(0).Item("PS_COLOR")))
                txtMargins.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PS_MARGINS")), "", tblgetden.Rows(0).Item("PS_MARGINS")))
                txtPapillae.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PS_PAPILLAE")), "", tblgetden.Rows(0).Item("PS_PAPILLAE")))
                txtConsistency.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PS_CONSISTANCY")), "", tblgetden.Rows(0).Item("PS_CONSISTANCY")))
                txtArchitecture.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PS_ARCHI")), "", tblgetden.Rows(0).Item("PS_ARCHI")))
                chkBleeding.Checked = If(tblgetden.Rows(0).Item("P_BLEEDING").ToString() = "Y", True, False)
                chkSupression.Checked = If(tblgetden.Rows(0).Item("P_SUPRESSION").ToString() = "Y", True, False)
                chkPocketing.Checked = If(tblgetden.Rows(0).Item("P_POCKETING").ToString() = "Y", True, False)
                txtExamination.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PCC_EXAMMINATION")), "", tblgetden.Rows(0).Item("PCC_EXAMMINATION")))
                txtPreviousExamination.Value = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("PCC_PREVEXAMINREMARKS")), "", tblgetden.Rows(0).Item("PCC_PREVEXAMINREMARKS")))
                ' The reference hospital is assigned last, so a failure here leaves every other
                ' field already loaded.
                ddlReferenceHospital.SelectedValue = CStr(IIf(IsDBNull(tblgetden.Rows(0).Item("RH_CODE")), "", tblgetden.Rows(0).Item("RH_CODE")))

            End If
        Catch ex As Exception
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub
#End Region
End Class
