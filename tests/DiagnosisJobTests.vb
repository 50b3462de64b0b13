Imports System.Text.RegularExpressions

''' <summary>Opening a visit, the chart type and the tooth diagnoses, driven as the client does.</summary>
<Collection("page")>
Public Class DiagnosisJobTests
    Private ReadOnly S As PageServer
    Private Const OnePrincipal As String = "ShowError('Warning','You can choose only one diagnosis as Principal')"

    ''' <summary>
    ''' xUnit supplies the argument, and classes in the same "page" collection never run in
    ''' parallel, which matters because these tests change shared rows such as DoctorSettings and
    ''' the V0002 diagnoses.
    ''' </summary>
    Public Sub New(server As PageServer)
        S = server
    End Sub

    ''' <summary>The repeater prefix (rptItemSelection$ctlNN) of the footer, or of the shown row with that ICD and tooth (Nothing if none).</summary>
    Friend Shared Function Row(html As String, Optional icd As String = Nothing, Optional tooth As String = Nothing) As String
        ' With no ICD, the first imgAdd button in the markup is taken as the footer; when nothing
        ' matches, Groups(1).Value is an empty string, not Nothing.
        If icd Is Nothing Then Return Regex.Match(html, "name=""(rptItemSelection\$ctl\d+)\$imgAdd""").Groups(1).Value
        Dim f = PageServer.FormFields(html)
        ' Takes each hdnToothNo field whose value equals the tooth and cuts off the last "$"
        ' segment, so "rptItemSelection$ctl02$hdnToothNo" gives "rptItemSelection$ctl02". It then
        ' keeps the first prefix whose txtICD equals icd, and FirstOrDefault gives Nothing when no
        ' row matches, which the delete test checks for.
        Return f.Keys.Where(Function(k) k.EndsWith("$hdnToothNo") AndAlso f(k) = tooth).Select(Function(k) k.Substring(0, k.LastIndexOf("$"c))).
            FirstOrDefault(Function(p) f(p & "$txtICD") = icd)
    End Function

    ''' <summary>The footer entry and the diagnosis tooth pick, as the client fills them.</summary>
    Private Shared Function Entry(html As String, icd As String, desc As String, level As String, type As String, tooth As String, surface As String) As Dictionary(Of String, String)
        ' The footer prefix is read from the same page that is posted back, so the field names
        ' match that page's markup.
        Dim p As String = Row(html)
        ' The tooth and surface go in page-level hidden fields, not in the footer row, and every
        ' entry sets hidActiveMenu to Diagnosis.
        Return New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}, {p & "$txtICD", icd}, {p & "$txtDiagnosis", desc},
            {p & "$txtIcdVersion", "ICD10"}, {p & "$cmbLevel", level}, {p & "$cmbType", type}, {"hidDiagToothNo", tooth}, {"hidDiagSurface", surface}}
    End Function

    ''' <summary>A click on an ImageButton posts its name.x / name.y.</summary>
    Private Function Click(html As String, button As String, changes As Dictionary(Of String, String)) As String
        ' The values are arbitrary; ASP.NET raises an ImageButton's click when the name.x and
        ' name.y pair is posted. The caller's dictionary is changed in place.
        changes(button & ".x") = "5"
        changes(button & ".y") = "5"
        Return S.PostBack(S.PageUrl(), html, "", changes)
    End Function

    ''' <summary>
    ''' icds is placed in the IN list as given, so callers pass quoted, comma-separated codes such
    ''' as "'K04.0','K05.1'". Rows are ordered by ICD_CODE, so Rows(0) is K04.0 in the save test.
    ''' </summary>
    Private Function Stored(icds As String) As DataTable
        Return S.Query("SELECT d.ICD_CODE, d.ICD_LEVEL, d.ICD_TYPE, d.TOOTH_NO, d.SURFACE, d.COORDS, d.DDC_PDCODE, d.DDN_SLNO, d.USER_CODE, d.HO_CODE " &
            "FROM DentalDiagnosis d JOIN OpConsult o ON o.OPN_KEY = d.OPN_KEY WHERE o.VSC_SLNO = 'V0002' AND d.ICD_CODE IN (" & icds & ") ORDER BY d.ICD_CODE")
    End Function

    <Fact>
    Public Sub OpensTheVisitWithItsListsAndSavedData()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Dim f = PageServer.FormFields(html)
        ' Without a Selection parameter, both dental type pickers start at D001.
        Assert.Equal("D001", f("opnDentType"))
        Assert.Equal("D001", f("opnDiagDentType"))
        Assert.Matches("<option value="""">Select Hospital</option>\s*<option value=""RH01"">City Dental Hospital</option>", html)
        Assert.Matches("name=""grdItemSelection\$ctl\d+\$btnAdd""[^>]*data-pdcode=""DP001""", html)
        Assert.Matches("id=""lblMaxCreditLimit""[^>]*>5,000<", html)
        Dim key As DataTable = S.Query("SELECT OPN_KEY FROM OpConsult WHERE VSC_SLNO = 'V0002'")
        ' hdnOpnKey is "0" while V0002 has no OpConsult row and is the stored key after any save,
        ' so the check holds whatever order the tests run in.
        Assert.Equal(If(key.Rows.Count = 0, "0", key.Rows(0)(0).ToString()), f("hdnOpnKey"))
        For Each panel In {"divPreviousExamEntries", "divPreviousDentalOrders", "divPreviousDentalDiagnosis"}
            Assert.Contains("id=""" & panel & """", html)
        Next

        ' The earlier visit shows its exam entry and its Principal diagnosis; no visit is earlier than it.
        Dim earlier As String = S.Send(S.BaseUrl & "/EMR/DentalOrdering.aspx?pt_no=P0001&VisitNo=V0001&DoCode=D01&VisitDate=06/01/2025", Nothing)
        f = PageServer.FormFields(earlier)
        Assert.DoesNotContain("ShowError(", earlier)
        Assert.Equal("1", f("hdnOpnKey"))
        Assert.Equal("1", f("hidGISlno"))
        Assert.Equal("Normal", f("txtLips"))
        Assert.Equal("Deep caries on 36", f("txtExamination"))
        Assert.Equal("on", f("chkBleeding"))
        Assert.Equal("", f("ddlReferenceHospital"))
        Assert.Equal("1", f(Row(earlier, "K02.1", "36") & "$cmbLevel"))
        ' The footer's level box shows the text Secondary, while a saved row's level shows as a
        ' code.
        Assert.Equal("Secondary", f(Row(earlier) & "$cmbLevel"))
        For Each panel In {"divPreviousExamEntries", "divPreviousTreatmentEntries", "divPreviousDentalOrders", "divPreviousDentalDiagnosis"}
            Assert.DoesNotContain("id=""" & panel & """", earlier)
        Next
    End Sub

    <Fact>
    Public Sub SwitchesTheChartTypeToPediatric()
        ' Selection=PEDIATRIC must switch both pickers to D002, and the two postbacks below must
        ' keep that value.
        Dim url As String = S.PageUrl("&Selection=PEDIATRIC")
        Dim html As String = S.Send(url, Nothing)
        Dim order As String = S.PostBack(url, html, "btnDentType")
        Dim diagnosis As String = S.PostBack(url, order, "btnDiagDentType")
        For Each page In {html, order, diagnosis}
            Assert.Equal("D002", PageServer.FormFields(page)("opnDentType"))
            Assert.Equal("D002", PageServer.FormFields(page)("opnDiagDentType"))
        Next
        Assert.Contains("$('#ImgInsuredFilterHide').show()", order)
        Assert.Contains("data-pdcode=""DP001""", order)
        Assert.Contains("$('#divDiagImageContainer').css('display', 'block');", diagnosis)
        Assert.DoesNotContain("ShowError(", diagnosis)
    End Sub

    <Fact>
    Public Sub AddsSavesAndRemovesDiagnoses()
        Dim url As String = S.PageUrl()
        Dim html As String = S.Send(url, Nothing)
        ' The footer's add button lists a Principal on tooth 46; nothing is saved yet.
        Dim added As String = Click(html, Row(html) & "$imgAdd", Entry(html, "K04.0", "Pulpitis", "Principal", "Final", "46", "D"))
        Assert.DoesNotContain("ShowError(", added)
        Assert.Equal("1", PageServer.FormFields(added)(Row(added, "K04.0", "46") & "$cmbLevel"))
        ' Adding only lists the row; nothing reaches the table until btSave.
        Assert.Equal(0, Stored("'K04.0'").Rows.Count)

        ' btSave adds the footer entry and saves both rows.
        Dim changes = Entry(added, "K05.1", "Chronic gingivitis", "Secondary", "Provisional", "26", "B")
        ' The chart pick reaches the server through these hidden fields and is stored in COORDS,
        ' DDC_PDCODE and DDN_SLNO.
        changes("hidDiagCoords") = "240,20,270,20,270,70,240,70"
        changes("hidDiagPdCode") = "T26"
        changes("hidDiagToothSlNo") = "10"
        Dim saved As String = S.PostBack(url, added, "btSave", changes)
        Assert.Contains("ShowSuccess();PageReload()", saved)
        Dim rows As DataTable = Stored("'K04.0','K05.1'")
        Assert.Equal(2, rows.Rows.Count)
        ' Level and type are posted as text but stored as codes: Principal 1, Secondary 2, Final
        ' 2, Provisional 1. So K04.0 reads 1, 2 and K05.1 reads 2, 1.
        Assert.Equal({"K04.0", "1", "2", "46", "D"}, rows.Rows(0).ItemArray.Take(5).Select(Function(v) v.ToString()))
        Assert.Equal({"K05.1", "2", "1", "26", "B", "240,20,270,20,270,70,240,70", "T26", "10", "U01", "H01"},
                     rows.Rows(1).ItemArray.Take(10).Select(Function(v) v.ToString()))

        ' After the reload, a row's delete button hides it and the next save deletes it.
        Dim reloaded As String = S.Send(url, Nothing)
        Dim removed As String = Click(reloaded, Row(reloaded, "K04.0", "46") & "$imgDelete", New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}})
        ' Delete only hides the row; the stored K04.0 row goes away only with the next successful
        ' save.
        Assert.Null(Row(removed, "K04.0", "46"))
        Assert.NotNull(Row(removed, "K05.1", "26"))
        Assert.Equal("Principal", PageServer.FormFields(removed)(Row(removed) & "$cmbLevel"))
        ' The removed Principal no longer counts: another may be added, or a shown row marked Principal and saved, and a doctor who
        ' must give a Principal cannot save without one.
        Assert.DoesNotContain("ShowError(", Click(removed, Row(removed) & "$imgAdd", Entry(removed, "K04.7", "Periapical abscess without sinus", "Principal", "Final", "47", "D")))
        ' This changes every DoctorSettings row. The Finally block puts back 'N' even when an
        ' assert fails, so later tests are not left needing a Principal.
        S.Query("UPDATE DoctorSettings SET DIAG_MANDATORY = 'Y'")
        Try
            ' The first save has no Principal because the deleted row no longer counts. The second
            ' save marks K05.1 as "1" and succeeds. Both post from removed, so the K04.7 add above
            ' is not part of either save.
            Assert.Contains("ShowError('Warning','Cannot Save Without a Principal Diagnosis Selected')", S.PostBack(url, removed, "btSave", New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}}))
            Assert.Contains("ShowSuccess();PageReload()", S.PostBack(url, removed, "btSave", New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}, {Row(removed, "K05.1", "26") & "$cmbLevel", "1"}}))
        Finally
            S.Query("UPDATE DoctorSettings SET DIAG_MANDATORY = 'N'")
        End Try
        ' Only K05.1 remains, now at level 1, because the successful save carried out the K04.0
        ' deletion.
        Assert.Equal({"K05.1 1"}, Stored("'K04.0','K05.1'").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString() & " " & r(1).ToString()))
    End Sub

    <Fact>
    Public Sub RefusesADuplicateAndASecondPrincipal()
        Dim url As String = S.PageUrl()
        Dim html As String = S.Send(url, Nothing)
        Dim first As String = Click(html, Row(html) & "$imgAdd", Entry(html, "K02.9", "Dental caries, unspecified", "Secondary", "Provisional", "11", "M"))
        Assert.NotNull(Row(first, "K02.9", "11"))
        ' The same ICD on the same tooth counts as a duplicate even though the type differs (Final
        ' against Provisional).
        Dim again As String = Click(first, Row(first) & "$imgAdd", Entry(first, "K02.9", "Dental caries, unspecified", "Secondary", "Final", "11", "M"))
        Assert.Contains("ShowError('Warning','Diagnosis already added')", again)

        ' With one row switched to Principal, a second one is refused both when it is added and when the list is saved.
        Dim two As String = Click(first, Row(first) & "$imgAdd", Entry(first, "K03.0", "Excessive attrition of teeth", "Secondary", "Provisional", "21", "I"))
        Dim level1 As String = Row(two, "K02.9", "11") & "$cmbLevel", level2 As String = Row(two, "K03.0", "21") & "$cmbLevel"
        Dim footer = Entry(two, "K04.7", "Periapical abscess without sinus", "Principal", "Provisional", "31", "L")
        ' With the footer's Principal, this post holds two Principals: the new entry and the K02.9
        ' row switched to "1".
        footer(level1) = "1"
        Assert.Contains(OnePrincipal, S.PostBack(url, two, "btSave", footer))
        ' Here no footer entry is added; the two listed rows are both set to Principal.
        Assert.Contains(OnePrincipal, S.PostBack(url, two, "btSave", New Dictionary(Of String, String) From {{"hidActiveMenu", "Diagnosis"}, {level1, "1"}, {level2, "1"}}))
        ' Neither refused save stored anything, and the rows that were only listed were never
        ' saved.
        Assert.Equal(0, Stored("'K02.9','K03.0','K04.7'").Rows.Count)
    End Sub
End Class
