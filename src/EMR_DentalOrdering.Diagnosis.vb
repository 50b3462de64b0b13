#Region " Imports "

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Sysatro.CAS.Domain
Imports Cylaza.Sysatro.CAS.Core
Imports System.Web.Script.Serialization
Imports System.IO
Imports System.Data

#End Region

Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

#Region "Diagnosis"
    ''' <summary>
    ''' Keeps the dental diagnosis grid of the ordering page in step between postbacks and saves it.
    ''' The repeater holds the grid's state: each add or delete rebuilds a DataTable from the posted
    ''' rows, changes it and binds it again. Deleted rows stay in the table flagged IsRemoved = "Y",
    ''' and ItemDataBound hides them, so they are still posted and reach SaveDiagnosis as removed
    ''' entries. SaveDiagnosis first calls PrincipleDiagnosisIfDoctorSettingsDiagnosisMandatory,
    ''' then turns each repeater item into a DiagnosisDto and sends the list with the visit details
    ''' to DentalOrderingBLL. Every path allows at most one principal (level 1) diagnosis that is
    ''' not removed.
    ''' </summary>
    Protected Sub rptItemSelection_ItemCommand(ByVal source As Object, ByVal e As System.Web.UI.WebControls.RepeaterCommandEventArgs) Handles rptItemSelection.ItemCommand
        Dim GF As New GenFunction
        Try
            Dim dtDiagnosis As New DataTable
            Dim rowDiagnosis As DataRow
            Dim SlNo As Integer = 0
            Dim PDFound As Integer = 0
            Dim bllDiagnosis As New IpDiagnosisBLL

            ' Reset on each command and set to "Y" only after a row is added, so other code can
            ' tell whether this postback added a diagnosis.
            ViewState("Added") = ""

            Dim btnCmd As String = e.CommandName

            If btnCmd = "AddRow" Then
                ' In the Diagnosis menu a row can only be added once a tooth or surface has been
                ' picked on the chart, which fills these hidden fields.
                If hidActiveMenu.Value = "Diagnosis" AndAlso hidDiagToothNo.Value = "" And hidDiagSurface.Value = "" Then
                    RunScript("ShowError('Warning','Please select a tooth');", True)
                    Exit Sub
                End If

                ' The columns must match the fields the repeater template binds to, because the
                ' table is bound straight back to rptItemSelection.
                With rptItemSelection
                    dtDiagnosis.Columns.Add("SlNo")
                    dtDiagnosis.Columns.Add("ICD_DESC")
                    dtDiagnosis.Columns.Add("ICD_CODE")
                    dtDiagnosis.Columns.Add("ICD_VERSION")
                    dtDiagnosis.Columns.Add("ICD_LEVEL")
                    dtDiagnosis.Columns.Add("ICD_TYPE")
                    dtDiagnosis.Columns.Add("Favourite")
                    dtDiagnosis.Columns.Add("OPC_VERIFY")
                    dtDiagnosis.Columns.Add("ToothNo")
                    dtDiagnosis.Columns.Add("Surface")
                    dtDiagnosis.Columns.Add("Coords")
                    dtDiagnosis.Columns.Add("DDC_PDCODE")
                    dtDiagnosis.Columns.Add("DDN_SLNO")
                    dtDiagnosis.Columns.Add("IsRemoved")

                    ' Copies every posted row, removed ones included, and renumbers SlNo from 1.
                    ' For example, three existing rows become 1, 2, 3 and the new row gets 4.
                    For i As Integer = 0 To rptItemSelection.Items.Count - 1
                        rowDiagnosis = dtDiagnosis.NewRow
                        SlNo = SlNo + 1
                        rowDiagnosis("SlNo") = SlNo
                        rowDiagnosis("ICD_DESC") = CType(.Items(i).FindControl("txtDiagnosis"), HtmlInputHidden).Value
                        rowDiagnosis("ICD_CODE") = CType(.Items(i).FindControl("txtICD"), HtmlInputHidden).Value
                        ' Level and type come from the selects, so a level the user changed before
                        ' pressing Add is kept.
                        rowDiagnosis("ICD_LEVEL") = CType(.Items(i).FindControl("cmbLevel"), HtmlSelect).Value
                        rowDiagnosis("ICD_TYPE") = CType(.Items(i).FindControl("cmbType"), HtmlSelect).Value
                        rowDiagnosis("ICD_VERSION") = CType(.Items(i).FindControl("txtIcdVersion"), HtmlInputHidden).Value
                        ' Only rows that are not removed count as principal. A removed level-1 row
                        ' does not block a new principal.
                        If rowDiagnosis("ICD_LEVEL") = 1 AndAlso CType(.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value <> "Y" Then
                            PDFound = PDFound + 1
                        End If
                        ' Stops at the first row that makes a second principal, before anything is
                        ' rebound, so the grid keeps what the user posted.
                        If PDFound > 1 Then
                            RunScript("ShowError('Warning','You can choose only one diagnosis as Principal');", False)
                            CType(.Items(i).FindControl("cmbLevel"), HtmlSelect).Focus()
                            Exit Sub
                        End If
                        rowDiagnosis("ToothNo") = CType(.Items(i).FindControl("hdnToothNo"), HtmlInputHidden).Value
                        rowDiagnosis("Surface") = CType(.Items(i).FindControl("hdnSurface"), HtmlInputHidden).Value
                        rowDiagnosis("Coords") = CType(.Items(i).FindControl("hdnCoords"), HtmlInputHidden).Value
                        rowDiagnosis("DDC_PDCODE") = CType(.Items(i).FindControl("hdnPdCode"), HtmlInputHidden).Value
                        rowDiagnosis("DDN_SLNO") = CType(.Items(i).FindControl("hdnSlNo"), HtmlInputHidden).Value
                        rowDiagnosis("IsRemoved") = CType(.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value
                        dtDiagnosis.Rows.Add(rowDiagnosis)
                    Next
                End With

                ' The entry row is the repeater's last control and is not part of Items. Its
                ' fields are visible HtmlInputText, unlike the hidden fields of bound rows. For
                ' the duplicate filter below, single quotes are doubled because DataTable.Select
                ' expects that escape inside quoted literals.
                Dim c As Control = rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0)

                'Checks whether diagnosis with same icd code, tooth no and surface is already added
                If dtDiagnosis.Select("ICD_CODE='" & CType(c.FindControl("txtICD"), HtmlInputText).Value.Replace("'", "''") & "' and ToothNo= '" & hidDiagToothNo.Value.Replace("'", "''") & "' and surface='" & hidDiagSurface.Value.Replace("'", "''") & "'").Count = 0 Then
                    ' Only reached when no row, removed ones included, has the same ICD code,
                    ' tooth and surface.
                    rowDiagnosis = dtDiagnosis.NewRow
                    SlNo = SlNo + 1
                    rowDiagnosis("SlNo") = SlNo
                    rowDiagnosis("ICD_DESC") = CType(c.FindControl("txtDiagnosis"), HtmlInputText).Value
                    rowDiagnosis("ICD_CODE") = CType(c.FindControl("txtICD"), HtmlInputText).Value
                    ' The entry selects are stored by position. Picking the second option (index
                    ' 1) stores level 2, and the first option gives 1, the principal level.
                    rowDiagnosis("ICD_LEVEL") = CType(c.FindControl("cmbLevel"), HtmlSelect).SelectedIndex + 1
                    rowDiagnosis("ICD_TYPE") = CType(c.FindControl("cmbType"), HtmlSelect).SelectedIndex + 1
                    rowDiagnosis("ICD_VERSION") = CType(c.FindControl("txtIcdVersion"), HtmlInputHidden).Value

                    ' Marks the row as a favourite when the doctor's favourite list returns any
                    ' row for this ICD code.
                    Dim dtFavDiagnosis As DataTable = bllDiagnosis.GetDocFavoriteDiagnosis(Request("DoCode").Trim, CType(c.FindControl("txtICD"), HtmlInputText).Value, "")
                    If Not IsNothing(dtFavDiagnosis) AndAlso dtFavDiagnosis.Rows.Count > 0 Then
                        rowDiagnosis("Favourite") = "Y"
                    Else
                        rowDiagnosis("Favourite") = "N"
                    End If

                    ' Continues the count from the existing rows, so a new principal next to an
                    ' existing active one raises the warning below.
                    If rowDiagnosis("ICD_LEVEL") = 1 Then
                        PDFound = PDFound + 1
                    End If

                    If PDFound > 1 Then
                        RunScript("ShowError('Warning','You can choose only one diagnosis as Principal');", False)
                        CType(c.FindControl("cmbLevel"), HtmlSelect).Focus()
                        Exit Sub
                    End If

                    ' Tooth details come from the hidden fields set by the chart selection, not
                    ' from the entry row.
                    rowDiagnosis("ToothNo") = hidDiagToothNo.Value
                    rowDiagnosis("Surface") = hidDiagSurface.Value
                    rowDiagnosis("Coords") = hidDiagCoords.Value
                    rowDiagnosis("DDC_PDCODE") = hidDiagPdCode.Value
                    rowDiagnosis("DDN_SLNO") = hidDiagToothSlNo.Value
                    rowDiagnosis("IsRemoved") = "N"

                    ' Both description and code must be present. Text typed without picking a code
                    ' from the lookup is refused and the grid is not rebound.
                    If Not rowDiagnosis("ICD_DESC").ToString = String.Empty And Not rowDiagnosis("ICD_CODE").ToString = String.Empty Then
                        dtDiagnosis.Rows.Add(rowDiagnosis)
                    Else
                        RunScript("ShowError('Warning','Invalid ICD. Please enter valid ICD.');", False)
                        ' Focus goes to the description box unless the page was opened from ER,
                        ' where the whole entry row gets focus instead.
                        If Request("CallFrom") <> "ER" Then
                            CType(c.FindControl("txtDiagnosis"), HtmlInputText).Focus()
                        Else
                            rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Focus()
                        End If
                        Exit Sub
                    End If
                Else
                    RunScript("ShowError('Warning','Diagnosis already added');", False)
                    If Request("CallFrom") <> "ER" Then
                        CType(c.FindControl("txtDiagnosis"), HtmlInputText).Focus()
                    Else
                        rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Focus()
                    End If
                    Exit Sub
                End If

                c = Nothing

                ' Rebinding rebuilds the repeater from the table, and ItemDataBound then restores
                ' the select values and hides removed rows.
                dtDiagnosis.AcceptChanges()
                rptItemSelection.DataSource = dtDiagnosis
                rptItemSelection.DataBind()
                'Set focus for the other controls - FOR PRIVILEGE CHECK
                If Request("CallFrom") <> "ER" Then
                    CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0), Control).FindControl("txtDiagnosis").Focus()
                Else
                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Focus()
                End If

                ' Once a principal exists, the entry row's level select is moved to index 1, so
                ' the next added row defaults to level 2.
                If PDFound >= 1 Then
                    CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("cmbLevel"), HtmlSelect).SelectedIndex = 1
                End If

                ViewState("Added") = "Y"

                'RemoveRow Condition
            ElseIf btnCmd = "DeleteRow" Then

                With rptItemSelection
                    dtDiagnosis.Columns.Add("SlNo")
                    dtDiagnosis.Columns.Add("ICD_DESC")
                    dtDiagnosis.Columns.Add("ICD_CODE")
                    dtDiagnosis.Columns.Add("ICD_VERSION")
                    dtDiagnosis.Columns.Add("ICD_LEVEL")
                    dtDiagnosis.Columns.Add("ICD_TYPE")
                    dtDiagnosis.Columns.Add("Favourite")
                    dtDiagnosis.Columns.Add("OPC_VERIFY")
                    dtDiagnosis.Columns.Add("ToothNo")
                    dtDiagnosis.Columns.Add("Surface")
                    dtDiagnosis.Columns.Add("Coords")
                    dtDiagnosis.Columns.Add("DDC_PDCODE")
                    dtDiagnosis.Columns.Add("DDN_SLNO")
                    dtDiagnosis.Columns.Add("IsRemoved")

                    For i As Integer = 0 To rptItemSelection.Items.Count - 1
                        ' The command argument is split on semicolons as ICD code, tooth no,
                        ' surface and coords. For example, "A;11;M;5,5" gives arr(0)="A",
                        ' arr(1)="11", arr(2)="M", arr(3)="5,5". At least four parts are expected.
                        ' It is split again on each pass, though it does not change.
                        Dim arr() As String = e.CommandArgument.ToString.Split(";"c)

                        rowDiagnosis = dtDiagnosis.NewRow
                        SlNo = SlNo + 1
                        rowDiagnosis("SlNo") = SlNo
                        rowDiagnosis("ICD_DESC") = CType(.Items(i).FindControl("txtDiagnosis"), HtmlInputHidden).Value
                        rowDiagnosis("ICD_CODE") = CType(.Items(i).FindControl("txtICD"), HtmlInputHidden).Value
                        ' Unlike AddRow, level and type are read from the hidden bound values, so
                        ' level changes in the selects that were not saved are lost on delete.
                        rowDiagnosis("ICD_LEVEL") = CType(.Items(i).FindControl("txtLevel"), HtmlInputHidden).Value
                        If rowDiagnosis("ICD_LEVEL") = 1 AndAlso CType(.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value <> "Y" Then
                            PDFound = PDFound + 1
                        End If
                        rowDiagnosis("ICD_TYPE") = CType(.Items(i).FindControl("txtType"), HtmlInputHidden).Value
                        rowDiagnosis("ICD_VERSION") = CType(.Items(i).FindControl("txtIcdVersion"), HtmlInputHidden).Value

                        rowDiagnosis("ToothNo") = CType(.Items(i).FindControl("hdnToothNo"), HtmlInputHidden).Value
                        rowDiagnosis("Surface") = CType(.Items(i).FindControl("hdnSurface"), HtmlInputHidden).Value
                        rowDiagnosis("Coords") = CType(.Items(i).FindControl("hdnCoords"), HtmlInputHidden).Value
                        rowDiagnosis("DDC_PDCODE") = CType(.Items(i).FindControl("hdnPdCode"), HtmlInputHidden).Value
                        rowDiagnosis("DDN_SLNO") = CType(.Items(i).FindControl("hdnSlNo"), HtmlInputHidden).Value

                        ' A row matches only when all four parts agree. Every matching row is
                        ' flagged, and a row already removed keeps its posted flag otherwise.
                        If arr(0) = CType(.Items(i).FindControl("txtICD"), HtmlInputHidden).Value And arr(1) = CType(.Items(i).FindControl("hdnToothNo"), HtmlInputHidden).Value And arr(2) = CType(.Items(i).FindControl("hdnSurface"), HtmlInputHidden).Value And arr(3) = CType(.Items(i).FindControl("hdnCoords"), HtmlInputHidden).Value Then
                            rowDiagnosis("IsRemoved") = "Y"
                            ' The count was raised above for an active level-1 row, so removing it
                            ' takes it back off. With no other principal, PDFound returns to 0 and
                            ' the entry select keeps its default.
                            If rowDiagnosis("ICD_LEVEL") = 1 Then PDFound = PDFound - 1
                        Else
                            rowDiagnosis("IsRemoved") = CType(.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value
                        End If
                        dtDiagnosis.Rows.Add(rowDiagnosis)
                    Next
                End With

                dtDiagnosis.AcceptChanges()
                rptItemSelection.DataSource = dtDiagnosis
                rptItemSelection.DataBind()

                ' Same default as after an add: if a principal still exists, a new row starts at
                ' level 2.
                If PDFound >= 1 Then
                    CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0).FindControl("cmbLevel"), HtmlSelect).SelectedIndex = 1
                End If
                'Set focus for the other controls - FOR PRIVILEGE CHECK
                If Request("CallFrom") <> "ER" Then
                    CType(rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Controls(0), Control).FindControl("txtDiagnosis").Focus()
                Else
                    rptItemSelection.Controls(rptItemSelection.Controls.Count - 1).Focus()
                End If

            End If
            ' Clears the chart selection on the client after a successful add or delete. The Exit
            ' Sub paths above skip this, so the selection stays for a retry.
            GF.RunScript(Me, "$('#hidDiagToothNo').val('');", True)
            GF.RunScript(Me, "$('#hidDiagSurface').val('');", True)
            GF.RunScript(Me, "$('#hidDiagCoords').val('');", True)
            GF.RunScript(Me, "$('#hidDiagPdCode').val('');", True)
        Catch ex As Exception
            ' Logs the method name, the message and the request URL, then shows a generic error.
            ' The grid stays as posted.
            GF.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Add/Remove Diagnosis.');", False)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each bound row. It copies the stored level and type into the selects and hides
    ''' removed rows while leaving them in the posted Items.
    ''' </summary>
    Protected Sub rptItemSelection_ItemDataBound(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.RepeaterItemEventArgs) Handles rptItemSelection.ItemDataBound
        ' Header and footer items have no txtLevel or txtType, so only data rows are handled.
        If e.Item.ItemType = ListItemType.Item Or e.Item.ItemType = ListItemType.AlternatingItem Then
            CType(e.Item.FindControl("cmbLevel"), HtmlSelect).Value = CType(e.Item.FindControl("txtLevel"), HtmlInputHidden).Value
            CType(e.Item.FindControl("cmbType"), HtmlSelect).Value = CType(e.Item.FindControl("txtType"), HtmlInputHidden).Value
            If CType(e.Item.FindControl("hidRemoved"), HtmlInputHidden).Value = "Y" Then
                e.Item.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the diagnosis panel back to dental type selection. It empties the grid, shows the
    ''' image view, hides the canvas and resets the mark button text to "Order" on both client and
    ''' server so the two agree.
    ''' </summary>
    Protected Sub btnDiagDentType_Click(sender As Object, e As System.EventArgs) Handles btnDiagDentType.Click
        ' Clears the changed flag, since the grid is emptied here and then filled again by
        ' LoadDiagnosis.
        hdnChanged.Value = "0"
        rptItemSelection.DataSource = Nothing
        rptItemSelection.DataBind()

        LoadDentalType()
        RunScript("$('#divDiagImageContainer').css('display', 'block');", True)
        RunScript("$('#divDiagCanvasContainer').css('display', 'none');", True)
        RunScript("$('#btnDaigMark').val('Order');", True)
        btnDaigMark.Value = "Order"
        LoadDiagnosis()
    End Sub

    ''' <summary>
    ''' Saves the posted diagnosis rows and the visit details. It returns True only when the
    ''' business layer reports success. Warnings, validation failures and exceptions return False,
    ''' and the Finally block turns the save buttons back on.
    ''' </summary>
    Private Function SaveDiagnosis() As Boolean
        Dim visitdate As Date
        Try
            Dim diagCodeList As New List(Of DiagnosisDto)()
            Dim bllDiagnosis As New DiagnosisBLL
            Dim docOpConsult As New OpConsultDto
            Dim GF As New GenFunction
            Dim dtTemp As DataTable = New DataTable
            Dim strResult As String = ""
            Dim PDFound As Integer = 0
            Dim bll As New DentalOrderingBLL

            ' The principal check runs only when the grid has rows. An empty grid goes on to the
            ' "No Data to Save" branch instead.
            If rptItemSelection.Items.Count <> 0 AndAlso Not PrincipleDiagnosisIfDoctorSettingsDiagnosisMandatory() Then
                RunScript("ShowError('Warning','Cannot Save Without a Principal Diagnosis Selected');", False)
                Return False
            End If

            ' Removed rows are sent as well, with Removed = True, so the business layer can delete
            ' entries it saved before.
            For i As Integer = 0 To rptItemSelection.Items.Count - 1
                Dim diagnosisdto = New DiagnosisDto()
                diagnosisdto.ICD_Code = CType(rptItemSelection.Items(i).FindControl("txtICD"), HtmlInputHidden).Value
                diagnosisdto.ICD_Version = CType(rptItemSelection.Items(i).FindControl("txtIcdVersion"), HtmlInputHidden).Value
                ' The select values are converted to Integer. A non-numeric value throws and ends
                ' in the generic save error.
                diagnosisdto.Type = CType(CType(rptItemSelection.Items(i).FindControl("cmbType"), HtmlSelect).Value, Integer)
                diagnosisdto.Level = CType(CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Value, Integer)
                diagnosisdto.ToothNo = CType(rptItemSelection.Items(i).FindControl("hdnToothNo"), HtmlInputHidden).Value
                diagnosisdto.ToothSurface = CType(rptItemSelection.Items(i).FindControl("hdnSurface"), HtmlInputHidden).Value
                diagnosisdto.ToothSlno = CType(rptItemSelection.Items(i).FindControl("hdnSlNo"), HtmlInputHidden).Value.Trim
                ' An empty tooth serial number is sent as "0", so a row added without one still
                ' converts to a number.
                If diagnosisdto.ToothSlno = "" Then
                    diagnosisdto.ToothSlno = "0"
                End If
                ' Adds the literal suffix "x,x," to the posted coords. For example, "5,5" is sent
                ' as "5,5x,x,".
                diagnosisdto.Coords = CType(rptItemSelection.Items(i).FindControl("hdnCoords"), HtmlInputHidden).Value & "x,x,"
                diagnosisdto.Do_Code = Request("DoCode")
                diagnosisdto.UserCode = Session("UserCode")
                diagnosisdto.MultiHospitalCode = Session("HoCode").ToString
                diagnosisdto.ToothPdcode = CType(rptItemSelection.Items(i).FindControl("hdnPdCode"), HtmlInputHidden).Value
                If CType(rptItemSelection.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value = "Y" Then diagnosisdto.Removed = True Else diagnosisdto.Removed = False

                ' Same rule as in ItemCommand, checked again here because the level selects can
                ' change after the last add or delete.
                If diagnosisdto.Level = 1 AndAlso Not diagnosisdto.Removed Then
                    PDFound = PDFound + 1
                End If
                If PDFound > 1 Then
                    RunScript("ShowError('Warning','You can choose only one diagnosis as Principal');", False)
                    CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Focus()
                    Return False
                End If

                diagCodeList.Add(diagnosisdto)
            Next

            ' The visit date must come in as dd/MM/yyyy. Any other format throws and is logged as
            ' a save failure.
            If Not GF.ConvertToDate(Request("VisitDate"), visitdate, "dd/MM/yyyy") Then
                Throw New Exception("Invalid Visit Date")
            End If
            docOpConsult.DoctorCode = Request("DoCode")
            docOpConsult.VisitSlNo = Request("VisitNo")
            docOpConsult.PatientNo = Request("pt_no")
            docOpConsult.VisitDate = visitdate
            docOpConsult.UserCode = Session("UserCode")
            docOpConsult.MultiHospitalCode = Session("HoCode").ToString
            ' Age fields are filled only when the patient lookup returns a row. Otherwise they
            ' keep the DTO defaults.
            dtTemp = bllDiagnosis.GetPatAge(Request("pt_no"))
            If dtTemp.Rows.Count > 0 Then
                docOpConsult.DayAge = dtTemp.Rows(0)("PTN_DAYAGE")
                docOpConsult.MonthAge = dtTemp.Rows(0)("PTN_MONTHAGE")
                docOpConsult.YearAge = dtTemp.Rows(0)("PTN_YEARAGE")
            End If
            ' Stores the row count on the page before it is compared below. The string is
            ' converted to a number for the comparison.
            hidDiagCount.Value = rptItemSelection.Items.Count
            If diagCodeList.Count > 0 Or hidDiagCount.Value > 0 Then
                ' "W" is set just before the call and is passed to SaveDentalDiagnosis along with
                ' the list and visit details.
                strResult = "W"
                If bll.SaveDentalDiagnosis(diagCodeList, docOpConsult, strResult) Then
                    RunScript("ShowSuccess();", False)
                    Dim bllConsult As New OpConsultBLL
                    Dim dtstatus As New DataTable
                    ' After a successful save the visit's result-ready status is updated. The
                    ' reconsult status is changed only when the visit is closed ("C") and flagged
                    ' for reconsult ("Y").
                    bllConsult.UpdateRsltReadyStatus(Request("VisitNo"), Request("DoCode"))

                    dtstatus = bllConsult.GetReconsultstatus(Request("VisitNo"), Request("DoCode"))
                    If Not dtstatus Is Nothing AndAlso dtstatus.Rows.Count > 0 Then

                        ' Both columns are checked for DBNull before their values are compared.
                        If (Not IsDBNull(dtstatus.Rows(0).Item("VSC_STATUS")) And Not IsDBNull(dtstatus.Rows(0).Item("RECONSULT"))) AndAlso (dtstatus.Rows(0).Item("VSC_STATUS") = "C" And dtstatus.Rows(0).Item("RECONSULT") = "Y") Then
                            If Not bllConsult.ChangeReconsultStatus(Request("VisitNo"), Request("Docode")) Then
                                RunScript("ShowError('Error','Unable to update visit status');", False)
                            End If
                        End If
                    End If
                    ' A failed reconsult update shows an error but still returns True, because the
                    ' diagnoses were already saved.
                    Return True
                Else
                    Return False
                End If
            Else
                RunScript("ShowError('Warning','No Data to Save')", False)
                ' Exit Function returns the Boolean default, False.
                Exit Function
            End If
        Catch ex As Exception
            Dim GF As New GenFunction
            GF.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to Save Diagnosis.');", False)
            Return False
        Finally
            ' Runs on every exit path, including early returns, so the save buttons never stay
            ' disabled after a postback.
            RunScript("$('#btSave').removeAttr('disabled');", False)
            RunScript("$('#btnDummySave').removeAttr('disabled');", False)
        End Try

    End Function

    ''' <summary>
    ''' Returns False only when a principal diagnosis is required and no row that is not removed has
    ''' level "1". In every other case it returns True.
    ''' </summary>
    Private Function PrincipleDiagnosisIfDoctorSettingsDiagnosisMandatory() As Boolean
        Dim PDFound As Boolean = False
        Dim bllsettings As New SettingsBLL
        Dim bllDiago As New DiagnoLinkBLL
        Dim dtDiag As New DataTable
        Dim doctorsetting As New DoctorSettingsDto
        doctorsetting = bllsettings.GetDoctorSettings(Request("DoCode"))

        ' Insurance and e-claim callers use the global ICD-mandatory flag, not the doctor's own
        ' setting. A missing row, a DBNull or any value other than "Y" means no principal is
        ' required.
        If Request("CallFrom") = "InsuranceDL" Or Request("CallFrom") = "EclaimDL" Then
            dtDiag = bllDiago.GetICDMandatoryDL()
            If dtDiag.Rows.Count > 0 Then
                If Not IsDBNull(dtDiag.Rows(0).Item("INC_DIAGMANDATORY")) Then
                    If dtDiag.Rows(0).Item("INC_DIAGMANDATORY").ToString = "Y" Then
                        'check if any Diagnosis is marked as Principle
                        For i As Integer = 0 To rptItemSelection.Items.Count - 1
                            Dim Diagnosis As String
                            Diagnosis = CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Value
                            ' Reads the current select value, so a level changed since the last
                            ' rebind is taken into account.
                            If CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Value = "1" AndAlso CType(rptItemSelection.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value <> "Y" Then
                                PDFound = True
                                Return PDFound
                            End If
                        Next
                        Return PDFound
                    Else
                        Return True
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If
        ElseIf doctorsetting.DoctorDiagMandatory = "Y" Then
            'check if any Diagnosis is marked as Principle
            For i As Integer = 0 To rptItemSelection.Items.Count - 1
                Dim Diagnosis As String
                Diagnosis = CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Value
                If CType(rptItemSelection.Items(i).FindControl("cmbLevel"), HtmlSelect).Value = "1" AndAlso CType(rptItemSelection.Items(i).FindControl("hidRemoved"), HtmlInputHidden).Value <> "Y" Then
                    PDFound = True
                    Return PDFound
                End If
            Next
            Return PDFound
        Else
            Return True
        End If

    End Function
#End Region

End Class
