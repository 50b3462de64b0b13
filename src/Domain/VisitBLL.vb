Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Reads the insurance and scheme of one visit.
    ''' </summary>
    Public Class VisitBLL
        ''' <summary>The visit's insurance ("" when not insured) and scheme. The page always passes "" as flag.</summary>
        Public Function GetVisit(ByVal visitSlNo As String, ByVal ptNo As String, ByVal doCode As String, ByVal flag As String) As VisitDto
            Dim dto As New VisitDto()
            ' The visit is matched on visit number, patient and doctor together.
            Dim dt As DataTable = DentalDb.Table("SELECT INS_SLNO, SCHEME_CODE FROM Visit WHERE VSC_SLNO = @p0 AND PT_NO = @p1 AND DO_CODE = @p2", visitSlNo, ptNo, doCode)
            ' When nothing matches, InsuranceNo and SchemeCode keep the values a new VisitDto
            ' starts with.
            If dt.Rows.Count > 0 Then
                ' ToString turns a NULL INS_SLNO into "", which callers test by length.
                dto.InsuranceNo = dt.Rows(0)("INS_SLNO").ToString()
                dto.SchemeCode = dt.Rows(0)("SCHEME_CODE").ToString()
            End If
            Return dto
        End Function
    End Class
End Namespace
