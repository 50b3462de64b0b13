Namespace Cylaza.Mediware.CAS.Domain
    Public Class PatientBLL
        ''' <summary>
        ''' The patient with the age today as years, months and days (PTN_YEARAGE, PTN_MONTHAGE, PTN_DAYAGE).
        ''' The page always passes "" for the other four arguments.
        ''' </summary>
        Public Function GetPatientById(ByVal ptNo As String, ByVal arg2 As String, ByVal arg3 As String, ByVal arg4 As String, ByVal arg5 As String) As DataTable
            Dim dt As DataTable = DentalDb.Table("SELECT PT_NO, PT_NAME, PT_GENDER, PT_DOB FROM Patient WHERE PT_NO = @p0", ptNo)
            dt.Columns.Add("PTN_YEARAGE", GetType(Integer))
            dt.Columns.Add("PTN_MONTHAGE", GetType(Integer))
            dt.Columns.Add("PTN_DAYAGE", GetType(Integer))
            For Each r As DataRow In dt.Rows
                Dim dob As Date = r("PT_DOB")
                Dim months As Integer = (Date.Today.Year - dob.Year) * 12 + Date.Today.Month - dob.Month - If(Date.Today.Day < dob.Day, 1, 0)
                r("PTN_YEARAGE") = months \ 12
                r("PTN_MONTHAGE") = months Mod 12
                r("PTN_DAYAGE") = (Date.Today - dob.AddMonths(months)).Days
            Next
            Return dt
        End Function
    End Class
End Namespace
