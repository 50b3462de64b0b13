Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>Hospital-wide settings: image FTP/web paths and the investigation-request flag.</summary>
    Public Class HospitalSettingsDto
        Public Property FtpImagePath As String
        Public Property FtpUserName As String
        Public Property FtpPassword As String
        Public Property WebImagePath As String
        Public Property EnableInvgstRequest As String
    End Class
End Namespace
