Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>Created by the page; none of its members is used here.</summary>
    Public Class DischargeDiagnosisBLL
    End Class
End Namespace
