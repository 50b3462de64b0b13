Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>An outpatient consultation (OP) of a patient with a doctor on a visit.</summary>
    Public Class OpConsultDto
        Public Property OpnKey As Long
        Public Property DoctorCode As String
        Public Property VisitSlNo As String
        Public Property PatientNo As String
        Public Property VisitDate As Date
        Public Property UserCode As String
        Public Property Priority As String
        Public Property MultiHospitalCode As String
        Public Property DayAge As Integer
        Public Property MonthAge As Integer
        Public Property YearAge As Integer
    End Class
End Namespace
