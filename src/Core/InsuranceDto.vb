Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>An insurance of a patient.</summary>
    Public Class InsuranceDto
        Public Property MaxLimit_OP As Double
    End Class
End Namespace
