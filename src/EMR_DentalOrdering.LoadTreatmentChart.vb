' Loads a saved dental exam and the dental-type choices into this page's controls. GetDentalExam
' fetches the exam for the patient, visit and order keys in the request plus a hidden-field key.
' It copies the first returned row, as text, into many per-tooth fields, three plan fields and two
' hidden fields. LoadDentalType binds one dental-type table to two dropdowns and preselects a code
' in each, either from the request's Selection value or from the patient's age. Both methods log
' any exception and swallow it, so the caller never sees a failure and the controls may be only
' partly filled.
Imports Cylaza.Sysatro.CAS.Domain
Imports System
Imports System.Data
Imports System.Data.Common
Imports System.Web.UI.WebControls
Imports System.Linq
Imports IL_DentalOrdering
Imports TextControlBoxNS
Imports System.IO
Imports System.Web.Script.Serialization

Partial Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Only row 0 of the result is used, and any further rows are ignored. With no rows, every
    ''' control keeps whatever value it already had. If a column is missing, the lookup throws
    ''' partway through and control jumps to the Catch. Controls assigned before that point keep
    ''' their new values and later ones stay untouched.
    ''' </summary>
    Private Sub GetDentalExam()
        Dim oGenFn As New GenFunction
        Dim objDentalBll As New DentalOrderingBLL
        Dim dtGetExam As New DataTable
        Try
            ' Request.Item searches the query string, form, cookies and server variables in turn.
            ' A key that is absent from all of them yields Nothing rather than an error.
            dtGetExam = objDentalBll.GetDentalExam(Request.Item("Pt_no"), Request.Item("VisitNo"), Request.Item("DoCode"), hdnOpnKey.Value)
            If (dtGetExam.Rows.Count > 0) Then
                ' Every column is read as text, with a null column read as an empty string.
                Dim dtExamText As New DataTable
                ' The copy keeps the original column names and order but types every column as
                ' String. This lets the assignments below go straight into the String Value
                ' properties without a DBNull conversion failure.
                For Each col As DataColumn In dtGetExam.Columns
                    dtExamText.Columns.Add(col.ColumnName, GetType(String))
                Next
                For Each row As DataRow In dtGetExam.Rows
                    ' ItemArray lists values in column order, which matches the columns just
                    ' added. For example, the values (5, DBNull, "2") become ("5", "", "2").
                    ' Convert.ToString formats numbers and dates with the current culture, so 2.5
                    ' may come out as "2,5".
                    dtExamText.Rows.Add(row.ItemArray.Select(Function(v) CObj(If(IsDBNull(v), "", Convert.ToString(v)))).ToArray())
                Next
                dtGetExam = dtExamText
                ' A hidden field's value is posted back with the form, so this serial number stays
                ' with the page across postbacks.
                hidGISlno.Value = dtGetExam.Rows(0)("GI_SLNO")
                ' Each control here follows one naming pattern: prefix, then R or L, then an index
                ' from 1 to 8, read from the column with the same side letter and index. For
                ' example, UBRPocL3 takes UBUC_LPOC3. This block fills the R then L controls from
                ' the UBUC_ POC columns.
                UBRPocR1.Value = dtGetExam.Rows(0)("UBUC_RPOC1")
                UBRPocR2.Value = dtGetExam.Rows(0)("UBUC_RPOC2")
                UBRPocR3.Value = dtGetExam.Rows(0)("UBUC_RPOC3")
                UBRPocR4.Value = dtGetExam.Rows(0)("UBUC_RPOC4")
                UBRPocR5.Value = dtGetExam.Rows(0)("UBUC_RPOC5")
                UBRPocR6.Value = dtGetExam.Rows(0)("UBUC_RPOC6")
                UBRPocR7.Value = dtGetExam.Rows(0)("UBUC_RPOC7")
                UBRPocR8.Value = dtGetExam.Rows(0)("UBUC_RPOC8")
                UBRPocL1.Value = dtGetExam.Rows(0)("UBUC_LPOC1")
                UBRPocL2.Value = dtGetExam.Rows(0)("UBUC_LPOC2")
                UBRPocL3.Value = dtGetExam.Rows(0)("UBUC_LPOC3")
                UBRPocL4.Value = dtGetExam.Rows(0)("UBUC_LPOC4")
                UBRPocL5.Value = dtGetExam.Rows(0)("UBUC_LPOC5")
                UBRPocL6.Value = dtGetExam.Rows(0)("UBUC_LPOC6")
                UBRPocL7.Value = dtGetExam.Rows(0)("UBUC_LPOC7")
                UBRPocL8.Value = dtGetExam.Rows(0)("UBUC_LPOC8")

                ' Same R/L and 1 to 8 pattern, reading the UBUC_ REC columns into the UBRRec
                ' controls.
                UBRRecR1.Value = dtGetExam.Rows(0)("UBUC_RREC1")
                UBRRecR2.Value = dtGetExam.Rows(0)("UBUC_RREC2")
                UBRRecR3.Value = dtGetExam.Rows(0)("UBUC_RREC3")
                UBRRecR4.Value = dtGetExam.Rows(0)("UBUC_RREC4")
                UBRRecR5.Value = dtGetExam.Rows(0)("UBUC_RREC5")
                UBRRecR6.Value = dtGetExam.Rows(0)("UBUC_RREC6")
                UBRRecR7.Value = dtGetExam.Rows(0)("UBUC_RREC7")
                UBRRecR8.Value = dtGetExam.Rows(0)("UBUC_RREC8")
                UBRRecL1.Value = dtGetExam.Rows(0)("UBUC_LREC1")
                UBRRecL2.Value = dtGetExam.Rows(0)("UBUC_LREC2")
                UBRRecL3.Value = dtGetExam.Rows(0)("UBUC_LREC3")
                UBRRecL4.Value = dtGetExam.Rows(0)("UBUC_LREC4")
                UBRRecL5.Value = dtGetExam.Rows(0)("UBUC_LREC5")
                UBRRecL6.Value = dtGetExam.Rows(0)("UBUC_LREC6")
                UBRRecL7.Value = dtGetExam.Rows(0)("UBUC_LREC7")
                UBRRecL8.Value = dtGetExam.Rows(0)("UBUC_LREC8")

                ' Same pattern for the LBRPoc controls, reading the LBUC_ POC columns.
                LBRPocR1.Value = dtGetExam.Rows(0)("LBUC_RPOC1")
                LBRPocR2.Value = dtGetExam.Rows(0)("LBUC_RPOC2")
                LBRPocR3.Value = dtGetExam.Rows(0)("LBUC_RPOC3")
                LBRPocR4.Value = dtGetExam.Rows(0)("LBUC_RPOC4")
                LBRPocR5.Value = dtGetExam.Rows(0)("LBUC_RPOC5")
                LBRPocR6.Value = dtGetExam.Rows(0)("LBUC_RPOC6")
                LBRPocR7.Value = dtGetExam.Rows(0)("LBUC_RPOC7")
                LBRPocR8.Value = dtGetExam.Rows(0)("LBUC_RPOC8")
                LBRPocL1.Value = dtGetExam.Rows(0)("LBUC_LPOC1")
                LBRPocL2.Value = dtGetExam.Rows(0)("LBUC_LPOC2")
                LBRPocL3.Value = dtGetExam.Rows(0)("LBUC_LPOC3")
                LBRPocL4.Value = dtGetExam.Rows(0)("LBUC_LPOC4")
                LBRPocL5.Value = dtGetExam.Rows(0)("LBUC_LPOC5")
                LBRPocL6.Value = dtGetExam.Rows(0)("LBUC_LPOC6")
                LBRPocL7.Value = dtGetExam.Rows(0)("LBUC_LPOC7")
                LBRPocL8.Value = dtGetExam.Rows(0)("LBUC_LPOC8")

                ' Same pattern for the LBRRec controls, reading the LBUC_ REC columns. For
                ' example, LBRRecR8 takes LBUC_RREC8.
                LBRRecR1.Value = dtGetExam.Rows(0)("LBUC_RREC1")
                LBRRecR2.Value = dtGetExam.Rows(0)("LBUC_RREC2")
                LBRRecR3.Value = dtGetExam.Rows(0)("LBUC_RREC3")
                LBRRecR4.Value = dtGetExam.Rows(0)("LBUC_RREC4")
                LBRRecR5.Value = dtGetExam.Rows(0)("LBUC_RREC5")
                LBRRecR6.Value = dtGetExam.Rows(0)("LBUC_RREC6")
                LBRRecR7.Value = dtGetExam.Rows(0)("LBUC_RREC7")
                LBRRecR8.Value = dtGetExam.Rows(0)("LBUC_RREC8")
                LBRRecL1.Value = dtGetExam.Rows(0)("LBUC_LREC1")
                LBRRecL2.Value = dtGetExam.Rows(0)("LBUC_LREC2")
                LBRRecL3.Value = dtGetExam.Rows(0)("LBUC_LREC3")
                LBRRecL4.Value = dtGetExam.Rows(0)("LBUC_LREC4")
                LBRRecL5.Value = dtGetExam.Rows(0)("LBUC_LREC5")
                LBRRecL6.Value = dtGetExam.Rows(0)("LBUC_LREC6")
                LBRRecL7.Value = dtGetExam.Rows(0)("LBUC_LREC7")
                LBRRecL8.Value = dtGetExam.Rows(0)("LBUC_LREC8")

                ' Same pattern for the UPRPoc controls, reading the UPAL_ POC columns.
                UPRPocR1.Value = dtGetExam.Rows(0)("UPAL_RPOC1")
                UPRPocR2.Value = dtGetExam.Rows(0)("UPAL_RPOC2")
                UPRPocR3.Value = dtGetExam.Rows(0)("UPAL_RPOC3")
                UPRPocR4.Value = dtGetExam.Rows(0)("UPAL_RPOC4")
                UPRPocR5.Value = dtGetExam.Rows(0)("UPAL_RPOC5")
                UPRPocR6.Value = dtGetExam.Rows(0)("UPAL_RPOC6")
                UPRPocR7.Value = dtGetExam.Rows(0)("UPAL_RPOC7")
                UPRPocR8.Value = dtGetExam.Rows(0)("UPAL_RPOC8")
                UPRPocL1.Value = dtGetExam.Rows(0)("UPAL_LPOC1")
                UPRPocL2.Value = dtGetExam.Rows(0)("UPAL_LPOC2")
                UPRPocL3.Value = dtGetExam.Rows(0)("UPAL_LPOC3")
                UPRPocL4.Value = dtGetExam.Rows(0)("UPAL_LPOC4")
                UPRPocL5.Value = dtGetExam.Rows(0)("UPAL_LPOC5")
                UPRPocL6.Value = dtGetExam.Rows(0)("UPAL_LPOC6")
                UPRPocL7.Value = dtGetExam.Rows(0)("UPAL_LPOC7")
                UPRPocL8.Value = dtGetExam.Rows(0)("UPAL_LPOC8")

                ' The UPRRec R controls take the UPAL_ RREC columns. The matching L controls
                ' follow in the next block.
                UPRRecR1.Value = dtGetExam.Rows(0)("UPAL_RREC1")
                UPRRecR2.Value = dtGetExam.Rows(0)("UPAL_RREC2")
                UPRRecR3.Value = dtGetExam.Rows(0)("UPAL_RREC3")
                UPRRecR4.Value = dtGetExam.Rows(0)("UPAL_RREC4")
                UPRRecR5.Value = dtGetExam.Rows(0)("UPAL_RREC5")
                UPRRecR6.Value = dtGetExam.Rows(0)("UPAL_RREC6")
                UPRRecR7.Value = dtGetExam.Rows(0)("UPAL_RREC7")
                UPRRecR8.Value = dtGetExam.Rows(0)("UPAL_RREC8")

                ' The UPRRec L controls take the UPAL_ LREC columns, so UPRRecL5 takes UPAL_LREC5.
                UPRRecL1.Value = dtGetExam.Rows(0)("UPAL_LREC1")
                UPRRecL2.Value = dtGetExam.Rows(0)("UPAL_LREC2")
                UPRRecL3.Value = dtGetExam.Rows(0)("UPAL_LREC3")
                UPRRecL4.Value = dtGetExam.Rows(0)("UPAL_LREC4")
                UPRRecL5.Value = dtGetExam.Rows(0)("UPAL_LREC5")
                UPRRecL6.Value = dtGetExam.Rows(0)("UPAL_LREC6")
                UPRRecL7.Value = dtGetExam.Rows(0)("UPAL_LREC7")
                UPRRecL8.Value = dtGetExam.Rows(0)("UPAL_LREC8")

                ' The UPRMob controls do not read UPAL_ columns. They take the UBUCPAL_ MOB
                ' columns, so UPRMobR1 takes UBUCPAL_RMOB1.
                UPRMobR1.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB1")
                UPRMobR2.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB2")
                UPRMobR3.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB3")
                UPRMobR4.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB4")
                UPRMobR5.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB5")
                UPRMobR6.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB6")
                UPRMobR7.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB7")
                UPRMobR8.Value = dtGetExam.Rows(0)("UBUCPAL_RMOB8")

                ' L side of the same mapping: UPRMobL1 to UPRMobL8 take UBUCPAL_LMOB1 to
                ' UBUCPAL_LMOB8.
                UPRMobL1.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB1")
                UPRMobL2.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB2")
                UPRMobL3.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB3")
                UPRMobL4.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB4")
                UPRMobL5.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB5")
                UPRMobL6.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB6")
                UPRMobL7.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB7")
                UPRMobL8.Value = dtGetExam.Rows(0)("UBUCPAL_LMOB8")

                ' The LLRPoc R controls take the LLING_ RPOC columns.
                LLRPocR1.Value = dtGetExam.Rows(0)("LLING_RPOC1")
                LLRPocR2.Value = dtGetExam.Rows(0)("LLING_RPOC2")
                LLRPocR3.Value = dtGetExam.Rows(0)("LLING_RPOC3")
                LLRPocR4.Value = dtGetExam.Rows(0)("LLING_RPOC4")
                LLRPocR5.Value = dtGetExam.Rows(0)("LLING_RPOC5")
                LLRPocR6.Value = dtGetExam.Rows(0)("LLING_RPOC6")
                LLRPocR7.Value = dtGetExam.Rows(0)("LLING_RPOC7")
                LLRPocR8.Value = dtGetExam.Rows(0)("LLING_RPOC8")

                ' The LLRPoc L controls take the LLING_ LPOC columns, index for index.
                LLRPocL1.Value = dtGetExam.Rows(0)("LLING_LPOC1")
                LLRPocL2.Value = dtGetExam.Rows(0)("LLING_LPOC2")
                LLRPocL3.Value = dtGetExam.Rows(0)("LLING_LPOC3")
                LLRPocL4.Value = dtGetExam.Rows(0)("LLING_LPOC4")
                LLRPocL5.Value = dtGetExam.Rows(0)("LLING_LPOC5")
                LLRPocL6.Value = dtGetExam.Rows(0)("LLING_LPOC6")
                LLRPocL7.Value = dtGetExam.Rows(0)("LLING_LPOC7")
                LLRPocL8.Value = dtGetExam.Rows(0)("LLING_LPOC8")

                ' The LLRRec R controls take the LLING_ RREC columns.
                LLRRecR1.Value = dtGetExam.Rows(0)("LLING_RREC1")
                LLRRecR2.Value = dtGetExam.Rows(0)("LLING_RREC2")
                LLRRecR3.Value = dtGetExam.Rows(0)("LLING_RREC3")
                LLRRecR4.Value = dtGetExam.Rows(0)("LLING_RREC4")
                LLRRecR5.Value = dtGetExam.Rows(0)("LLING_RREC5")
                LLRRecR6.Value = dtGetExam.Rows(0)("LLING_RREC6")
                LLRRecR7.Value = dtGetExam.Rows(0)("LLING_RREC7")
                LLRRecR8.Value = dtGetExam.Rows(0)("LLING_RREC8")

                ' The LLRRec L controls take the LLING_ LREC columns.
                LLRRecL1.Value = dtGetExam.Rows(0)("LLING_LREC1")
                LLRRecL2.Value = dtGetExam.Rows(0)("LLING_LREC2")
                LLRRecL3.Value = dtGetExam.Rows(0)("LLING_LREC3")
                LLRRecL4.Value = dtGetExam.Rows(0)("LLING_LREC4")
                LLRRecL5.Value = dtGetExam.Rows(0)("LLING_LREC5")
                LLRRecL6.Value = dtGetExam.Rows(0)("LLING_LREC6")
                LLRRecL7.Value = dtGetExam.Rows(0)("LLING_LREC7")
                LLRRecL8.Value = dtGetExam.Rows(0)("LLING_LREC8")

                ' Like the UPRMob block, the LLRMob controls read a combined prefix, LLINGBUC_,
                ' rather than LLING_. So LLRMobR1 takes LLINGBUC_RMOB1.
                LLRMobR1.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB1")
                LLRMobR2.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB2")
                LLRMobR3.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB3")
                LLRMobR4.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB4")
                LLRMobR5.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB5")
                LLRMobR6.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB6")
                LLRMobR7.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB7")
                LLRMobR8.Value = dtGetExam.Rows(0)("LLINGBUC_RMOB8")

                ' L side of the LLINGBUC_ mobility mapping, indexes 1 to 8.
                LLRMobL1.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB1")
                LLRMobL2.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB2")
                LLRMobL3.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB3")
                LLRMobL4.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB4")
                LLRMobL5.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB5")
                LLRMobL6.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB6")
                LLRMobL7.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB7")
                LLRMobL8.Value = dtGetExam.Rows(0)("LLINGBUC_LMOB8")

                ' Like the per-tooth fields, these three map a null column to an empty string.
                ' IIf evaluates both branches, so the column is read even when null; reading a
                ' null cell does not throw.
                TxtTreatmentplan.Value = IIf(IsDBNull(dtGetExam.Rows(0)("PCC_TREATMENTPLAN")), "", dtGetExam.Rows(0)("PCC_TREATMENTPLAN"))
                ' The previous plan goes into its own field, separate from the current plan above.
                txtPreviousTreatmentPlan.Value = IIf(IsDBNull(dtGetExam.Rows(0)("PCC_PREVTREATMENTPLAN")), "", dtGetExam.Rows(0)("PCC_PREVTREATMENTPLAN"))
                ' The coordinate id is kept in a hidden field, so it is posted back with the form
                ' along with the serial number held in hidGISlno.
                hdnAreaSlNo.Value = IIf(IsDBNull(dtGetExam.Rows(0)("PCC_COORDINATEID")), "", dtGetExam.Rows(0)("PCC_COORDINATEID"))
            End If

        Catch ex As Exception
            ' GetCurrentMethod().Name resolves to GetDentalExam, and RawUrl includes the query
            ' string, so the logged request keys can be traced. The exception is not rethrown, so
            ' the caller proceeds as if the load had succeeded.
            oGenFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Both dropdowns are bound to the same table and preselected by the same rules. If
    ''' GetDentalTypes returns no rows, neither dropdown is bound and both keep the items they
    ''' already had.
    ''' </summary>
    Private Sub LoadDentalType()
        Dim oGenFn As New GenFunction
        Dim objDentalBll As New DentalOrderingBLL
        Dim objPatientbll As New PatientBLL
        Dim dtGetDentalTypes As New DataTable
        Dim dtPatient As New DataTable
        Try
            dtGetDentalTypes = objDentalBll.GetDentalTypes()
            If (dtGetDentalTypes.Rows.Count > 0) Then
                ' Each list item shows PDC_DESC and carries PDC_CODE as its value. The
                ' preselection below therefore matches against PDC_CODE values such as D001.
                opnDentType.DataTextField = "PDC_DESC"
                opnDentType.DataValueField = "PDC_CODE"
                opnDentType.DataSource = dtGetDentalTypes
                opnDentType.DataBind()
                'Adult pedi pop up selection
                If Not String.IsNullOrEmpty(Request.Item("Selection")) Then
                    If Request.Item("Selection") = "ADULT" Then
                        ' Setting SelectedValue to a value that is not among the bound items
                        ' throws ArgumentOutOfRangeException. Here that would jump to the Catch
                        ' and leave opnDiagDentType unbound.
                        opnDentType.SelectedValue = "D001"
                    ElseIf Request.Item("Selection") = "PEDIATRIC" Then
                        opnDentType.SelectedValue = "D002"
                    End If
                Else
                    ' Age rule: PTN_YEARAGE of 12 or more picks D001, and anything below picks
                    ' D002. For example, 12 gives D001 and 11 gives D002. If no patient row is
                    ' found, D001 is chosen.
                    dtPatient = objPatientbll.GetPatientById(Request.Item("Pt_No"), "", "", "", "")
                    If dtPatient.Rows.Count > 0 Then
                        If (dtPatient.Rows(0).Item("PTN_YEARAGE") >= 12) Then
                            opnDentType.SelectedValue = "D001"
                        Else
                            opnDentType.SelectedValue = "D002"
                        End If
                    Else
                        opnDentType.SelectedValue = "D001"
                    End If
                End If

                ' The second dropdown repeats the binding and selection of the first. Only the
                ' target control differs.
                opnDiagDentType.DataTextField = "PDC_DESC"
                opnDiagDentType.DataValueField = "PDC_CODE"
                opnDiagDentType.DataSource = dtGetDentalTypes
                opnDiagDentType.DataBind()
                'Adult pedi pop up selection
                If Not String.IsNullOrEmpty(Request.Item("Selection")) Then
                    If Request.Item("Selection") = "ADULT" Then
                        opnDiagDentType.SelectedValue = "D001"
                    ElseIf Request.Item("Selection") = "PEDIATRIC" Then
                        opnDiagDentType.SelectedValue = "D002"
                    End If
                Else
                    ' The patient is fetched again here, so this path queries GetPatientById twice
                    ' per call. Both fetches use identical arguments.
                    dtPatient = objPatientbll.GetPatientById(Request.Item("Pt_No"), "", "", "", "")
                    If dtPatient.Rows.Count > 0 Then
                        If (dtPatient.Rows(0).Item("PTN_YEARAGE") >= 12) Then
                            opnDiagDentType.SelectedValue = "D001"
                        Else
                            opnDiagDentType.SelectedValue = "D002"
                        End If
                    Else
                        opnDiagDentType.SelectedValue = "D001"
                    End If
                End If

            End If

        Catch ex As Exception
            ' The logged method name is LoadDentalType. A failure in the first dropdown's block
            ' means the second dropdown is never bound.
            oGenFn.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
