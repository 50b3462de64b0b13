Imports System.Web.Services
Imports System.Web.Script.Services
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Domain
Imports System.Data
Imports Cylaza.Mediware.CAS.Core
Imports System.Net
Imports System.IO
Imports System.Configuration
Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "Methods"
    Private Function GetDentalOrder() As Boolean
        'get data from dental order table
        Try
            Dim objDentalOrderingBLL As New DentalOrderingBLL()
            Dim dtOrder As New DataTable()
            Dim VisitDto As New VisitDto()
            Dim VisitBLL As New VisitBLL()
            Dim InsuranceBLL As New InsuranceBLL()
            Dim InsuranceDto As New InsuranceDto()
            Dim InSchemeMark As Boolean = False
            Dim SchemeCode As String = ""
            Dim dtToothCoord As New DataTable
            VisitDto = VisitBLL.GetVisit(Request("VisitNo"), Request("Pt_no"), Request("DoCode"), "")

            ' A visit with a non-empty insurance number counts as in scheme. If InsuranceNo is
            ' Nothing, the Length call throws, and the Catch block makes the method return False.
            If VisitDto.InsuranceNo.Length > 0 Then
                InSchemeMark = True
                InsuranceDto = InsuranceBLL.GetInsurancesByInsSlNo(VisitDto.InsuranceNo)
            Else
                InSchemeMark = False
            End If
            SchemeCode = VisitDto.SchemeCode
            ' Order rows are filtered by patient, visit, doctor, the visit's scheme code and the
            ' in-scheme flag derived above.
            dtOrder = objDentalOrderingBLL.GetDentalOrder(Request("Pt_no"), Request("VisitNo"), Request("DoCode"), SchemeCode, InSchemeMark)
            ' When order rows exist, they are bound to the repeater and their drawing coordinates
            ' are gathered into txtCoords. When none exist, only the dental type list is enabled.
            ' Both paths run CheckCreditLimit and return True.
            If dtOrder.Rows.Count > 0 Then
                rptDentOrder.DataSource = dtOrder
                rptDentOrder.DataBind()
                Dim ToothNo As String = ""

                ' Each order row's ToothNo is expanded into the coordinate rows of its teeth, and
                ' their MSTCOORDS values are joined with commas. For example, two teeth with
                ' "1,2,3,4" and "5,6,7,8" give ToothNo "1,2,3,4,5,6,7,8".
                For indx As Integer = 0 To dtOrder.Rows.Count - 1
                    ToothNo = ""
                    dtToothCoord = objDentalOrderingBLL.GetMultipleToothCoordinates(dtOrder.Rows(indx).Item("ToothNo").ToString())
                    For Each dr As DataRow In dtToothCoord.Rows
                        ' A comma goes in only before the second and later entries. A DBNull
                        ' coordinate adds an empty string, so it still leaves its comma, as in
                        ' "1,2,,5,6".
                        If ToothNo <> "" Then
                            ToothNo = ToothNo & ","
                        End If
                        ToothNo = ToothNo & IIf(IsDBNull(dr.Item("MSTCOORDS")) = True, "", dr.Item("MSTCOORDS"))
                    Next

                    ' txtCoords grows across rows. The first contribution is written without a
                    ' leading comma, and later ones are appended after one. With tooth
                    ' coordinates, the row's DETCOORDS follows them; without any, the row's own
                    ' MSTCOORDS is used instead. For example, empty txtCoords, ToothNo "10,20" and
                    ' DETCOORDS "30,40" give "10,20,30,40".
                    If txtCoords.Value = "" Then
                        If ToothNo <> "" Then
                            txtCoords.Value = ToothNo & "," + dtOrder.Rows(indx).Item("DETCOORDS").ToString()
                        Else
                            txtCoords.Value = dtOrder.Rows(indx).Item("MSTCOORDS").ToString()
                        End If
                    Else
                        If ToothNo <> "" Then
                            txtCoords.Value = txtCoords.Value & "," & ToothNo & "," + dtOrder.Rows(indx).Item("DETCOORDS").ToString()
                        Else
                            txtCoords.Value = txtCoords.Value & "," + dtOrder.Rows(indx).Item("MSTCOORDS").ToString()
                        End If
                    End If
                Next

                ' Compute sums Amt over the rows with Billed 'N' or 'Y'. When no row matches, the
                ' sum is DBNull; appending "" turns it into text, and Val then reads that as 0
                ' rather than failing.
                txtunbilledamt.InnerHtml = Val(dtOrder.Compute("sum(Amt)", "Billed='N'") & "")
                txtbilledamt.InnerHtml = Val(dtOrder.Compute("sum(Amt)", "Billed='Y'") & "")

                ' Client scripts hide the static image, show the canvas, recalculate the credit
                ' limit and relabel the mark button. btnMark.Value is also set on the server so
                ' the "Order" label comes back on postback.
                RunScript("$('#divImageContainer').css('display', 'none');", True)
                RunScript("$('#divCanvasContainer').css('display', 'block');CalcCreditLimit();", True)
                RunScript("$('#btnMark').val('Order');", True)
                btnMark.Value = "Order"
                CheckCreditLimit()
                Return True
            Else
                opnDentType.Enabled = True

                CheckCreditLimit()
                Return True
            End If

        Catch ex As Exception
            ' Any failure is logged with the method name, message and raw URL, and the method
            ' returns False. Page_Load and SaveExamEntryDraw ignore this value.
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Prepares the item picker. It shows the visit's outpatient credit limit, or 0 when uninsured,
    ''' rounded to _decimalCount places. It enforces the doctor's principal-diagnosis rule, sets the
    ''' scheme filter icons and hidden scheme code, then queries and binds the items. It is rerun by
    ''' every event that changes the filter, paging or selection.
    ''' </summary>
    Private Function LoadItems() As Boolean
        Try
            Dim objDentalOrderingBLL As New DentalOrderingBLL()
            Dim dtItems As New DataTable()
            Dim VisitDto As New VisitDto()
            Dim VisitBLL As New VisitBLL()
            Dim InSchemeMark As Boolean = False
            Dim InsuranceBLL As New InsuranceBLL()
            Dim InsuranceDto As New InsuranceDto()
            Dim DiagnosisBLL As New DiagnosisBLL()
            Dim dtDiagnosis As New DataTable()
            Dim OpConsult As New OpConsultDto()
            Dim OpConsultBLL As New OpConsultBLL()

            VisitDto = VisitBLL.GetVisit(Request("VisitNo"), Request("Pt_no"), Request("DoCode"), "")

            If VisitDto.InsuranceNo.Length > 0 Then
                InSchemeMark = True
                InsuranceDto = InsuranceBLL.GetInsurancesByInsSlNo(VisitDto.InsuranceNo)
                lblMaxCreditLimit.Text = FormatNumber(InsuranceDto.MaxLimit_OP, Convert.ToInt32(_decimalCount))
            Else
                InSchemeMark = False
                lblMaxCreditLimit.Text = FormatNumber(0, Convert.ToInt32(_decimalCount))
            End If

            ' A consultation key above 0 means a consultation exists for this visit. With
            ' ViewState("DiagnosisMust") = "Y", which Page_Load stores before calling this method,
            ' at least one diagnosis row with ICD_LEVEL=1 is required. Otherwise a warning is
            ' shown and the inputs, print and save are disabled. Without a consultation, the
            ' mandatory setting alone decides whether the inputs are disabled or re-enabled.
            OpConsult = OpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            If OpConsult.OpnKey > 0 Then
                If ViewState("DiagnosisMust") = "Y" Then
                    dtDiagnosis = DiagnosisBLL.LoadDiagnosis(Request("pt_no"), OpConsult.OpnKey, "", "")
                    If dtDiagnosis.Select("ICD_LEVEL=1").Length <= 0 Then
                        RunScript("ShowError('Warning','Investigation not allowed without principal diagnosis.');", False)
                        RunScript("$('input, select,  textarea, #btnPrint, #btnSave').attr('disabled','disabled');", True)
                    End If
                End If
            Else
                If ViewState("DiagnosisMust") = "Y" Then
                    RunScript("ShowError('Warning','Investigation not allowed without principal diagnosis.');", False)
                    RunScript("$('input, select,  textarea, #btnPrint, #btnSave').attr('disabled','disabled');", True)
                Else
                    RunScript("$('input, select,  textarea, #btnPrint, #btnSave').removeAttr('disabled');", True)
                End If
            End If
            ' The insured filter icons only change when the visit has a scheme code.
            ' hdnInSchemeCheck carries that code, or an empty string, to the client.
            Dim ChkInsured As Boolean = chkSchemeOnly.Checked
            Dim mSchemeCode As String
            If String.IsNullOrEmpty(VisitDto.SchemeCode) = False Then
                If ChkInsured = True Then
                    RunScript("$('#ImgInsuredFilterShow').show();$('#ImgInsuredFilterHide').hide();", True)
                Else
                    RunScript("$('#ImgInsuredFilterHide').show();$('#ImgInsuredFilterShow').hide();", True)
                End If
                hdnInSchemeCheck.Value = VisitDto.SchemeCode
                mSchemeCode = VisitDto.SchemeCode
            Else
                hdnInSchemeCheck.Value = ""
                mSchemeCode = ""
            End If

            ' The favourites flag passed to GetItems is False only when hidFav is exactly "N". Any
            ' other value, including an empty one, asks for favourites.
            If hidFav.Value = "N" Then
                dtItems = objDentalOrderingBLL.GetItems(hidSelection.Value, Request("DoCode"), False, mSchemeCode, InSchemeMark, "", ChkInsured, "O", False, If(VisitDto.InsuranceNo.Length > 0, VisitDto.InsuranceNo, ""))
            Else
                dtItems = objDentalOrderingBLL.GetItems(hidSelection.Value, Request("DoCode"), True, mSchemeCode, InSchemeMark, "", ChkInsured, "O", False, If(VisitDto.InsuranceNo.Length > 0, VisitDto.InsuranceNo, ""))
            End If

            grdItemSelection.DataSource = dtItems
            grdItemSelection.DataBind()
            Return True
        Catch ex As Exception
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The new page index must be set before LoadItems, because LoadItems rebinds the grid from a
    ''' fresh query. Without it, the grid would redraw the old page.
    ''' </summary>
    Protected Sub grdItemSelection_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdItemSelection.PageIndexChanging
        grdItemSelection.PageIndex = e.NewPageIndex
        LoadItems()
    End Sub
