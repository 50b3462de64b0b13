Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>An investigation (laboratory test or treatment) ordered on a consultation.</summary>
    Public Class InvestigationDto
        Public Enum InvestigationType
            Laboratory
            Treatment
        End Enum
    End Class
End Namespace
