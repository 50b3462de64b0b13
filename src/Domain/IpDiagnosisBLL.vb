Namespace Cylaza.Mediware.CAS.Domain
    Public Class IpDiagnosisBLL
        ''' <summary>The ICD code among the doctor's favourite diagnoses (no row when it is not one).</summary>
        Public Function GetDocFavoriteDiagnosis(ByVal doCode As String, ByVal icdCode As String, ByVal arg3 As String) As DataTable
            Return DentalDb.Table("SELECT DO_CODE, ICD_CODE FROM DocFavDiagnosis WHERE DO_CODE = @p0 AND ICD_CODE = @p1", doCode, icdCode)
        End Function
    End Class
End Namespace
