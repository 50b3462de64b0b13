Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Reads the outpatient limit of one insurance record into an InsuranceDto.
    ''' </summary>
    Public Class InsuranceBLL
        ''' <summary>The insurance; MaxLimit_OP is 0 for an unknown number.</summary>
        Public Function GetInsurancesByInsSlNo(ByVal insuranceNo As String) As InsuranceDto
            Dim dto As New InsuranceDto()
            Dim limit As Object = DentalDb.Scalar("SELECT MAXLIMIT_OP FROM Insurance WHERE INS_SLNO = @p0", insuranceNo)
            ' Scalar gives Nothing when no Insurance row matches, so MaxLimit_OP then keeps the
            ' value a new InsuranceDto starts with.
            If limit IsNot Nothing Then dto.MaxLimit_OP = CDbl(limit)
            Return dto
        End Function
    End Class
End Namespace
