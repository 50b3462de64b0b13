Imports System
Imports System.Data
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web
Imports System.Web.Services
Imports System.Net
Imports System.IO
Imports System.Configuration

Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "Save Exam Draw "

    ''' <summary>
    ''' Handles four optional drawings, one per hidden field, in a fixed order: upper buccal, lower
    ''' buccal, upper palatal, upper lingual. Each non-empty field is decoded, written to a temp PNG
    ''' and passed to FileUpload. The first failed upload shows a warning and returns False, so the
    ''' later drawings are not handled. If all uploads pass, the page data is reloaded and client
    ''' scripts are queued. Any exception is logged and gives False.
    ''' </summary>
    Private Function SaveExamDraw() As Boolean
        Dim oOpConsultDTO As New OpConsultDto
        Dim oOpConsultBLL As New OpConsultBLL
        Dim FileName As String
        Dim keyFolder As String
        Dim FolderName As String

        ' The Temp folder sits next to the current folder, and the PNGs below are written to the
        ' same place through MapPath(".."). The trailing backslash is needed because FileUpload
        ' appends the file name directly to this path.
        Dim filePath As String = Server.MapPath(".") + "\..\Documents\Temp\"

        Try
            Dim SplitSign As String
            Dim bytes As Byte()
            Dim fs As FileStream

            ' The patient number becomes part of both the temp file name and the FTP folder path,
            ' so it is checked before anything is written. A rejected value throws, and the Catch
            ' logs it and returns False. A missing or empty value passes this check.
            If Not IsPatientFolderName(Request("pt_no")) Then
                Throw New ArgumentException("Invalid patient number.", "pt_no")
            End If

            ' hdnOpnKey must be set before any upload. FolderCreate strips "<OpnKey>/" from the
            ' folder path when it has to build the missing parent folders first.
            oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            hdnOpnKey.Value = oOpConsultDTO.OpnKey

            ' An empty field means nothing was drawn for this view, so the block is skipped. The
            ' value is expected as "prefix,base64". Split(",")(1) keeps the text after the first
            ' comma. A value with no comma throws, which ends the method with False.
            If hidUBRImageData.Value <> "" Then
                SplitSign = hidUBRImageData.Value.Split(",")(1)
                bytes = Convert.FromBase64String(SplitSign)
                ' For example, pt_no 12345 gives the temp file 12345-UpperBuccalRgt.png.
                FileName = Request("pt_no") + "-" + "UpperBuccalRgt"
                ' FileMode.CreateNew throws if the file already exists, so any copy left by an
                ' earlier failed save is removed first.
                If File.Exists(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png") Then
                    File.Delete(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png")
                End If
                fs = New FileStream(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png", FileMode.CreateNew)
                fs.Write(bytes, 0, bytes.Length)
                ' Closing the stream flushes the bytes to disk before FileUpload reads the file
                ' back.
                fs.Close()
                oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                ' The OpnKey from this lookup names the innermost FTP folder for this drawing.
                FolderName = oOpConsultDTO.OpnKey
                keyFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                ' A missing setting falls back to "PatientDocs/". An empty setting puts patient
                ' folders at the FTP root. Any other value gets a "/" appended, so "Files" becomes
                ' "Files/".
                If IsNothing(keyFolder) Then
                    keyFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(keyFolder) Then
                    keyFolder = ""
                Else
                    keyFolder = keyFolder + "/"
                End If
                ' For example, keyFolder "PatientDocs/", patient 12345 and OpnKey 77 give
                ' "PatientDocs/12345/Dental/77/". Request lookups ignore key case, so PT_NO and
                ' pt_no read the same value.
                FolderName = keyFolder & Request("PT_NO") + "/Dental/" + FolderName + "/"
                ' The last argument is the patient's own folder, for example "PatientDocs/12345/".
                ' FolderCreate creates it first when the deeper path does not exist yet.
                If Not FileUpload(FileName, filePath, FolderName, keyFolder & Request("PT_NO") & "/") Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If
            ' This block repeats the steps above for the lower buccal drawing. Only the source
            ' field and the file suffix differ.
            If hidLBRImageData.Value <> "" Then
                SplitSign = hidLBRImageData.Value.Split(",")(1)
                bytes = Convert.FromBase64String(SplitSign)
                FileName = Request("pt_no") + "-" + "LowerBuccalRgt"
                If File.Exists(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png") Then
                    File.Delete(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png")
                End If
                fs = New FileStream(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png", FileMode.CreateNew)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
                oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                FolderName = oOpConsultDTO.OpnKey
                keyFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(keyFolder) Then
                    keyFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(keyFolder) Then
                    keyFolder = ""
                Else
                    keyFolder = keyFolder + "/"
                End If
                FolderName = keyFolder & Request("PT_NO") + "/Dental/" + FolderName + "/"
                If Not FileUpload(FileName, filePath, FolderName, keyFolder & Request("PT_NO") & "/") Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' This block handles the upper palatal drawing in the same way.
            If hidUPRImageData.Value <> "" Then
                SplitSign = hidUPRImageData.Value.Split(",")(1)
                bytes = Convert.FromBase64String(SplitSign)
                FileName = Request("pt_no") + "-" + "UpperpalatalRgt"
                If File.Exists(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png") Then
                    File.Delete(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png")
                End If
                fs = New FileStream(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png", FileMode.CreateNew)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
                oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                FolderName = oOpConsultDTO.OpnKey
                keyFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(keyFolder) Then
                    keyFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(keyFolder) Then
                    keyFolder = ""
                Else
                    keyFolder = keyFolder + "/"
                End If
                FolderName = keyFolder & Request("PT_NO") + "/Dental/" + FolderName + "/"
                If Not FileUpload(FileName, filePath, FolderName, keyFolder & Request("PT_NO") & "/") Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' This block handles the upper lingual drawing. It is the last of the four checked.
            If hidULRImageData.Value <> "" Then
                SplitSign = hidULRImageData.Value.Split(",")(1)
                bytes = Convert.FromBase64String(SplitSign)
                FileName = Request("pt_no") + "-" + "UpperLingualRgt"
                If File.Exists(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png") Then
                    File.Delete(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png")
                End If
                fs = New FileStream(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png", FileMode.CreateNew)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
                oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                FolderName = oOpConsultDTO.OpnKey
                keyFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(keyFolder) Then
                    keyFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(keyFolder) Then
                    keyFolder = ""
                Else
                    keyFolder = keyFolder + "/"
                End If
                FolderName = keyFolder & Request("PT_NO") + "/Dental/" + FolderName + "/"
                If Not FileUpload(FileName, filePath, FolderName, keyFolder & Request("PT_NO") & "/") Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' The reload runs only after every non-empty drawing has uploaded.
            GetDentalOrder()
            LoadDentalType()

            hidSelection.Value = ""
            LoadItems()
            ' The scripts are queued in order: the success message and page reload, then the date
            ' picker, then enabling the print button.
            RunScript("ShowSuccess();PageReload()", False)
            RunScript("setDatePicker();", False)
            RunScript("$('#btnPrint').removeAttr('disabled');", True)
            Return True
        Catch ex As Exception
            ' The log entry holds the method name, the exception message and the raw request
            ' address.
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile(("Method : " _
                                        + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                        + (ex.Message + (" Exception Path : " _
                                        + HttpContext.Current.Request.RawUrl))))), ex, "", "")
            Return False
        End Try
    End Function

#End Region

#Region "Save Draw (Teeth,Treat)"

    ''' <summary>
    ''' Type picks a single drawing. "Procedure" reads hidImageData, and "Diagnosis" reads
    ''' hidImgDiagnosis. Any other Type, including the default "", or an empty field leaves FileName
    ''' empty. In that case nothing is written or uploaded, but the reload still runs and True is
    ''' returned.
    ''' </summary>
    Private Function SaveDraw(Optional ByVal Type As String = "") As Boolean
        Dim oOpConsultDTO As New OpConsultDto
        Dim oOpConsultBLL As New OpConsultBLL
        ' The empty start value is what the FileName check below relies on to tell whether a
        ' drawing was chosen.
        Dim FileName As String = ""
        Dim keyFolder As String
        Dim FolderName As String

        Dim filePath As String = Server.MapPath(".") + "\..\Documents\Temp\"

        Try
            Dim SplitSign As String
            Dim bytes As Byte()
            Dim fs As FileStream

            If Not IsPatientFolderName(Request("pt_no")) Then
                Throw New ArgumentException("Invalid patient number.", "pt_no")
            End If

            oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            hdnOpnKey.Value = oOpConsultDTO.OpnKey

            If Type = "Procedure" Then
                If hidImageData.Value <> "" Then
                    SplitSign = hidImageData.Value.Split(",")(1)
                    bytes = Convert.FromBase64String(SplitSign)
                    ' For example, patient 12345 gives 12345-Teeth.
                    FileName = Request("pt_no") & "-Teeth"
                End If
            ElseIf Type = "Diagnosis" Then
                If hidImgDiagnosis.Value <> "" Then
                    SplitSign = hidImgDiagnosis.Value.Split(",")(1)
                    bytes = Convert.FromBase64String(SplitSign)
                    ' For example, patient 12345 gives 12345Diagnosis-Teeth, with no hyphen before
                    ' Diagnosis.
                    FileName = Request("pt_no") + "Diagnosis" & "-Teeth"
                End If
            End If


            ' From here on, the write, folder and upload steps are the same as in SaveExamDraw.
            If FileName <> String.Empty Then
                If File.Exists(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png") Then
                    File.Delete(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png")
                End If
                fs = New FileStream(Server.MapPath("..") & "/Documents/Temp/" & FileName & ".png", FileMode.CreateNew)
                fs.Write(bytes, 0, bytes.Length)
                fs.Close()
                oOpConsultDTO = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                FolderName = oOpConsultDTO.OpnKey
                keyFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(keyFolder) Then
                    keyFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(keyFolder) Then
                    keyFolder = ""
                Else
                    keyFolder = keyFolder + "/"
                End If
                FolderName = keyFolder & Request("PT_NO") + "/Dental/" + FolderName + "/"
                ' An upload failure returns False before the reload, so the page keeps its current
                ' state.
                If Not FileUpload(FileName, filePath, FolderName, keyFolder & Request("PT_NO") & "/") Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            GetDentalOrder()
            LoadDentalType()

            hidSelection.Value = ""
            LoadItems()
            RunScript("ShowSuccess();PageReload()", False)
            RunScript("setDatePicker();", False)
            RunScript("$('#btnPrint').removeAttr('disabled');", True)
            Return True
        Catch ex As Exception
            Dim objGenFunction As New GenFunction
            objGenFunction.AddToLogFile(("Method : " _
                                        + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                        + (ex.Message + (" Exception Path : " _
                                        + HttpContext.Current.Request.RawUrl))))), ex, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Null and empty values are accepted. "." and ".." are refused. Any other value passes only if
    ''' it holds none of the characters from Path.GetInvalidFileNameChars, which include the path
    ''' separators, so a value like "12345/../x" is rejected.
    ''' </summary>
    Private Shared Function IsPatientFolderName(ByVal value As String) As Boolean
        If String.IsNullOrEmpty(value) Then
            Return True
        End If
        If value = "." OrElse value = ".." Then
            Return False
        End If
        Return value.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

    'upload image
