Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web.HttpContext


Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Reads the visit from the query string and the exam fields from the page controls, and saves
    ''' them through DentalOrderingBLL together with the consultation. On success it reads the
    ''' consultation again, shows the success scripts, reloads the entry and returns True. On a
    ''' False save or any exception it shows the error script and returns False, and only the
    ''' exception path writes a log entry.
    ''' </summary>
    Private Function SaveDentalExamEntry() As Boolean
        Dim objDentalOrdering As New DentalOrderingBLL()
        Dim objOpConsult As New OpConsultDto()
        Dim objOpBll As New OpConsultBLL()
        Dim objDto As New DentalExmEntryDto()
        Dim objFun As New GenFunction()
        Dim VDate As Date
        Try

            ' The visit date must be in dd/MM/yyyy form. If it is not, the throw goes straight to
            ' the handler below, before the lookup and the save.
            If objFun.ConvertToDate(Request("VisitDate"), VDate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid Visit Date")
            End If
            ' The looked-up consultation is kept, but the next five lines overwrite its key fields
            ' with the request and session values.
            objOpConsult = objOpBll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            objOpConsult.DoctorCode = Request("DoCode")
            objOpConsult.VisitSlNo = Request("VisitNo")
            objOpConsult.PatientNo = Request("pt_no")
            objOpConsult.VisitDate = VDate
            objOpConsult.UserCode() = Session("UserCode")
            ' Val turns a blank or non-numeric hidden value into 0.
            objDto.GISlno = Val(hidGISlno.Value)
            ' Each checkbox is stored as the single letter "Y" when checked and "N" otherwise.
            objDto.LYM_SYMM = IIf(chkSymmmetries.Checked = True, "Y", "N")
            objDto.LYM_SWEL = IIf(chkSwelling.Checked = True, "Y", "N")
            objDto.LYM_PAIN = IIf(chkPain.Checked = True, "Y", "N")
            ' Every free-text field has its single quotes doubled, so O'Brien is stored as
            ' O''Brien.
            objDto.LYM_OTH = txtLymOth.Value.Replace("'", "''")
            objDto.IO_LIPS = txtLips.Value.Replace("'", "''")
            objDto.IO_CHEEKS = txtCheeks.Value.Replace("'", "''")
            objDto.IO_TONQUE = txtTongue.Value.Replace("'", "''")
            objDto.IO_PHARYNX = txtPharynx.Value.Replace("'", "''")
            objDto.IO_FOM = txtFOM.Value.Replace("'", "''")
            objDto.IO_OTHERS = txtIntraOralOth.Value.Replace("'", "''")
            objDto.GST_ENTRY = txtGST.Value.Replace("'", "''")
            objDto.PS_COLOR = txtExmColor.Value.Replace("'", "''")
            objDto.PS_MARGINS = txtMargins.Value.Replace("'", "''")
            objDto.PS_PAPILLAE = txtPapillae.Value.Replace("'", "''")
            objDto.PS_CONSISTANCY = txtConsistency.Value.Replace("'", "''")
            objDto.PS_ARCHI = txtArchitecture.Value.Replace("'", "''")
            objDto.P_BLEEDING = IIf(chkBleeding.Checked = True, "Y", "N")
            objDto.P_SUPRESSION = IIf(chkSupression.Checked = True, "Y", "N")
            objDto.P_POCKETING = IIf(chkPocketing.Checked = True, "Y", "N")
            objDto.PCC_EXAMMINATION = txtExamination.Value.Replace("'", "''")
            objDto.PCC_PREVEXAMINREMARKS = txtPreviousExamination.Value.Replace("'", "''")
            ' If the list has no selected item, SelectedItem is Nothing and this line throws into
            ' the handler.
            objDto.RH_CODE = ddlReferenceHospital.SelectedItem.Value
            If objDentalOrdering.SaveDentalExamEntry(objDto, objOpConsult) Then
                ' The consultation is read again after the save, so hdnOpnKey gets the OpnKey as
                ' it is stored after the write.
                objOpConsult = objOpBll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                hdnOpnKey.Value = objOpConsult.OpnKey()
                RunScript("ShowSuccess();", False)
                RunScript("setDatePicker();", False)
                GetDentalExamEntry()
                Return True
            Else
                RunScript("ShowError('Error','Failed to Save Examination Entry');", False)
                Return False
            End If
        Catch ex As Exception
            ' The exception message and the raw request URL go to the log, not to the user, who
            ' sees only the generic error.
            RunScript("ShowError('Error','Failed to Save Examination Entry');", False)
            objFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & Current.Request.RawUrl, ex, "", "")

            Return False

        End Try
    End Function

  
End Class
