''' <summary>
''' The Order tab's jobs through the served page: finding procedures, adding a line for the picked
''' tooth, removing a line, saving the order and the credit-limit check. Each test
''' works on its own procedures and teeth, since the tests share one server and database.
''' </summary>
<Collection("page")>
Public Class OrderJobTests
    Private ReadOnly S As PageServer
    ''' <summary>
    ''' The least an Order-tab postback needs, so the page handles it on that tab.
    ''' </summary>
    Private Shared ReadOnly Order As New Dictionary(Of String, String) From {{"hidActiveMenu", "Order"}}

    Public Sub New(server As PageServer)
        S = server
    End Sub

    ''' <summary>Procedure codes of the catalogue grid's Add buttons, in grid order.</summary>
    Private Shared Function Codes(html As String) As String()
        ' Captures each grid row's Add button by name, grdItemSelection$<row>$btnAdd, and reads
        ' its data-pdcode, keeping grid order.
        Return Text.RegularExpressions.Regex.Matches(html, "name=""grdItemSelection\$\w+\$btnAdd""[^>]*data-pdcode=""(\w+)""").
            Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ''' <summary>The order repeater's rows: their posted fields by control ID, and "Row", the row's name prefix.</summary>
    Private Shared Function Lines(html As String) As List(Of Dictionary(Of String, String))
        ' Groups fields by the name up to the last "$": "rptDentOrder$ctl01$txtQty" falls under
        ' "rptDentOrder$ctl01" as "txtQty". "Row" keeps that prefix for posting back a row's own
        ' controls.
        Return PageServer.FormFields(html).Where(Function(f) f.Key.StartsWith("rptDentOrder$")).
            GroupBy(Function(f) f.Key.Substring(0, f.Key.LastIndexOf("$"c))).
            Select(Function(row)
                       Dim line As Dictionary(Of String, String) = row.ToDictionary(Function(f) f.Key.Substring(row.Key.Length + 1), Function(f) f.Value)
                       line("Row") = row.Key
                       Return line
                   End Function).ToList()
    End Function

    Private Shared Function Line(html As String, pdCode As String, tooth As String) As Dictionary(Of String, String)
        ' Returns Nothing when the line is absent, which the removal test checks for; two matching
        ' lines throw.
        Return Lines(html).SingleOrDefault(Function(l) l("hidProcPdCode") = pdCode AndAlso l("hidRptToothNo") = tooth)
    End Function

    Private Shared Function Unbilled(html As String) As Double
        ' Reads the text inside the txtunbilledamt element; Val gives 0 when it is empty.
        Return Val(Text.RegularExpressions.Regex.Match(html, "id=""txtunbilledamt""[^>]*>\s*([^<]*)<").Groups(1).Value)
    End Function

    ''' <summary>Clicks the grid row's Add button of pdCode with a tooth picked on the chart, as the chart script fills it.</summary>
    Private Function Add(html As String, pdCode As String, tooth As String, toothSlNo As String, Optional query As String = "") As String
        ' Image buttons post as name.x and name.y, so the click is sent as coordinates with an
        ' empty event target.
        Dim button As String = Text.RegularExpressions.Regex.Match(html, "name=""(grdItemSelection\$\w+\$btnAdd)""[^>]*data-pdcode=""" & pdCode & """").Groups(1).Value
        ' hidPdCode is "T" plus the first tooth ("11,12" gives "T11"). No tooth means an empty
        ' surface and code.
        Return S.PostBack(S.PageUrl(query), html, "", New Dictionary(Of String, String) From {
            {"hidActiveMenu", "Order"}, {"hidToothNo", tooth}, {"hidSurface", If(tooth = "", "", "O")}, {"hidToothSlNo", toothSlNo},
            {"hidPdCode", If(tooth = "", "", "T" & tooth.Split(","c)(0))}, {"hidCoords", "10,20,40,70"}, {button & ".x", "4"}, {button & ".y", "4"}})
    End Function

    Private Function Saved(pdCode As String, tooth As String) As DataRow()
        ' Reads the saved rows directly, so a line counts as saved only once btSave writes it.
        Return S.Query("SELECT * FROM DentalOrder WHERE PD_CODE = '" & pdCode & "' AND TOOTH_NO = '" & tooth & "'").Select()
    End Function

    <Fact>
    Public Sub FindsProceduresBySearchFavouritesSchemeAndPage()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        ' With no filter the grid lists every procedure, ordered by description.
        Dim all As String() = S.Query("SELECT PD_CODE FROM DentalProcedure ORDER BY PD_DESC").Select().Select(Function(r) CStr(r(0))).ToArray()
        Assert.Equal(all, Codes(html))
        Assert.Equal({"DP009"}, Codes(S.PostBack(S.PageUrl(), html, "btnOrder", New Dictionary(Of String, String) From {{"hidSelection", "crown"}})))

        ' btFav toggles: the first click shows favourites and marks the button, and the second
        ' returns to all with hidFav "N".
        Dim favourites As String = S.PostBack(S.PageUrl(), html, "btFav")
        Assert.Equal({"DP001", "DP004"}, Codes(favourites))
        Assert.Contains("$('#btFav').addClass('ClsFav')", favourites)
        Dim allAgain As String = S.PostBack(S.PageUrl(), favourites, "btFav")
        Assert.Equal("N", PageServer.FormFields(allAgain)("hidFav"))
        Assert.Equal(all, Codes(allAgain))

        Dim covered As String() = S.Query("SELECT PD_CODE FROM DentalProcedure WHERE INS_COVERED = 'Y' ORDER BY PD_DESC").Select().Select(Function(r) CStr(r(0))).ToArray()
        Assert.Equal(covered, Codes(S.PostBack(S.PageUrl(), html, "chkSchemeOnly", New Dictionary(Of String, String) From {{"chkSchemeOnly", "on"}})))

        ' 80 matches make two pages of 75; the second page keeps the search.
        S.Query("INSERT INTO DentalProcedure (PD_CODE, PD_DESC, CPT, RATE, OUTLET_CODE, OUTLET) WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 80) " &
                "SELECT printf('PG%03d', i), printf('Paging probe %03d', i), 'D9999', 10, 'DEN', 'Dental Clinic' FROM n")
        Try
            Dim first As String = S.PostBack(S.PageUrl(), html, "btnOrder", New Dictionary(Of String, String) From {{"hidSelection", "Paging probe"}})
            Assert.Equal(75, Codes(first).Length)
            Dim fields As Dictionary(Of String, String) = PageServer.FormFields(first)
            ' Posts the grid's paging event by hand with the previous page's fields, so the search
            ' text travels with it.
            fields("__EVENTTARGET") = "grdItemSelection"
            fields("__EVENTARGUMENT") = "Page$2"
            Dim second As String = S.Send(S.PageUrl(), String.Join("&", fields.Select(Function(f) Web.HttpUtility.UrlEncode(f.Key) & "=" & Web.HttpUtility.UrlEncode(f.Value))))
            ' 80 − 75 leaves five rows on page 2.
            Assert.Equal({"PG076", "PG077", "PG078", "PG079", "PG080"}, Codes(second))
        Finally
            S.Query("DELETE FROM DentalProcedure WHERE PD_CODE LIKE 'PG%'")
        End Try
    End Sub

    <Fact>
    Public Sub AddsAProcedureLineForThePickedTooth()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Dim noTooth As String = Add(html, "DP013", "", "")
        Assert.Contains("ShowError('Warning','Please select a tooth')", noTooth)
        ' Without a tooth the warning shows and no line is added.
        Assert.Equal(Lines(html).Count, Lines(noTooth).Count)

        Dim added As String = Add(html, "DP013", "46", "30")
        Assert.Equal(Lines(html).Count + 1, Lines(added).Count)
        Dim l As Dictionary(Of String, String) = Line(added, "DP013", "46")
        ' One tooth gives quantity 1 at 500.00, dated today as dd/MM/yyyy, unbilled and without a
        ' PR_SLNO.
        Assert.Equal({"T46", "30", "O", "10,20,40,70", "1", "500.00", "D7140", Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), "N", ""},
                     {l("hidRptPdCode"), l("hidRptToothSlNo"), l("hidRptSurface"), l("hidrptCoords"), l("txtQty"), l("hidRptRate"), l("hidRptCPT"), l("hidRptDate"), l("hidRptBilled"), l("hidRptPrSlno")})
        ' Adding changes only the page; nothing reaches the table before btSave.
        Assert.Empty(Saved("DP013", "46"))
    End Sub

    ''' <summary>With FutureEnable, a line for a tooth the procedure already has is dated the day after that procedure's latest line.</summary>
    <Fact>
    Public Sub AFutureLineFollowsTheLatestLineOfItsProcedure()
        Dim html As String = Add(Add(S.Send(S.PageUrl(), Nothing), "DP005", "11", "3"), "DP005", "12", "4")
        For Each dated In {({"11", "30/12/2025"}), ({"12", "05/01/2026"})}
            ' Rewrites each DP005 line's hidden date in the page HTML, so the next post carries
            ' these dates.
            html = Text.RegularExpressions.Regex.Replace(html, "(name=""" & Text.RegularExpressions.Regex.Escape(Line(html, "DP005", dated(0))("Row")) & "\$hidRptDate""[^>]*value="")[^""]*", "${1}" & dated(1))
        Next
        Dim added As String = Add(html, "DP005", "11", "3", "&FutureEnable=Y")
        ' The latest DP005 date is 05/01/2026, so the new line for tooth 11 gets the next day,
        ' 06/01/2026, regardless of the tooth's own line.
        Assert.Equal({"30/12/2025", "05/01/2026", "06/01/2026"}, Lines(added).Where(Function(l) l("hidProcPdCode") = "DP005").Select(Function(l) l("hidRptDate")))
    End Sub

    ''' <summary>A pick of two teeth is two units, and DP004 is outside the OP limit in the visit insurance's category (CAT-A).</summary>
    <Fact>
    Public Sub AddedLineCountsEveryToothAndTakesItsProcedureCategoryRule()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Dim added As String = Add(html, "DP004", "11,12", "2")
        Dim l As Dictionary(Of String, String) = Line(added, "DP004", "11,12")
        Assert.Equal("2", l("txtQty"))
        ' Two teeth × 300 = 600 added to the unbilled total.
        Assert.Equal(Unbilled(html) + 600, Unbilled(added))
        Assert.Equal("Y", l("hdnExcludeCreditLmit"))
    End Sub

    <Fact>
    Public Sub RemovesALineAndSavesTheRemoval()
        ' Saves two lines so that one can be removed and the other checked as untouched.
        S.PostBack(S.PageUrl(), Add(Add(S.Send(S.PageUrl(), Nothing), "DP012", "17", "7"), "DP007", "21", "9"), "btSave", Order)
        Assert.Single(Saved("DP012", "17"))
        Dim kept As Object = Assert.Single(Saved("DP007", "21"))("PR_SLNO")

        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Dim row As String = Line(html, "DP012", "17")("Row")
        Dim removed As String = S.PostBack(S.PageUrl(), html, "", New Dictionary(Of String, String) From {
            {"hidActiveMenu", "Order"}, {row & "$btnRemoveItem.x", "3"}, {row & "$btnRemoveItem.y", "3"}})
        Assert.Null(Line(removed, "DP012", "17"))
        ' Removing a line on the page only asks the script to call DeleteSave; the row is still in
        ' the table.
        Assert.Contains("DeleteSave();", removed)

        ' btDelSave writes the removal: DP012 is gone, and DP007 keeps its PR_SLNO.
        Dim afterSave As String = S.PostBack(S.PageUrl(), removed, "btDelSave", Order)
        Assert.Empty(Saved("DP012", "17"))
        Assert.Equal(kept, Assert.Single(Saved("DP007", "21"))("PR_SLNO"))
        Assert.NotNull(Line(afterSave, "DP007", "21"))
    End Sub

    <Fact>
    Public Sub SavesTheOrderLinesWithTheirApprovalFlags()
        Dim html As String = Add(Add(S.Send(S.PageUrl(), Nothing), "DP009", "27", "15"), "DP002", "37", "23")
        ' A blank-looking quantity (a space) stops the save with a warning before anything is
        ' written.
        Dim blank As String = S.PostBack(S.PageUrl(), html, "btSave", New Dictionary(Of String, String) From {
            {"hidActiveMenu", "Order"}, {Line(html, "DP009", "27")("Row") & "$txtQty", " "}})
        Assert.Contains("ShowError('Warning','Quantity cannot be blank.')", blank)
        Assert.Empty(Saved("DP009", "27"))

        Assert.Contains("ShowSuccess();PageReload()", S.PostBack(S.PageUrl(), html, "btSave", Order))
        Dim crown As DataRow = Assert.Single(Saved("DP009", "27"))
        ' PD_SLNO comes from the picked tooth's hidToothSlNo, 15, and DP009 requires approval.
        Assert.Equal(New Object() {"T27", "15", "O", "N", "Y"}, {crown("POC_PDCODE"), crown("PD_SLNO"), crown("SURFACES"), crown("BILLED"), crown("APPROVAL_REQD")})
        Assert.Equal({1.0, 2500.0}, {CDbl(crown("QTY")), CDbl(crown("AMT"))})
        Dim other As DataRow = Assert.Single(Saved("DP002", "37"))
        Assert.Equal(New Object() {"N", "N"}, {other("BILLED"), other("APPROVAL_REQD")})
        Dim reloaded As String = S.Send(S.PageUrl(), Nothing)
        ' The reloaded line carries the saved PR_SLNO, so a later save updates it instead of
        ' adding a copy.
        Assert.Equal(CStr(crown("PR_SLNO")), Line(reloaded, "DP009", "27")("hidRptPrSlno"))
    End Sub

    <Fact>
    Public Sub FlagsAnOrderTotalOverTheInsurancesOpLimit()
        Dim html As String = S.Send(S.PageUrl(), Nothing)
        Assert.Matches("id=""lblMaxCreditLimit""[^>]*>5,000<", html)
        ' One cent above the 5,000 limit flags and pulses the limit box; exactly 5,000.00 only
        ' clears the flag.
        Dim over As String = S.PostBack(S.PageUrl(), html, "btnChkCreditLimit", New Dictionary(Of String, String) From {{"txtTotalSchemeAmount", "5,000.01"}})
        Assert.Contains("$('#MaxLimitDiv').addClass('MaxLimit');", over)
        Assert.Contains("$('#MaxLimitDiv').effect('pulsate',3000);", over)
        Dim atLimit As String = S.PostBack(S.PageUrl(), html, "btnChkCreditLimit", New Dictionary(Of String, String) From {{"txtTotalSchemeAmount", "5,000.00"}})
        Assert.Contains("$('#MaxLimitDiv').removeClass('MaxLimit');", atLimit)
        Assert.DoesNotContain("addClass('MaxLimit')", atLimit)
    End Sub
End Class
