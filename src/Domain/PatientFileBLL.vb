Namespace Cylaza.Mediware.CAS.Domain
    Public Class PatientFileBLL
        ''' <summary>The patient's own file location (FTP and HTTP), if one is set; no row means the hospital's.</summary>
        Public Function GetScannedFilePath(ByVal ptNo As String) As DataTable
            Return DentalDb.Table("SELECT f.SFN_PATHID, f.SFC_FTPPATH, f.SFC_FTPPATHUSNAME, f.SFC_FTPPATHPWD, f.SFC_HTTPPATH " &
                "FROM Patient p JOIN ScannedFilePath f ON f.SFN_PATHID = p.SFN_PATHID WHERE p.PT_NO = @p0", ptNo)
        End Function
    End Class
End Namespace
