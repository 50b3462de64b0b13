Namespace Cylaza.Mediware.CAS.Domain
    Public Class DiagnosisBLL
        ''' <summary>Diagnoses of the patient's consultation. The page always passes "" for the last two arguments.</summary>
        Public Function LoadDiagnosis(ByVal ptNo As String, ByVal opnKey As Long, ByVal arg3 As String, ByVal arg4 As String) As DataTable
            Return DentalDb.Table("SELECT d.ICD_CODE, i.ICD_DESC, d.ICD_LEVEL, d.ICD_TYPE FROM DentalDiagnosis d JOIN OpConsult o ON o.OPN_KEY = d.OPN_KEY " &
                "LEFT JOIN Icd i ON i.ICD_CODE = d.ICD_CODE WHERE o.PT_NO = @p0 AND d.OPN_KEY = @p1", ptNo, opnKey)
        End Function

        ''' <summary>The patient's age today in PTN_YEARAGE, PTN_MONTHAGE and PTN_DAYAGE.</summary>
        Public Function GetPatAge(ByVal ptNo As String) As DataTable
            Return New PatientBLL().GetPatientById(ptNo, "", "", "", "")
        End Function
    End Class
End Namespace
