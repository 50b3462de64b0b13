Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>A scanned-file location of a patient.</summary>
    Public Class PatientFileDto
        Public Property ftpFilePathID As Long
    End Class
End Namespace