#End Region

#Region "Upload Image to FTP - Common"

    ''' <summary>
    ''' Picks the FTP server and login: the first row of the patient's scanned-file path when one
    ''' exists with a path, otherwise the hospital settings. It then asks FolderCreate for the
    ''' target folder, uploads FileName.png from sFilePath into it, and deletes the local temp copy.
    ''' It returns False when FolderCreate returns False or when any step throws; otherwise it
    ''' returns True.
    ''' </summary>
    Private Function FileUpload(ByVal FileName As String, ByVal sFilePath As String, ByVal folderName As String, ByVal patientfolder As String) As Boolean
        Dim objPFileBLL As New PatientFileBLL
        Dim objPFileDTO As New PatientFileDto
        Dim objGen As New GenFunction
        Try
            Dim objSetBLL As New SettingsBLL
            Dim objHospSetDTO As New HospitalSettingsDto
            objHospSetDTO = objSetBLL.GetHospitalSettings()
            Dim dtftp As New DataTable
            Dim ImgFileName, strftpPath, strftpUser, strftppass As String
            strftpPath = ""
            strftpUser = ""
            strftppass = ""
            dtftp = objPFileBLL.GetScannedFilePath(Request("pt_no"))
            If dtftp.Rows.Count > 0 Then
                ' A DBNull column becomes an empty string, so the check below can treat a missing
                ' path like an empty one.
                strftpPath = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATH")), "", dtftp.Rows(0)("SFC_FTPPATH"))
                strftpUser = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHUSNAME")), "", dtftp.Rows(0)("SFC_FTPPATHUSNAME"))
                strftppass = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHPWD")), "", dtftp.Rows(0)("SFC_FTPPATHPWD"))
                objPFileDTO.ftpFilePathID = IIf(IsDBNull(dtftp.Rows(0)("SFN_PATHID")), 0, dtftp.Rows(0)("SFN_PATHID"))

            Else
                strftpPath = objHospSetDTO.FtpImagePath
                strftpUser = objHospSetDTO.FtpUserName
                strftppass = objHospSetDTO.FtpPassword
            End If

            ' A patient row whose path is empty is replaced entirely by the hospital settings. Its
            ' user name is never paired with the hospital path.
            If strftpPath = "" Then
                strftpPath = objHospSetDTO.FtpImagePath
                strftpUser = objHospSetDTO.FtpUserName
                strftppass = objHospSetDTO.FtpPassword
            End If

            If FolderCreate(folderName, strftpUser, strftppass, strftpPath, patientfolder) Then
                ImgFileName = FileName & ".png"
                ' The target is the FTP path, then "/", then folderName, then "/", then the file
                ' name.
                UploadFile(sFilePath & ImgFileName, strftpPath & "/" & folderName & "/" & ImgFileName, strftpUser, strftppass)
                ' The delete runs only after UploadFile returns. UploadFile rethrows its
                ' WebException, so a failed upload skips the delete and the Catch returns False.
                ' The temp file is then left for the next save to remove before CreateNew.
                File.Delete(sFilePath & ImgFileName)
            Else
                Return False
            End If

        Catch ex As Exception
            objGen.AddToLogFile(("Method : " _
                                         + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                         + (ex.Message + (" Exception Path : " _
                                         + HttpContext.Current.Request.RawUrl))))), ex, "", "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Works the same as FileUpload, but the patient whose FTP path is looked up comes from PtNo
    ''' instead of the request.
    ''' </summary>
    Private Function ReFileUpload(ByVal FileName As String, ByVal sFilePath As String, ByVal folderName As String, ByVal patientfolder As String, ByVal PtNo As String) As Boolean
        Dim objPFileBLL As New PatientFileBLL
        Dim objPFileDTO As New PatientFileDto
        Dim objGen As New GenFunction
        Try
            Dim objSetBLL As New SettingsBLL
            Dim objHospSetDTO As New HospitalSettingsDto
            objHospSetDTO = objSetBLL.GetHospitalSettings()
            Dim dtftp As New DataTable
            Dim ImgFileName, strftpPath, strftpUser, strftppass As String
            strftpPath = ""
            strftpUser = ""
            strftppass = ""
            dtftp = objPFileBLL.GetScannedFilePath(PtNo)
            If dtftp.Rows.Count > 0 Then
                strftpPath = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATH")), "", dtftp.Rows(0)("SFC_FTPPATH"))
                strftpUser = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHUSNAME")), "", dtftp.Rows(0)("SFC_FTPPATHUSNAME"))
                strftppass = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHPWD")), "", dtftp.Rows(0)("SFC_FTPPATHPWD"))
                objPFileDTO.ftpFilePathID = IIf(IsDBNull(dtftp.Rows(0)("SFN_PATHID")), 0, dtftp.Rows(0)("SFN_PATHID"))

            Else
                strftpPath = objHospSetDTO.FtpImagePath
                strftpUser = objHospSetDTO.FtpUserName
                strftppass = objHospSetDTO.FtpPassword
            End If

            If strftpPath = "" Then
                strftpPath = objHospSetDTO.FtpImagePath
                strftpUser = objHospSetDTO.FtpUserName
                strftppass = objHospSetDTO.FtpPassword
            End If

            If FolderCreate(folderName, strftpUser, strftppass, strftpPath, patientfolder) Then
                ImgFileName = FileName & ".png"
                UploadFile(sFilePath & ImgFileName, strftpPath & "/" & folderName & "/" & ImgFileName, strftpUser, strftppass)
                File.Delete(sFilePath & ImgFileName)
            Else
                Return False
            End If

        Catch ex As Exception
            objGen.AddToLogFile(("Method : " _
                                         + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                         + (ex.Message + (" Exception Path : " _
                                         + HttpContext.Current.Request.RawUrl))))), ex, "", "")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sends an FTP make-directory for ftpPath/folder_name. A 550 reply whose description says the
    ''' path is missing triggers a rebuild one level at a time: first the patient folder, then
    ''' folder_name with "&lt;OpnKey&gt;/" removed, then folder_name itself. A 550 with any other
    ''' wording, such as an existing folder, returns True. Other WebExceptions are logged and also
    ''' end in True, so no path through this method that does not throw returns False.
    ''' </summary>
    Private Function FolderCreate(ByVal folder_name As String, ByVal userName As String, ByVal pass As String, ByVal ftpPath As String, ByVal patientfolder As String) As Boolean
        Try
            Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.WebRequest.Create(ftpPath & "/" & folder_name), System.Net.FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential(userName, pass) 'id password 
            request.Method = System.Net.WebRequestMethods.Ftp.MakeDirectory
            request.KeepAlive = False
            Dim response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            response.Close()
        Catch ex As WebException
            Dim exMsg As String
            Dim response As FtpWebResponse = ex.Response
            response.Close()

            ' ActionNotTakenFileUnavailable is FTP reply 550, which servers use both for "already
            ' exists" and for "parent missing".
            If (response.StatusCode = FtpStatusCode.ActionNotTakenFileUnavailable) Then

                ' The description is matched by text against two common server wordings for a
                ' missing parent path, compared case-sensitively.
                If (InStr(response.StatusDescription, "The system cannot find the path specified", CompareMethod.Binary) > 0 OrElse InStr(response.StatusDescription, "No such file or directory", CompareMethod.Binary) > 0) Then
                    ' Make-directory creates only one level, so parents are created before
                    ' children.
                    If (FolderCreate(patientfolder, userName, pass, ftpPath, patientfolder)) Then
                        ' For example, "PatientDocs/12345/Dental/77/" with hdnOpnKey 77 becomes
                        ' "PatientDocs/12345/Dental/".
                        exMsg = folder_name.Replace(hdnOpnKey.Value & "/", "")
                        If (FolderCreate(exMsg, userName, pass, ftpPath, patientfolder)) Then
                            If (FolderCreate(folder_name, userName, pass, ftpPath, patientfolder)) Then
                                Return True
                            End If
                        Else
                            Return True
                        End If
                    Else
                        Return True
                    End If
                Else
                    Return True
                End If

            End If
            response.Close()
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile(("Method : " _
                                       + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                       + (ex.Message + (" Exception Path : " _
                                       + HttpContext.Current.Request.RawUrl))))), ex, "", "")
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Reads the whole local file into memory and sends it in one upload in binary, passive mode.
    ''' It returns True once the server replies. A WebException is logged and rethrown, so callers
    ''' see failure as an exception, not as False.
    ''' </summary>
    Private Function UploadFile(ByVal SourceFile As String, ByVal FtpFileName As String,
                                ByVal ftpUserName As String, ByVal ftpPassword As String) As Boolean
        Try

            Dim ftprequest As System.Net.FtpWebRequest = DirectCast(WebRequest.Create(FtpFileName), System.Net.FtpWebRequest)
            ftprequest.Method = System.Net.WebRequestMethods.Ftp.UploadFile
            'ftp login 
            ftprequest.Credentials = New NetworkCredential(ftpUserName, ftpPassword) 'id password 
            ftprequest.UsePassive = True
            ftprequest.UseBinary = True
            ftprequest.KeepAlive = False

            'load file
            Dim bytFile As Byte()
            ' The file length is converted with CInt, so it must fit in an Integer. The whole file
            ' is read with a single Read call.
            Using strReader As New FileStream(SourceFile, FileMode.Open)
                bytFile = New Byte(CInt(strReader.Length) - 1) {}
                strReader.Read(bytFile, 0, CInt(strReader.Length))
                strReader.Flush()
                strReader.Close()
            End Using
            ' response 
            ftprequest.ContentLength = CLng(bytFile.Length)
            ' ContentLength is set before the request stream is opened, and the stream must be
            ' closed before GetResponse so the upload completes.
            Dim strMStream As Stream = ftprequest.GetRequestStream()
            strMStream.Write(bytFile, 0, bytFile.Length)
            strMStream.Close()

            ' GetResponse waits for the server to accept the transfer. A rejected upload raises a
            ' WebException here.
            Dim ftpresponse As System.Net.FtpWebResponse = DirectCast(ftprequest.GetResponse(), System.Net.FtpWebResponse)
            Return True
        Catch ex As WebException
            Dim ftpresponse As System.Net.FtpWebResponse = ex.Response
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile(("Method : " _
                                           + (System.Reflection.MethodBase.GetCurrentMethod().Name + (" , Exception: " _
                                           + (ex.Message + (" Exception Path : " _
                                           + HttpContext.Current.Request.RawUrl))))), ex, "", "")
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Sends an FTP directory listing for the folder. Any server answer gives True, and any
    ''' WebException gives False. Other exceptions pass to the caller.
    ''' </summary>
    Private Function FolderExists(ByVal folder_name As String, ByVal userName As String, ByVal pass As String, ByVal ftpPath As String) As Boolean
        Try
            Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.WebRequest.Create(ftpPath & "/" & folder_name), System.Net.FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential(userName, pass) 'id password 
            request.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
            request.KeepAlive = False
            Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            End Using

        Catch ex As WebException
            Dim response As FtpWebResponse = ex.Response

            Dim b As Boolean = False
            Return b
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the same server, login, keyFolder and "&lt;patient&gt;/Dental/&lt;OpnKey&gt;/" path
    ''' that the saves use. It then asks for the file's timestamp, which succeeds only if the file
    ''' exists. FileName must include its extension, such as ".png", because none is added here. A
    ''' WebException gives False; other exceptions pass to the caller.
    ''' </summary>
    Private Function CheckIfFtpFileExists(ByVal VisitSlNo As String, ByVal PtNo As String, ByVal DoCode As String, ByVal FileName As String) As Boolean
        Try
            ' The same server, credentials and folder that FileUpload writes the visit's drawings to.
            Dim objHospSetDTO As HospitalSettingsDto = New SettingsBLL().GetHospitalSettings()
            Dim strftpPath As String = objHospSetDTO.FtpImagePath
            Dim strftpUser As String = objHospSetDTO.FtpUserName
            Dim strftppass As String = objHospSetDTO.FtpPassword
            Dim dtftp As DataTable = New PatientFileBLL().GetScannedFilePath(PtNo)
            ' The patient row is used only when its path is non-empty, which matches the fallback
            ' in FileUpload.
            If dtftp.Rows.Count > 0 AndAlso IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATH")), "", dtftp.Rows(0)("SFC_FTPPATH")) <> "" Then
                strftpPath = dtftp.Rows(0)("SFC_FTPPATH")
                strftpUser = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHUSNAME")), "", dtftp.Rows(0)("SFC_FTPPATHUSNAME"))
                strftppass = IIf(IsDBNull(dtftp.Rows(0)("SFC_FTPPATHPWD")), "", dtftp.Rows(0)("SFC_FTPPATHPWD"))
            End If
            Dim keyFolder As String = ConfigurationManager.AppSettings("PatientFileFolder")
            ' An empty setting stays empty here too, so the path matches where the saves put the
            ' file.
            If IsNothing(keyFolder) Then
                keyFolder = "PatientDocs/"
            ElseIf Not String.IsNullOrEmpty(keyFolder) Then
                keyFolder = keyFolder + "/"
            End If
            Dim OpnKey As Long = New OpConsultBLL().GetOpConsultation(VisitSlNo, PtNo, DoCode, "N").OpnKey
            Dim request As System.Net.FtpWebRequest = DirectCast(System.Net.WebRequest.Create(strftpPath & "/" & keyFolder & PtNo & "/Dental/" & OpnKey & "/" & FileName), System.Net.FtpWebRequest)
            request.Credentials = New System.Net.NetworkCredential(strftpUser, strftppass)
            request.Method = System.Net.WebRequestMethods.Ftp.GetDateTimestamp
            request.KeepAlive = False
            Using response As System.Net.FtpWebResponse = DirectCast(request.GetResponse(), System.Net.FtpWebResponse)
            End Using

        Catch ex As WebException
            Return False
        End Try
        Return True
    End Function
#End Region

End Class
