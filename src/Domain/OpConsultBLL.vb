Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>The outpatient consultation of a patient with a doctor on a visit (OPN_KEY).</summary>
    Public Class OpConsultBLL
        ''' <summary>The consultation, or a DTO with OpnKey 0 when the visit has none yet. flag is always "N" on this page.</summary>
        Public Function GetOpConsultation(ByVal visitSlNo As String, ByVal ptNo As String, ByVal doCode As String, ByVal flag As String) As OpConsultDto
            Dim dto As New OpConsultDto() With {.VisitSlNo = visitSlNo, .PatientNo = ptNo, .DoctorCode = doCode}
            Dim dt As DataTable = DentalDb.Table("SELECT OPN_KEY, VISIT_DATE, USER_CODE, HO_CODE, PRIORITY FROM OpConsult WHERE VSC_SLNO = @p0 AND PT_NO = @p1 AND DO_CODE = @p2", visitSlNo, ptNo, doCode)
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    dto.OpnKey = .Item("OPN_KEY")
                    If Not IsDBNull(.Item("VISIT_DATE")) Then dto.VisitDate = .Item("VISIT_DATE")
                    dto.UserCode = .Item("USER_CODE").ToString()
                    dto.MultiHospitalCode = .Item("HO_CODE").ToString()
                    dto.Priority = .Item("PRIORITY").ToString()
                End With
            End If
            Return dto
        End Function

        ''' <summary>True while the visit is not closed.</summary>
        Public Function IsEditable(ByVal visitSlNo As String, ByVal ptNo As String, ByVal doCode As String) As Boolean
            Return CLng(DentalDb.Scalar("SELECT COUNT(*) FROM Visit WHERE VSC_SLNO = @p0 AND PT_NO = @p1 AND DO_CODE = @p2 AND VSC_STATUS <> 'C'", visitSlNo, ptNo, doCode)) > 0
        End Function

        ''' <summary>Marks the consultation's results (diagnosis) ready.</summary>
        Public Sub UpdateRsltReadyStatus(ByVal visitSlNo As String, ByVal doCode As String)
            DentalDb.Execute("UPDATE OpConsult SET RSLT_READY = 'Y' WHERE VSC_SLNO = @p0 AND DO_CODE = @p1", visitSlNo, doCode)
        End Sub

        Public Function GetReconsultstatus(ByVal visitSlNo As String, ByVal doCode As String) As DataTable
            Return DentalDb.Table("SELECT VSC_STATUS, RECONSULT FROM Visit WHERE VSC_SLNO = @p0 AND DO_CODE = @p1", visitSlNo, doCode)
        End Function

        ''' <summary>Clears the reconsultation mark of a closed visit once the doctor has saved; False when nothing changed.</summary>
        Public Function ChangeReconsultStatus(ByVal visitSlNo As String, ByVal doCode As String) As Boolean
            Return DentalDb.Execute("UPDATE Visit SET RECONSULT = 'N' WHERE VSC_SLNO = @p0 AND DO_CODE = @p1 AND RECONSULT = 'Y'", visitSlNo, doCode) > 0
        End Function
    End Class
End Namespace