#End Region

#Region "Events"
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Only the first request loads: hidden fields, list items, repeater rows, Visible and
        ' view state come back with every postback.
        If IsPostBack Then Return
        ' hdnOpnKey receives the consultation key for the client. 0 is stored when there is no
        ' consultation, as LoadItems treats it.
        hdnOpnKey.Value = New OpConsultBLL().GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N").OpnKey
        ' The doctor's diagnosis-mandatory flag must be in view state before LoadItems runs below,
        ' because LoadItems reads it. View state then carries it into later postbacks that reload
        ' items.
        ViewState("DiagnosisMust") = New SettingsBLL().GetDoctorSettings(Request("DoCode")).DoctorDiagMandatory
        LoadRefHospital()
        GetDentalExamEntry()
        GetDentalExamEntryCanvasValues()
        GetDentalExam()
        CheckCoordsImageMap()
        LoadDentalType()
        ' LoadItems runs before GetDentalOrder, so both set up their script and control state on
        ' the same first request.
        LoadItems()
        GetDentalOrder()
        LoadDiagnosis()
        CheckForPreviousExamEntries()
        CheckForPreviousTreatmentEntries()
        CheckForPreviousDentalOrders()
        CheckForPreviousDentalDiagnosis()
    End Sub

    Protected Sub chkSchemeOnly_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSchemeOnly.CheckedChanged
        LoadItems()
    End Sub
    ''' <summary>
    ''' Toggles hidFav: "Y" becomes "N", and any other value becomes "Y". The button is restyled
    ''' only when favourites are switched on. Items are then requeried with the new flag.
    ''' </summary>
    Protected Sub btFav_ServerClick(sender As Object, e As EventArgs) Handles btFav.ServerClick
        If hidFav.Value = "Y" Then
            hidFav.Value = "N"
        Else
            hidFav.Value = "Y"
            RunScript("$('#btFav').addClass('ClsFav');$('#btFav').val('Show All')", True)
        End If
        LoadItems()
    End Sub
    Protected Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.ServerClick
        LoadItems()
    End Sub
    ''' <summary>
    ''' Removes this patient's temporary order and exam images. Every name goes through
    ''' GetTempFilePath, so a pt_no that resolves outside the temp folder raises ArgumentException,
    ''' which is not caught in this handler.
    ''' </summary>
    Protected Sub btDeleteTempImg_Click(sender As Object, e As EventArgs) Handles btDeleteTempImg.ServerClick
        'Order Images
        If File.Exists(GetTempFilePath(Request("pt_no") + "-Teeth.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-Teeth.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperBuccalRgt.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperBuccalRgt.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperLingualRgt.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperLingualRgt.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperpalatalRgt.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperpalatalRgt.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-LowerBuccalRgt.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-LowerBuccalRgt.png"))
        End If
        'Exam Images
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperBuccalRgtExam.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperBuccalRgtExam.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperLingualRgtExam.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperLingualRgtExam.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-UpperpalatalRgtExam.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-UpperpalatalRgtExam.png"))
        End If
        If File.Exists(GetTempFilePath(Request("pt_no") + "-LowerBuccalRgtExam.png")) Then
            File.Delete(GetTempFilePath(Request("pt_no") + "-LowerBuccalRgtExam.png"))
        End If
    End Sub
    ''' <summary>
    ''' Resolves Documents/Temp under the parent of the page's folder and normalizes the combined
    ''' path, so ".." segments are collapsed. It then rejects any result that does not start with
    ''' that folder, ignoring case. For example, "123-Teeth.png" stays inside the folder and is
    ''' returned, while "..\x.png" resolves outside it and throws.
    ''' </summary>
    Private Function GetTempFilePath(ByVal FileName As String) As String
        Dim tempFolder As String = Path.GetFullPath(Server.MapPath("..") + "/Documents/Temp/")
        Dim filePath As String = Path.GetFullPath(Path.Combine(tempFolder, FileName))
        If Not filePath.StartsWith(tempFolder, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("Invalid file name.", "FileName")
        End If
        Return filePath
    End Function
    ''' <summary>
    ''' Dispatches on hidActiveMenu. For Order, Exam and ExmEntry, the drawing is saved only when
    ''' the data save returns True; ExmEntry runs SaveDentalExamEntry first whatever its result. Any
    ''' other menu value saves nothing.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.ServerClick
        If hidActiveMenu.Value = "Order" Then
            If SaveDentalOrder("") = True Then
                SaveDraw("Procedure")
            End If
        ElseIf hidActiveMenu.Value = "Exam" Then
            If SaveDentalExam() = True Then
                SaveExamDraw()
            End If
        ElseIf hidActiveMenu.Value = "ExmEntry" Then
            SaveDentalExamEntry()
            If SaveExamEntryDentalExam() = True Then
                SaveExamEntryDraw()
            End If
        ElseIf hidActiveMenu.Value = "Diagnosis" Then
            Dim ctrl As Control
            ' Takes the first control of the repeater's last child item. When its diagnosis and
            ' ICD boxes are both filled, a click on its imgAdd button is simulated by building
            ' RepeaterCommandEventArgs and calling the ItemCommand handler directly. The handler
            ' then decides through ViewState("Added") whether the row was accepted.
            ctrl = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0)
            If Not CType(ctrl.FindControl("txtDiagnosis"), HtmlControls.HtmlInputText).Value = "" And Not CType(ctrl.FindControl("txtICD"), HtmlControls.HtmlInputText).Value = "" Then
                Dim IbtnImageButton As ImageButton = CType(ctrl.FindControl("imgAdd"), ImageButton)
                Dim cmdArg As New CommandEventArgs(IbtnImageButton.CommandName, IbtnImageButton.CommandArgument)
                Dim cmdEventArg As New RepeaterCommandEventArgs(CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1), RepeaterItem), IbtnImageButton, cmdArg)
                rptItemSelection_ItemCommand(IbtnImageButton, cmdEventArg)
                ' The diagnosis is saved only when the simulated add reported "Y". The flag is
                ' cleared afterwards so a later save does not see a stale value.
                If ViewState("Added") = "Y" Then

                    If SaveDiagnosis() = True Then
                        SaveDraw("Diagnosis")
                    End If
                    ViewState("Added") = ""
                End If
            Else
                If SaveDiagnosis() = True Then
                    SaveDraw("Diagnosis")
                End If
            End If
            ctrl = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Replaces any existing temp file with a fresh download of FileUri through WebClient. Download
    ''' errors and invalid names rejected by GetTempFilePath are logged, and the method returns
    ''' False.
    ''' </summary>
    Private Function CreateLocalImg(ByVal FileUri As String, ByVal FileName As String) As Boolean
        Try
            Dim localPath As String = GetTempFilePath(FileName)
            If File.Exists(localPath) Then
                File.Delete(localPath)
            End If
            Using WC As New WebClient()
                WC.DownloadFile(FileUri, localPath)
            End Using
            Return True
        Catch ex As Exception
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes each exam drawing posted in the four hidden fields to a temp PNG named from pt_no and
    ''' the view. It then uploads the drawing to
    ''' "&lt;folder&gt;&lt;PT_NO&gt;/Dental/&lt;OpnKey&gt;/". Empty fields are skipped. The first
    ''' failed upload shows a warning and returns False, leaving later views unsaved. After all
    ''' uploads, the order, type and item sections are refreshed.
    ''' </summary>
    Private Function SaveExamEntryDraw() As Boolean
        Dim objOpConsultDTO As New OpConsultDto()
        Dim objOpConsultBLL As New OpConsultBLL()
        ' This is the same temp folder that GetTempFilePath resolves, in unnormalized form.
        ' FileUpload receives it together with the file name without ".png".
        Dim tempDir As String = Server.MapPath(".") + "\..\Documents\Temp\"
        Dim FileName, DocIdNew, DirectoryName As String
        Dim Ress As Boolean
        Try
            objOpConsultDTO = objOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            hdnOpnKey.Value = objOpConsultDTO.OpnKey

            If hidUBRExamImageData.Value <> "" Then
                ' The hidden field holds a data URL such as "data:image/png;base64,...", and only
                ' the part after the first comma is decoded. A value without a comma, or with bad
                ' base64, throws and ends in the Catch block.
                Dim strImageByte As String = hidUBRExamImageData.Value.Split(",")(1)
                Dim imageBytes() As Byte = Convert.FromBase64String(strImageByte)

                'assuming file name will be assigned as PTNumber-ImageName

                FileName = Request("pt_no") + "-UpperBuccalRgtExam"
                Dim imgPath As String = GetTempFilePath(FileName + ".png")
                If File.Exists(imgPath) Then
                    File.Delete(imgPath)
                End If

                ' FileMode.CreateNew fails if the file already exists, which is why any earlier
                ' copy is deleted first.
                Dim imgStream As New System.IO.FileStream(imgPath, IO.FileMode.CreateNew)
                imgStream.Write(imageBytes, 0, imageBytes.Length)
                imgStream.Close()

                objOpConsultDTO = objOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                DocIdNew = objOpConsultDTO.OpnKey
                ' If the PatientFileFolder app setting is missing, "PatientDocs/" is used. An
                ' empty setting leaves no prefix, and any other value gets a trailing slash. For
                ' example, "Files", PT_NO "P1" and OpnKey 42 give "Files/P1/Dental/42/" and a
                ' patient folder of "Files/P1/".
                DirectoryName = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(DirectoryName) Then
                    DirectoryName = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(DirectoryName) Then
                    DirectoryName = ""
                Else
                    DirectoryName = DirectoryName + "/"
                End If
                DocIdNew = DirectoryName & Request("PT_NO") & "/Dental/" & DocIdNew & "/"
                Ress = FileUpload(FileName, tempDir, DocIdNew, DirectoryName + Request("PT_NO") + "/")

                If Not Ress Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If
            ' Same decode, write and upload steps for the lower buccal exam view.
            If hidLBRExamImageData.Value <> "" Then
                Dim strImageByte As String = hidLBRExamImageData.Value.Split(",")(1)
                Dim imageBytes() As Byte = Convert.FromBase64String(strImageByte)

                'assuming file name will be assigned as PTNumber-ImageName

                FileName = Request("pt_no") + "-LowerBuccalRgtExam"
                Dim imgPath As String = GetTempFilePath(FileName + ".png")
                If File.Exists(imgPath) Then
                    File.Delete(imgPath)
                End If

                Dim imgStream As New System.IO.FileStream(imgPath, IO.FileMode.CreateNew)
                imgStream.Write(imageBytes, 0, imageBytes.Length)
                imgStream.Close()

                objOpConsultDTO = objOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                DocIdNew = objOpConsultDTO.OpnKey
                DirectoryName = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(DirectoryName) Then
                    DirectoryName = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(DirectoryName) Then
                    DirectoryName = ""
                Else
                    DirectoryName = DirectoryName + "/"
                End If
                DocIdNew = DirectoryName & Request("PT_NO") & "/Dental/" & DocIdNew & "/"
                Ress = FileUpload(FileName, tempDir, DocIdNew, DirectoryName + Request("PT_NO") + "/")

                If Not Ress Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' Same steps for the upper palatal exam view.
            If hidUPRExamImageData.Value <> "" Then
                Dim strImageByte As String = hidUPRExamImageData.Value.Split(",")(1)
                Dim imageBytes() As Byte = Convert.FromBase64String(strImageByte)

                'assuming file name will be assigned as PTNumber-ImageName

                FileName = Request("pt_no") + "-UpperpalatalRgtExam"
                Dim imgPath As String = GetTempFilePath(FileName + ".png")
                If File.Exists(imgPath) Then
                    File.Delete(imgPath)
                End If

                Dim imgStream As New System.IO.FileStream(imgPath, IO.FileMode.CreateNew)
                imgStream.Write(imageBytes, 0, imageBytes.Length)
                imgStream.Close()

                objOpConsultDTO = objOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                DocIdNew = objOpConsultDTO.OpnKey
                DirectoryName = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(DirectoryName) Then
                    DirectoryName = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(DirectoryName) Then
                    DirectoryName = ""
                Else
                    DirectoryName = DirectoryName + "/"
                End If
                DocIdNew = DirectoryName & Request("PT_NO") & "/Dental/" & DocIdNew & "/"
                Ress = FileUpload(FileName, tempDir, DocIdNew, DirectoryName + Request("PT_NO") + "/")

                If Not Ress Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' Same steps for the upper lingual exam view.
            If hidULRExamImageData.Value <> "" Then
                Dim strImageByte As String = hidULRExamImageData.Value.Split(",")(1)
                Dim imageBytes() As Byte = Convert.FromBase64String(strImageByte)

                'assuming file name will be assigned as PTNumber-ImageName

                FileName = Request("pt_no") + "-UpperLingualRgtExam"
                Dim imgPath As String = GetTempFilePath(FileName + ".png")
                If File.Exists(imgPath) Then
                    File.Delete(imgPath)
                End If

                Dim imgStream As New System.IO.FileStream(imgPath, IO.FileMode.CreateNew)
                imgStream.Write(imageBytes, 0, imageBytes.Length)
                imgStream.Close()

                objOpConsultDTO = objOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                DocIdNew = objOpConsultDTO.OpnKey
                DirectoryName = ConfigurationManager.AppSettings("PatientFileFolder")
                If IsNothing(DirectoryName) Then
                    DirectoryName = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(DirectoryName) Then
                    DirectoryName = ""
                Else
                    DirectoryName = DirectoryName + "/"
                End If
                DocIdNew = DirectoryName & Request("PT_NO") & "/Dental/" & DocIdNew & "/"
                Ress = FileUpload(FileName, tempDir, DocIdNew, DirectoryName + Request("PT_NO") + "/")

                If Not Ress Then
                    RunScript("ShowError('Warning','Image could not be saved.');", False)
                    Return False
                End If
            End If

            ' hidSelection is cleared before LoadItems, so the refreshed grid is queried without
            ' the previous selection. The client then shows success, reloads, reinitializes the
            ' date picker and enables print.
            GetDentalOrder()
            LoadDentalType()
            hidSelection.Value = ""
            LoadItems()
            RunScript("ShowSuccess();PageReload()", False)
            RunScript("setDatePicker();", False)
            RunScript("$('#btnPrint').removeAttr('disabled');", True)

            Return True
        Catch ex As Exception
            Dim objCommon As New GenFunction
            objCommon.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
#End Region

End Class
