Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Settings of one doctor.</summary>
    Public Class DoctorSettingsDto
        Public Property DoctorDiagMandatory As String
    End Class
End Namespace
