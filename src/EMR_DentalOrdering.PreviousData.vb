' Backs the dental ordering page: it resolves image URLs for earlier exam charts, fills the
' reference hospital list, decides whether the "previous" exam, treatment and order panels are
' shown, builds image-map markup for the tooth-chart views, and loads diagnosis rows into a
' repeater. The patient and doctor come from the pt_no and DoCode request values. The current
' consultation key comes from hdnOpnKey. The visibility checks compare that key with the OPN_KEY
' of each earlier visit and only query visits with a lower key. Failures are logged through
' GenFunction.AddToLogFile and not rethrown, so callers get a default or Nothing.
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.IO
Imports System.Configuration
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.Script.Services
Imports System.Web.Services

Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Returns a URL for a saved exam image, or a placeholder picture when the file is not found.
    ''' The found path is base &amp; "/" &amp; folder prefix &amp; pt_no &amp; "/Dental/" &amp;
    ''' OpnKey &amp; "/" &amp; file name. The base is SFC_HTTPPATH from the first scanned-file-path
    ''' row when that value is non-empty, and the hospital WebImagePath otherwise. Example: base
    ''' "H", prefix "Docs/", pt_no "P1", OpnKey 7, file "a.png" gives "H/Docs/P1/Dental/7/a.png". On
    ''' an exception, or a Type outside the four codes when the file is missing, the result is
    ''' Nothing.
    ''' </summary>
    Private Function LoadPrevExamImages(ByVal sNewFileName As String, ByVal Type As String, ByVal VisitSlNo As String, ByVal DoCode As String) As String
        '' Checking The file exists in ftp.
        Dim sgFullPath As String
        Dim sHttpSrc As String
        Dim objSettingsBLL As New SettingsBLL
        Dim objHospitalSettingsDto As New HospitalSettingsDto
        Dim oPatFile As PatientFileBLL
        Dim dtPatientFolderPath As DataTable
        Dim oOpConsult As OpConsultBLL
        Dim oOpConsultDto As OpConsultDto
        Dim sFolderName As String
        Dim sHTTPFileName As String = ""
        oPatFile = New PatientFileBLL
        oOpConsultDto = New OpConsultDto
        oOpConsult = New OpConsultBLL
        Try
            objHospitalSettingsDto = objSettingsBLL.GetHospitalSettings
            ' The patient number is read from the request, not passed in, so this works only while
            ' pt_no is on the current request.
            If CheckIfFtpFileExists(VisitSlNo, Request.Item("pt_no"), DoCode, sNewFileName) = True Then

                ' The consultation key becomes the last folder level, so each consultation's
                ' images sit in their own directory.
                oOpConsultDto = oOpConsult.GetOpConsultation(VisitSlNo, Request.Item("pt_no"), DoCode, "N")
                sFolderName = oOpConsultDto.OpnKey
                Dim sPatientFileFolder As String
                sPatientFileFolder = ConfigurationManager.AppSettings("PatientFileFolder")
                ' Three cases: an absent setting defaults to "PatientDocs/", an empty setting
                ' means no prefix at all, and any other value gets a trailing slash.
                If IsNothing(sPatientFileFolder) Then
                    sPatientFileFolder = "PatientDocs/"
                ElseIf String.IsNullOrEmpty(sPatientFileFolder) Then
                    sPatientFileFolder = ""
                Else
                    sPatientFileFolder = sPatientFileFolder + "/"
                End If

                sFolderName = sPatientFileFolder & Request.Item("pt_no") & "/Dental/" & sFolderName

                dtPatientFolderPath = oPatFile.GetScannedFilePath(Request.Item("pt_no"))

                If dtPatientFolderPath.Rows.Count > 0 Then
                    ' IIf evaluates both branches, but the DBNull check maps a null path to "",
                    ' which routes the code to the WebImagePath fallback below.
                    sHTTPFileName = IIf(IsDBNull(dtPatientFolderPath.Rows(0)("SFC_HTTPPATH")) = True, "", dtPatientFolderPath.Rows(0)("SFC_HTTPPATH"))
                End If

                If Not sHTTPFileName = "" Then
                    sgFullPath = sHTTPFileName & "/" & sFolderName & "/" & sNewFileName
                Else
                    sgFullPath = objHospitalSettingsDto.WebImagePath & "/" & sFolderName & "/" & sNewFileName
                End If
            Else
                ' These Type codes pick the same blank chart images that GetCoordsImageMap uses,
                ' so a missing file still shows the matching view.
                If Type = "UBR" Then
                    sgFullPath = "../Documents/Temp/UpperBuccal.png"
                ElseIf Type = "LBR" Then
                    sgFullPath = "../Documents/Temp/LowerBuccalRight.png"
                ElseIf Type = "UPR" Then
                    sgFullPath = "../Documents/Temp/UpperPalatalRight.png"
                ElseIf Type = "LLR" Then
                    sgFullPath = "../Documents/Temp/LowerLingual.png"
                End If
            End If
            sHttpSrc = sgFullPath
        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try
        Return sHttpSrc
    End Function

    ''' <summary>
    ''' Binds ddlReferenceHospital to every reference hospital; passing "" to GetRefHosp is the
    ''' list-all call here. The prompt item is inserted after DataBind so that the binding does not
    ''' replace it, and its empty value marks "nothing chosen". An empty table leaves the dropdown
    ''' untouched.
    ''' </summary>
    Private Sub LoadRefHospital()
        Dim objEx As New GenFunction()
        Dim oDOrdBLL As New DentalOrderingBLL
        Dim oDtbl As New DataTable
        Try
            oDtbl = oDOrdBLL.GetRefHosp("")
            If oDtbl.Rows.Count > 0 Then
                ddlReferenceHospital.DataTextField = "RHC_DESC"
                ddlReferenceHospital.DataValueField = "RH_CODE"

                ddlReferenceHospital.DataSource = oDtbl
                ddlReferenceHospital.DataBind()

                ddlReferenceHospital.Items.Insert(0, New ListItem("Select Hospital", ""))
            End If
        Catch ex As Exception
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Shows divPreviousExamEntries when some visit with an OPN_KEY lower than hdnOpnKey has exam
    ''' entries. The loop stops at the first such visit, so a later row cannot hide the panel again.
    ''' Example: hdnOpnKey 10, visits with keys 12 and 8. Key 12 hides the panel, then key 8 is
    ''' queried, and rows there show it. With hdnOpnKey 0 nothing changes and the markup default
    ''' stands.
    ''' </summary>
    Private Sub CheckForPreviousExamEntries()
        Dim oDentalBLL As New DentalOrderingBLL()
        Dim DtVisits As New DataTable
        Dim DtPrevEntries As New DataTable
        Dim iCnt As Integer
        Try

            DtVisits = oDentalBLL.GetDentalOpVisits(Request.Item("pt_no"), Request.Item("DoCode"))

            If DtVisits.Rows.Count > 0 Then
                For iCnt = 0 To DtVisits.Rows.Count - 1
                    ' A zero key means no current consultation, so no visit counts as earlier and
                    ' the panel state is left as it is.
                    If hdnOpnKey.Value <> 0 Then
                        ' Visits at or after the current consultation are not "previous"; they
                        ' only hide the panel and are never queried.
                        If hdnOpnKey.Value <= DtVisits.Rows(iCnt)("OPN_KEY") Then
                            divPreviousExamEntries.Visible = False
                        Else
                            DtPrevEntries = oDentalBLL.GetDentalExamEntry(Request.Item("Pt_no"), DtVisits.Rows(iCnt)("VisitSlNo"), DtVisits.Rows(iCnt)("DoCode"), DtVisits.Rows(iCnt)("OPN_KEY"))
                            If DtPrevEntries.Rows.Count > 0 Then
                                divPreviousExamEntries.Visible = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            Else
                divPreviousExamEntries.Visible = False
            End If

        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Same walk as CheckForPreviousExamEntries, but it uses GetDentalExam and drives
    ''' divPreviousTreatmentEntries. Edits to the key comparison should be kept in step across the
    ''' three check methods.
    ''' </summary>
    Private Sub CheckForPreviousTreatmentEntries()
        Dim oDentalBLL As New DentalOrderingBLL()
        Dim DtVisits As New DataTable
        Dim DtPrevEntries As New DataTable
        Dim iCnt As Integer
        Try

            DtVisits = oDentalBLL.GetDentalOpVisits(Request.Item("pt_no"), Request.Item("DoCode"))

            If DtVisits.Rows.Count > 0 Then
                For iCnt = 0 To DtVisits.Rows.Count - 1
                    If hdnOpnKey.Value <> 0 Then
                        If hdnOpnKey.Value <= DtVisits.Rows(iCnt)("OPN_KEY") Then
                            divPreviousTreatmentEntries.Visible = False
                        Else
                            DtPrevEntries = oDentalBLL.GetDentalExam(Request.Item("Pt_no"), DtVisits.Rows(iCnt)("VisitSlNo"), DtVisits.Rows(iCnt)("DoCode"), DtVisits.Rows(iCnt)("OPN_KEY"))
                            If DtPrevEntries.Rows.Count > 0 Then
                                divPreviousTreatmentEntries.Visible = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            Else
                divPreviousTreatmentEntries.Visible = False
            End If

        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Same earlier-visit walk, but for dental orders. Each candidate visit is loaded first,
    ''' because the order query needs that visit's scheme code and whether it carries an insurance
    ''' number. The first earlier visit with orders shows divPreviousDentalOrders and ends the loop.
    ''' </summary>
    Private Sub CheckForPreviousDentalOrders()
        Dim oDentalBLL As New DentalOrderingBLL()
        Dim DtVisits As New DataTable
        Dim DtPrevEntries As New DataTable
        Dim iCnt As Integer
        Dim oVisitDto As New VisitDto
        Dim oVisitBLL As New VisitBLL
        Dim VisitFlag As Boolean = False
        Dim schemecode As String = ""
        Try

            DtVisits = oDentalBLL.GetDentalOpVisits(Request.Item("pt_no"), Request.Item("DoCode"))

            If DtVisits.Rows.Count > 0 Then
                For iCnt = 0 To DtVisits.Rows.Count - 1
                    If hdnOpnKey.Value <> 0 Then
                        If hdnOpnKey.Value <= DtVisits.Rows(iCnt)("OPN_KEY") Then
                            divPreviousDentalOrders.Visible = False
                        Else
                            oVisitDto = oVisitBLL.GetVisit(DtVisits.Rows(iCnt)("VisitSlNo"), Request.Item("Pt_no"), DtVisits.Rows(iCnt)("DoCode"), "")

                            ' A non-empty InsuranceNo sets the flag passed to GetDentalOrder. A
                            ' Nothing InsuranceNo throws here, which ends the whole check through
                            ' the logging catch.
                            If oVisitDto.InsuranceNo.Length > 0 Then
                                VisitFlag = True
                            Else
                                VisitFlag = False
                            End If
                            schemecode = oVisitDto.SchemeCode
                            DtPrevEntries = oDentalBLL.GetDentalOrder(Request.Item("Pt_no"), DtVisits.Rows(iCnt)("VisitSlNo"), DtVisits.Rows(iCnt)("DoCode"), schemecode, VisitFlag)
                            If DtPrevEntries.Rows.Count > 0 Then
                                divPreviousDentalOrders.Visible = True
                                Exit For
                            End If
                        End If
                    End If
                Next
            Else
                divPreviousDentalOrders.Visible = False
            End If

        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Loads earlier data for the tab named in hidActiveMenu ("Order", "Exam", "ExmEntry" or
    ''' "Diagnosis"). Any other value does nothing.
    ''' </summary>
    Protected Sub btnLoadPreviousData_ServerClick(sender As Object, e As EventArgs) Handles btnLoadPreviousData.ServerClick

        If hidActiveMenu.Value = "Order" Then
            LoadPreviousDentalOrders()
        ElseIf hidActiveMenu.Value = "Exam" Then
            LoadPreviousTreatmentEntries()
        ElseIf hidActiveMenu.Value = "ExmEntry" Then
            LoadPreviousExamEntries()
        ElseIf hidActiveMenu.Value = "Diagnosis" Then
            LoadPreviousDentalDiagnosis()
        End If
    End Sub

    ''' <summary>
    ''' Overload that looks up one reference hospital code and returns the RHC_DESC of the first
    ''' matching row. It returns "" when nothing matches and "----" when the lookup throws, so
    ''' callers can tell "not found" from "failed".
    ''' </summary>
    Private Function LoadRefHospital(rhcode As String) As String
        Dim objEx As New GenFunction()
        Dim oDOrdBLL As New DentalOrderingBLL
        Dim oDtbl As New DataTable
        Dim rhdesc As String
        Try
            oDtbl = oDOrdBLL.GetRefHosp(rhcode)
            If oDtbl.Rows.Count > 0 Then
                rhdesc = oDtbl.Rows(0)("RHC_DESC").ToString
            Else
                rhdesc = ""
            End If
            Return rhdesc
        Catch ex As Exception
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            Return "----"
        End Try
    End Function

    ''' <summary>
    ''' Fills eight hidden fields, one per chart view and mode (four views, each with an EX and a TR
    ''' code). Each field is first set to the stored area markup for its code, then overwritten by
    ''' GetCoordsImageMap with the image tag plus map wrapper. An exception stops the sequence, so
    ''' later fields keep their earlier values.
    ''' </summary>
    Private Sub CheckCoordsImageMap()
        Try

            Dim objDentalOrderingBLL As New DentalOrderingBLL

            hdnUBREXCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("UBREX")
            hdnUBREXCoordsMst.Value = GetCoordsImageMap(hdnUBREXCoordsMst.Value, "UBREX")

            hdnUBRTRCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("UBRTR")
            hdnUBRTRCoordsMst.Value = GetCoordsImageMap(hdnUBRTRCoordsMst.Value, "UBRTR")

            hdnLBREXCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("LBREX")
            hdnLBREXCoordsMst.Value = GetCoordsImageMap(hdnLBREXCoordsMst.Value, "LBREX")

            hdnLBRTRCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("LBRTR")
            hdnLBRTRCoordsMst.Value = GetCoordsImageMap(hdnLBRTRCoordsMst.Value, "LBRTR")

            hdnUPREXCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("UPREX")
            hdnUPREXCoordsMst.Value = GetCoordsImageMap(hdnUPREXCoordsMst.Value, "UPREX")

            hdnUPRTRCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("UPRTR")
            hdnUPRTRCoordsMst.Value = GetCoordsImageMap(hdnUPRTRCoordsMst.Value, "UPRTR")

            hdnLLREXCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("LLREX")
            hdnLLREXCoordsMst.Value = GetCoordsImageMap(hdnLLREXCoordsMst.Value, "LLREX")

            hdnLLRTRCoordsMst.Value = objDentalOrderingBLL.GetExmTrtDentalCoordsMstHtml("LLRTR")
            hdnLLRTRCoordsMst.Value = GetCoordsImageMap(hdnLLRTRCoordsMst.Value, "LLRTR")

        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Builds an &lt;img&gt; tag whose usemap points to a map named after the Type, followed by
    ''' "&lt;map name='...'&gt;" and the given markup. No closing &lt;/map&gt; is added here, so the
    ''' map argument decides how the element ends. Example: Type "UBREX" with map "&lt;area/&gt;"
    ''' gives "&lt;img src='../Documents/Temp/UpperBuccal.png' id='ImgUBRExmImage'
    ''' usemap='#UBRExImageMap' /&gt;&lt;map name='UBRExImageMap'&gt;&lt;area/&gt;". An unknown Type
    ''' falls through every branch and returns Nothing. Type is ByRef but is never assigned.
    ''' </summary>
    Public Shared Function GetCoordsImageMap(ByVal map As String, ByRef Type As String) As String
        Try
            Dim OpenPoppup As String
            Dim OpenResult As String = ""
            Dim OpenImageMap As String = ""
            If Type = "UBREX" Then
                OpenResult = "<map name='UBRExImageMap'>" & map
                OpenPoppup = "../Documents/Temp/UpperBuccal.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgUBRExmImage' usemap='#UBRExImageMap' />"
                ' The img id and the map name follow one pattern per code: view prefix, then
                ' Exm/Ex or Trt/Tr. Client script that looks these up by id depends on the exact
                ' spelling.
                Return OpenImageMap & OpenResult
            ElseIf Type = "UBRTR" Then
                OpenResult = "<map name='UBRTrImageMap'>" & map
                OpenPoppup = "../Documents/Temp/UpperBuccal.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgUBRTrtImage' usemap='#UBRTrImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "LBREX" Then
                OpenResult = "<map name='LBRExImageMap'>" & map
                OpenPoppup = "../Documents/Temp/LowerBuccalRight.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgLBRExmImage' usemap='#LBRExImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "LBRTR" Then
                OpenResult = "<map name='LBRTrImageMap'>" & map
                OpenPoppup = "../Documents/Temp/LowerBuccalRight.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgLBRTrtImage' usemap='#LBRTrImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "UPREX" Then
                OpenResult = "<map name='UPRExImageMap'>" & map
                OpenPoppup = "../Documents/Temp/UpperPalatalRight.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgUPRExmImage' usemap='#UPRExImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "UPRTR" Then
                OpenResult = "<map name='UPRTrImageMap'>" & map
                OpenPoppup = "../Documents/Temp/UpperPalatalRight.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgUPRTrtImage' usemap='#UPRTrImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "LLREX" Then
                OpenResult = "<map name='LLRExImageMap'>" & map
                OpenPoppup = "../Documents/Temp/LowerLingual.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgLLRExmImage' usemap='#LLRExImageMap' />"
                Return OpenImageMap & OpenResult
            ElseIf Type = "LLRTR" Then
                OpenResult = "<map name='LLRTrImageMap'>" & map
                OpenPoppup = "../Documents/Temp/LowerLingual.png"
                OpenImageMap = "<img src='" & OpenPoppup & "' id='ImgLLRTrtImage' usemap='#LLRTrImageMap' />"
                Return OpenImageMap & OpenResult
            End If
        Catch ex As Exception
            Dim objEx As New GenFunction()
            objEx.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            Return ""
        End Try
    End Function


    ''' <summary>
    ''' Runs in a fixed order: save with mode "DEL", then the credit limit check, then the order
    ''' refresh, so that the refresh sees the state after deletion. Last, it hides the #divPgLoad
    ''' overlay.
    ''' </summary>
    Protected Sub btDelSave_Click(sender As Object, e As EventArgs) Handles btDelSave.ServerClick
        SaveDentalOrder("DEL")
        CheckCreditLimit()
        GetDentalOrder()
        RunScript("$('#divPgLoad').hide();", False)

    End Sub

    ''' <summary>
    ''' Loads the current consultation's diagnoses into rptItemSelection and builds the comma-joined
    ''' coordinate list in txtDiagCoords. It returns False only after an exception, including an
    ''' unparsable VisitDate. Both the "rows found" and "no rows" paths return True.
    ''' </summary>
    Private Function LoadDiagnosis() As Boolean
        Dim oDBll As New DentalOrderingBLL
        Dim VisitDate As Date
        Dim dt As New DataTable
        Dim oGen As New GenFunction
        Dim oOpConsultBLL As OpConsultBLL
        Dim oOpConsultDto As New OpConsultDto
        Try
            Dim iRowCnt As Integer = 0
            Dim iLevel1 As Integer = 0
            Dim CoordValues As String = ""
            Dim Coords As String = ""
            Dim dtCoordinates As New DataTable
            Dim i As Integer

            oOpConsultBLL = New OpConsultBLL
            ' VisitDate must be in dd/MM/yyyy form. Throwing here sends control to the catch,
            ' which shows the "Failed to Load Diagnosis" message.
            If oGen.ConvertToDate(Request("VisitDate"), VisitDate, "dd/MM/yyyy") = False Then
                Throw New Exception("Invalid Visit Date")
            Else
                oOpConsultDto = oOpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
                dt = oDBll.LoadDiagnosis(Request("pt_no"), Request("DoCode"), oOpConsultDto.OpnKey)
                ' Slno is added as an untyped column and filled only for rows of the current
                ' OPN_KEY, in ICD_LEVEL order starting at 1. Other rows keep DBNull.
                dt.Columns.Add("Slno")
                ' The count of level-1 rows decides whether the level dropdown below is preset. It
                ' stays 0 when OpnKey is 0, since numbering is skipped.
                If oOpConsultDto.OpnKey > 0 Then
                    Dim filteredRows() As DataRow = dt.Select("OPN_KEY=" & oOpConsultDto.OpnKey, "ICD_LEVEL asc")
                    For Each row As DataRow In filteredRows
                        iRowCnt = iRowCnt + 1
                        row("Slno") = iRowCnt
                        If row("ICD_LEVEL") = 1 Then
                            iLevel1 = iLevel1 + 1
                        End If
                    Next
                End If
                ' The first binding shows only the current consultation's rows. It is replaced at
                ' the rebinding below whenever dt has any rows.
                rptItemSelection.DataSource = dt.Select("OPN_KEY=" & oOpConsultDto.OpnKey, "ICD_LEVEL asc")
                rptItemSelection.DataBind()

                If iLevel1 >= 1 Then
                    ' cmbLevel is taken from the first child of the repeater's last control, and
                    ' its SelectedIndex is set to 1. This runs again after the second binding,
                    ' because rebinding recreates the controls.
                    Dim DdlLevel As HtmlControls.HtmlSelect = DirectCast(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("cmbLevel"), HtmlControls.HtmlSelect)
                    DdlLevel.SelectedIndex = 1
                End If

                If dt.Rows.Count > 0 Then
                    ' This second binding uses every returned row, not just the filtered ones, and
                    ' the coordinate loop below walks the same full table.
                    rptItemSelection.DataSource = dt
                    rptItemSelection.DataBind()
                    CoordValues = ""
                    For i = 0 To dt.Rows.Count - 1
                        CoordValues = ""
                        ' The tooth master coordinates for the row's ToothNo are joined with
                        ' commas, and DBNull values become "".
                        dtCoordinates = oDBll.GetMultipleToothCoordinates(dt.Rows(i)("ToothNo").ToString)
                        For Each cRow As DataRow In dtCoordinates.Rows
                            If CoordValues <> "" Then
                                CoordValues = CoordValues & ","
                            End If
                            CoordValues = CoordValues & IIf(IsDBNull(cRow("MSTCOORDS")) = True, "", cRow("MSTCOORDS"))
                        Next
                        ' txtDiagCoords is not cleared first, so any posted value is extended.
                        ' Only the first addition to an empty field skips the leading comma.
                        ' Example: empty field, tooth coords "1,2" and "3,4", Coords "5,6" gives
                        ' "1,2,3,4,5,6". A next row with no tooth coords and MSTCOORDS "7,8" gives
                        ' "1,2,3,4,5,6,7,8".
                        If txtDiagCoords.Value = "" Then
                            If CoordValues <> "" Then
                                txtDiagCoords.Value = CoordValues & "," & dt.Rows(i)("Coords").ToString
                            Else
                                txtDiagCoords.Value = dt.Rows(i)("MSTCOORDS").ToString
                            End If
                        Else

                            If CoordValues <> "" Then
                                txtDiagCoords.Value = txtDiagCoords.Value & "," & CoordValues & "," & dt.Rows(i)("Coords").ToString
                            Else
                                txtDiagCoords.Value = txtDiagCoords.Value & "," & dt.Rows(i)("MSTCOORDS").ToString
                            End If
                        End If
                    Next

                    If iLevel1 >= 1 Then
                        Dim DdlLevel As HtmlControls.HtmlSelect = DirectCast(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("cmbLevel"), HtmlControls.HtmlSelect)
                        DdlLevel.SelectedIndex = 1
                    End If

                    ' With diagnoses present, the client switches from the image to the canvas
                    ' view. The button is set both by script and on the server control so that the
                    ' two agree after the postback.
                    RunScript("$('#divDaigImageContainer').css('display', 'none');", True)
                    RunScript("$('#divDaigCanvasContainer').css('display', 'block');", True)
                    RunScript("$('#btnDaigMark').val('Order');", True)
                    btnDaigMark.Value = "Order"
                    Return True
                Else
                    ' With no diagnosis rows, the dental-type option stays editable so that a new
                    ' diagnosis can be entered.
                    opnDiagDentType.Enabled = True
                    Return True
                End If
            End If
        Catch ex As Exception
            oGen.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl(), ex, "", "")
            RunScript("ShowError('Error','Failed to Load Diagnosis.');", False)
            Return False
        Finally
            ' dt is disposed after the Return values are set. The repeater has already been bound,
            ' so its rendered items are not affected.
            dt.Dispose()

        End Try
    End Function

End Class
