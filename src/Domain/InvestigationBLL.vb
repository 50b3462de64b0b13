Namespace Cylaza.Mediware.CAS.Domain
    Public Class InvestigationBLL
        ''' <summary>Unbilled laboratory or treatment investigations the doctor ordered on the consultation.</summary>
        Public Function LoadInvestigations(ByVal opnKey As Long, ByVal invType As InvestigationDto.InvestigationType, ByVal doCode As String, ByVal arg4 As String) As DataTable
            Return DentalDb.Table("SELECT x.ORD_CODE, x.ORD_DATE, x.AMT AS Value, x.SCHEME AS Scheme, x.EXCLUDE_LIMIT AS ExcludeCreditLimit " &
                "FROM OtherOrder x JOIN OpConsult o ON o.OPN_KEY = x.OPN_KEY WHERE x.OPN_KEY = @p0 AND x.ORD_TYPE = @p1 AND o.DO_CODE = @p2 AND x.BILLED = 'N'",
                opnKey, If(invType = InvestigationDto.InvestigationType.Laboratory, "L", "T"), doCode)
        End Function

        ''' <summary>"Y" when the procedure needs insurance approval under a scheme ("" = none), else "N".</summary>
        Public Function GetProcedureApprReqd(ByVal pdCode As String, ByVal schemeCode As String) As String
            Return If(DentalDb.Scalar("SELECT CASE WHEN @p1 <> '' AND INS_COVERED = 'Y' THEN APPROVAL_REQD ELSE 'N' END FROM DentalProcedure WHERE PD_CODE = @p0", pdCode, If(schemeCode, "")), "N").ToString()
        End Function
    End Class
End Namespace
