Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>Created by the page; none of its members is used here.</summary>
    Public Class PhyFileBLL
    End Class
End Namespace
