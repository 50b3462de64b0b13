Namespace Cylaza.Mediware.CAS.Domain
    Public Class BillingBLL
        ''' <summary>The co-pay rule of the insurance's category for the code (INC_EXCLUDELIMIT "Y" = outside the credit limit).</summary>
        Public Function GetCoperBasedOnCategory(ByVal insuranceNo As String, ByVal pdCode As String) As DataTable
            Return DentalDb.Table("SELECT c.INC_SLNO, c.INC_CODE, c.PD_CODE, c.INC_EXCLUDELIMIT FROM Insurance i JOIN InsCategory c ON c.INC_CODE = i.INC_CODE " &
                "WHERE i.INS_SLNO = @p0 AND c.PD_CODE = @p1", insuranceNo, pdCode)
        End Function
    End Class
End Namespace
