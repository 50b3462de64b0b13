Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Reads hospital-wide and per-doctor settings into DTOs.
    ''' </summary>
    Public Class SettingsBLL
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim dto As New HospitalSettingsDto()
            ' ORDER BY HO_CODE LIMIT 1 picks the row with the lowest hospital code, so exactly one
            ' settings row is used even when several exist.
            Dim dt As DataTable = DentalDb.Table("SELECT FTP_IMAGE_PATH, FTP_USER, FTP_PASSWORD, WEB_IMAGE_PATH, ENABLE_INVGST_REQUEST FROM HospitalSettings ORDER BY HO_CODE LIMIT 1")
            ' With no settings row, every field keeps its InsuranceDto-style default from the new
            ' HospitalSettingsDto.
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    dto.FtpImagePath = .Item("FTP_IMAGE_PATH").ToString()
                    dto.FtpUserName = .Item("FTP_USER").ToString()
                    dto.FtpPassword = .Item("FTP_PASSWORD").ToString()
                    dto.WebImagePath = .Item("WEB_IMAGE_PATH").ToString()
                    dto.EnableInvgstRequest = .Item("ENABLE_INVGST_REQUEST").ToString()
                End With
            End If
            Return dto
        End Function

        ''' <summary>The doctor's settings; DoctorDiagMandatory is "N" for a doctor without settings.</summary>
        Public Function GetDoctorSettings(ByVal doCode As String) As DoctorSettingsDto
            ' If(...) replaces only Nothing (no DoctorSettings row) with "N"; a row whose
            ' DIAG_MANDATORY is NULL returns DBNull, whose ToString gives an empty string.
            Return New DoctorSettingsDto() With {.DoctorDiagMandatory = If(DentalDb.Scalar("SELECT DIAG_MANDATORY FROM DoctorSettings WHERE DO_CODE = @p0", doCode), "N").ToString()}
        End Function
    End Class
End Namespace
