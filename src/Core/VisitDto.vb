Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>A patient visit; InsuranceNo is "" when the visit is not insured.</summary>
    Public Class VisitDto
        Public Property InsuranceNo As String = ""
        Public Property SchemeCode As String
    End Class
End Namespace
