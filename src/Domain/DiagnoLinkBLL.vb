Namespace Cylaza.Mediware.CAS.Domain
    Public Class DiagnoLinkBLL
        ''' <summary>INC_DIAGMANDATORY "Y" when insurance claims need a principal diagnosis.</summary>
        Public Function GetICDMandatoryDL() As DataTable
            Return DentalDb.Table("SELECT INC_DIAGMANDATORY FROM HospitalSettings ORDER BY HO_CODE LIMIT 1")
        End Function
    End Class
End Namespace
