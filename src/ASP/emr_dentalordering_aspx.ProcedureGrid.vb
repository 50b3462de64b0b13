Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds the item-selection GridView, grdItemSelection, along with a hidden selection field
    ''' and a hidden Show Fav List button. __BuildControlgrdItemSelection sets the grid's paging and
    ''' styles, then __BuildControl__control14 adds its eight columns in display order. Each
    ''' template column's builder is wrapped in a template builder, so it runs once per grid row and
    ''' creates fresh controls for that row. Controls that show row data register a DataBinding
    ''' handler. When the grid binds, each handler reads the row's record through its
    ''' BindingContainer and writes text, attributes or values from named columns.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control21() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        ' This ID repeats on every row. Each grid row is a naming container, so the rendered ids
        ' stay distinct.
        hidden.ID = "txtApprovalRequired"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control21
        Return hidden
    End Function

    ''' <summary>
    ''' Runs as the row binds. BindingContainer is the grid row, which exposes the bound record as
    ''' DataItem. The cast fails if the control is bound outside such a container. Convert.ToString
    ''' turns Nothing and DBNull into an empty string, so a null ApprovalRequired gives an empty
    ''' value. A record without that column throws.
    ''' </summary>
    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' CurrentCulture only matters for non-string values, such as a number or date, which are
        ' formatted by the request's culture.
        target.Value = Convert.ToString(dataItemContainer.DataItem("ApprovalRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control22() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "txtOutletCode"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control22
        Return hidden
    End Function

    Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' The raw OutletCode is copied as text, so the code goes back with the form next to the
        ' visible columns.
        target.Value = Convert.ToString(dataItemContainer.DataItem("OutletCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control23() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnProcType"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control23
        Return hidden
    End Function

    Public Sub __DataBinding__control23(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' This reads the column named Type, not ProcType. Renaming the data column means changing
        ' this string.
        target.Value = Convert.ToString(dataItemContainer.DataItem("Type"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control24() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnReportType"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control24
        Return hidden
    End Function

    Public Sub __DataBinding__control24(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Value = Convert.ToString(dataItemContainer.DataItem("ReportType"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control18() As DataBoundLiteralControl
        ' Three fixed strings and two bound strings render alternately: fixed 0, bound 0, fixed 1,
        ' bound 1, fixed 2. Bound 0 falls inside src and bound 1 falls inside title, so changing
        ' the counts or the order breaks the img tag.
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                    <img src='")
        literal.SetStaticString(1, "'" & vbCrLf & "                                                        title=""")
        literal.SetStaticString(2, """" & vbCrLf & "                                                        style=""float: left"" />" & vbCrLf & "                                                    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control18
        Return literal
    End Function

    Public Sub __DataBind__control18(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' The umbrella icon shows only when Scheme is "I" and SchemeStatus is "Y". Otherwise
        ' Scheme.png shows when Scheme is "Y", and the blank NoImage16.png shows in every other
        ' case. For example, Scheme "I" with SchemeStatus "N" fails both tests and gets the blank
        ' icon, while Scheme "Y" gets Scheme.png whatever its status. Both And and IIf evaluate
        ' every operand, so both columns are read and compared on each row.
        target.SetDataBoundString(0, Convert.ToString(IIf(dataItemContainer.DataItem("Scheme") = "I" And dataItemContainer.DataItem("SchemeStatus") = "Y", "../Img/Umbrella.png", IIf(dataItemContainer.DataItem("Scheme") = "Y", "../Img/Scheme.png", "../Img/NoImage16.png")), System.Globalization.CultureInfo.CurrentCulture))
        ' The title repeats the two tests from the src line, so the tooltip stays paired with the
        ' icon: Under Insurance, Under Scheme or empty. A change to one test must be made in both
        ' lines.
        target.SetDataBoundString(1, Convert.ToString(IIf(dataItemContainer.DataItem("Scheme") = "I" And dataItemContainer.DataItem("SchemeStatus") = "Y", "Under Insurance", IIf(dataItemContainer.DataItem("Scheme") = "Y", "Under Scheme", "")), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control19() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "txtScheme"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control19
        Return hidden
    End Function

    Public Sub __DataBinding__control19(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' This holds the raw Scheme code next to the icon derived from it, so the code itself is
        ' posted with the form.
        target.Value = Convert.ToString(dataItemContainer.DataItem("Scheme"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control20() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidSchemeStatus"
        AddHandler hidden.DataBinding, AddressOf Me.__DataBinding__control20
        Return hidden
    End Function

    Public Sub __DataBinding__control20(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As HtmlInputHidden = CType(sender, HtmlInputHidden)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.Value = Convert.ToString(dataItemContainer.DataItem("SchemeStatus"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control17(ByVal __ctrl As Control)
        ' Item template of the first column. Children render in the order they are added: the
        ' scheme icon first, then six hidden fields separated by whitespace literals. The hidden
        ' fields produce no visible output, so the cell shows only the icon.
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control18()
        Dim hidden19 As HtmlInputHidden
        Dim hidden20 As HtmlInputHidden
        Dim approvalRequiredHidden As HtmlInputHidden
        Dim outletCodeHidden As HtmlInputHidden
        Dim procTypeHidden As HtmlInputHidden
        Dim reportTypeHidden As HtmlInputHidden
        ' Each AddParsedSubObject call appends to the row's cell container in turn.
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
        hidden19 = Me.__BuildControl__control19()
        parser.AddParsedSubObject(hidden19)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        hidden20 = Me.__BuildControl__control20()
        parser.AddParsedSubObject(hidden20)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        approvalRequiredHidden = Me.__BuildControl__control21()
        parser.AddParsedSubObject(approvalRequiredHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        outletCodeHidden = Me.__BuildControl__control22()
        parser.AddParsedSubObject(outletCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                    "))
        procTypeHidden = Me.__BuildControl__control23()
        parser.AddParsedSubObject(procTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        reportTypeHidden = Me.__BuildControl__control24()
        parser.AddParsedSubObject(reportTypeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    " & vbCrLf & "                                                "))
    End Sub

    ''' <summary>
    ''' Header of the scheme-icon column: blank, like its HeaderText.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control16(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control16))
        ' Passing Nothing as the extract method means the template offers no values for two-way
        ' binding. All binding in these columns is one-way, through DataBinding handlers.
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control17), Nothing)
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = ""
        ' A fixed 150-pixel width keeps the icon column from taking a share of the percentage
        ' widths set on other columns.
        field.ItemStyle.Width = New Unit(150.0R, UnitType.Pixel)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control27() As DataBoundLiteralControl
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(3, 2)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                    <img src='")
        literal.SetStaticString(1, "'" & vbCrLf & "                                                        title=""")
        literal.SetStaticString(2, """" & vbCrLf & "                                                        style=""float: left"" />" & vbCrLf & "                                                ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control27
        Return literal
    End Function

    Public Sub __DataBind__control27(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' ApprovalRequired "Y" gives ApprovalReq.png with the title Approval Required. Any other
        ' value, including an empty one, gives the blank icon and an empty title.
        target.SetDataBoundString(0, Convert.ToString(IIf(dataItemContainer.DataItem("ApprovalRequired") = "Y", "../Img/ApprovalReq.png", "../Img/NoImage16.png"), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(1, Convert.ToString(IIf(dataItemContainer.DataItem("ApprovalRequired") = "Y", "Approval Required", ""), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    ''' <summary>
    ''' Item template of the second column: only the approval icon. The field has no header
    ''' template, so its header cell shows the empty HeaderText.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control26(ByVal __ctrl As Control)
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control27()
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(literal)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control25() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control26), Nothing)
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = ""
        field.ItemStyle.Width = New Unit(150.0R, UnitType.Pixel)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control31() As DataBoundLiteralControl
        ' Two fixed whitespace strings around one bound string, so the description text sits alone
        ' inside divItem.
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
        literal.SetStaticString(0, vbCrLf & "                                                        ")
        literal.SetStaticString(1, vbCrLf & "                                                    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control31
        Return literal
    End Function

    Public Sub __DataBind__control31(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' The Description value is written straight into the div's markup as text.
        target.SetDataBoundString(0, Convert.ToString(dataItemContainer.DataItem("Description"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control30() As HtmlGenericControl
        Dim div As HtmlGenericControl = New HtmlGenericControl("div")
        div.TemplateControl = Me
        ' Overflow hidden with text-overflow ellipsis cuts long descriptions at the cell edge.
        ' Float left keeps the text beside the star icon and the add button, which float right.
        CType(div, IAttributeAccessor).SetAttribute("style", "text-overflow: ellipsis; overflow: hidden; float: left")
        div.ID = "divItem"
        Dim literal As DataBoundLiteralControl = Me.__BuildControl__control31()
        Dim parser As IParserAccessor = CType(div, IParserAccessor)
        parser.AddParsedSubObject(literal)
        Return div
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control32() As DataBoundLiteralControl
        ' Five fixed and four bound strings. The bound slots fall in order into data-pdcode,
        ' data-fav, src and title.
        Dim literal As DataBoundLiteralControl = New DataBoundLiteralControl(5, 4)
        literal.TemplateControl = Me
        literal.SetStaticString(0, vbCrLf & "                                                    <img class=""Favourites"" data-pdcode='")
        literal.SetStaticString(1, "' data-fav='")
        literal.SetStaticString(2, "'" & vbCrLf & "                                                        src='")
        literal.SetStaticString(3, "'" & vbCrLf & "                                                        title=""")
        literal.SetStaticString(4, """" & vbCrLf & "                                                        style=""float: right; cursor: pointer;"" />" & vbCrLf & "                                                    ")
        AddHandler literal.DataBinding, AddressOf Me.__DataBind__control32
        Return literal
    End Function

    Public Sub __DataBind__control32(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        target.SetDataBoundString(0, Convert.ToString(dataItemContainer.DataItem("PdCode"), System.Globalization.CultureInfo.CurrentCulture))
        ' These three lines all test Favourite. "Y" gives data-fav "1", AddFavorite.png and a
        ' remove tooltip. Any other value gives "0", NotInFavorite.png and an add tooltip. Keep
        ' the three tests in step.
        target.SetDataBoundString(1, Convert.ToString(IIf(dataItemContainer.DataItem("Favourite") = "Y", "1", "0"), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(2, Convert.ToString(IIf(dataItemContainer.DataItem("Favourite") = "Y", "../Img/AddFavorite.png", "../Img/NotInFavorite.png"), System.Globalization.CultureInfo.CurrentCulture))
        target.SetDataBoundString(3, Convert.ToString(IIf(dataItemContainer.DataItem("Favourite") = "Y", "Click to Remove from favourites", "Click to Add to favourites"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control33() As ImageButton
        Dim button As ImageButton = New ImageButton()
        button.TemplateControl = Me
        ' The stylesheet skin is applied before the properties below, so the values set here
        ' override any skin values.
        button.ApplyStyleSheetSkin(Me)
        button.ID = "btnAdd"
        button.CssClass = "NewButton"
        CType(button, IAttributeAccessor).SetAttribute("Style", "float: right; cursor: pointer; border: 0px; padding: 0px; margin-right: 25px")
        button.ToolTip = "Add Item to List"
        ' The CommandName is paired with CommandArgument, which is set at bind time. The
        ' ImageButton's Command event bubbles to the GridView, which raises RowCommand carrying
        ' AddItem and the row's PdCode.
        button.CommandName = "AddItem"
        button.ImageUrl = "../Img/AddToList.png"
        AddHandler button.DataBinding, AddressOf Me.__DataBinding__control33
        Return button
    End Function

    Public Sub __DataBinding__control33(ByVal sender As Object, ByVal e As EventArgs)
        Dim dataItemContainer As IDataItemContainer
        Dim target As ImageButton = CType(sender, ImageButton)
        dataItemContainer = CType(target.BindingContainer, IDataItemContainer)
        ' PdCode goes both into a data-pdcode attribute, which markup and scripts can read, and
        ' into CommandArgument for the server-side command.
        CType(target, IAttributeAccessor).SetAttribute("data-pdcode", Convert.ToString(dataItemContainer.DataItem("PdCode"), System.Globalization.CultureInfo.CurrentCulture))
        target.CommandArgument = Convert.ToString(dataItemContainer.DataItem("PdCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control29(ByVal __ctrl As Control)
        Dim div As HtmlGenericControl
        Dim literal As DataBoundLiteralControl
        Dim button As ImageButton
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        ' Order of children: the description div floats left, then the star image and the add
        ' button both float right. The first right float sits furthest right, so the star ends up
        ' at the edge and the button sits to its left with a 25-pixel margin.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        div = Me.__BuildControl__control30()
        parser.AddParsedSubObject(div)
        literal = Me.__BuildControl__control32()
        parser.AddParsedSubObject(literal)
        button = Me.__BuildControl__control33()
        parser.AddParsedSubObject(button)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control28() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control29), Nothing)
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "Description"
        ' This column takes 75 percent of the grid width. Together with CDT Code (13) and Rate
        ' (10), that adds up to 98 percent, alongside the two fixed 150-pixel icon columns.
        field.ItemStyle.Width = New Unit(75.0R, UnitType.Percentage)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control34() As BoundField
        ' A second Description column that is not visible, so it is not rendered. It still
        ' occupies an index in the grid's Columns collection.
        Dim field As BoundField = New BoundField()
        field.DataField = "Description"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "Description"
        field.ItemStyle.Width = New Unit(75.0R, UnitType.Percentage)
        field.Visible = False
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control37() As HtmlInputCheckBox
        ' This checkbox has no DataBinding handler and no checked state set. Its column is not
        ' visible either.
        Dim checkBox As HtmlInputCheckBox = New HtmlInputCheckBox()
        checkBox.TemplateControl = Me
        CType(checkBox, IAttributeAccessor).SetAttribute("type", "checkbox")
        checkBox.ID = "chkSelect"
        Return checkBox
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control36(ByVal __ctrl As Control)
        Dim checkBox As HtmlInputCheckBox
        Dim parser As IParserAccessor = CType(__ctrl, IParserAccessor)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        checkBox = Me.__BuildControl__control37()
        parser.AddParsedSubObject(checkBox)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control35() As TemplateField
        Dim field As TemplateField = New TemplateField()
        field.ItemTemplate = New CompiledBindableTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control36), Nothing)
        field.Visible = False
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control38() As BoundField
        Dim field As BoundField = New BoundField()
        ' The data column is CPT, while the header reads CDT Code.
        field.DataField = "CPT"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "CDT Code"
        field.ItemStyle.Width = New Unit(13.0R, UnitType.Percentage)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control39() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "Outlet"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Left
        field.HeaderText = "Outlet"
        field.ItemStyle.Width = New Unit(13.0R, UnitType.Percentage)
        field.Visible = False
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control40() As BoundField
        Dim field As BoundField = New BoundField()
        field.DataField = "Rate"
        ' F2 gives two decimals: 12.5 becomes "12.50" and 7 becomes "7.00". The decimal separator
        ' follows the current culture.
        field.DataFormatString = "{0:F2}"
        field.HeaderStyle.HorizontalAlign = HorizontalAlign.Right
        field.ItemStyle.HorizontalAlign = HorizontalAlign.Right
        field.HeaderText = "Rate"
        field.ItemStyle.Width = New Unit(10.0R, UnitType.Percentage)
        Return field
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control14(ByVal __ctrl As DataControlFieldCollection)
        ' The order of the Add calls fixes the column order and the Columns indexes: 0 scheme
        ' icon, 1 approval icon, 2 item, 3 hidden Description, 4 hidden select, 5 CDT Code, 6
        ' hidden Outlet, 7 Rate. Code that addresses columns or cells by index depends on this
        ' order.
        Dim headerField As TemplateField = Me.__BuildControl__control15()
        __ctrl.Add(headerField)
        Dim approvalField As TemplateField = Me.__BuildControl__control25()
        __ctrl.Add(approvalField)
        Dim itemField As TemplateField = Me.__BuildControl__control28()
        __ctrl.Add(itemField)
        Dim descriptionField As BoundField = Me.__BuildControl__control34()
        __ctrl.Add(descriptionField)
        Dim selectField As TemplateField = Me.__BuildControl__control35()
        __ctrl.Add(selectField)
        Dim cptField As BoundField = Me.__BuildControl__control38()
        __ctrl.Add(cptField)
        Dim outletField As BoundField = Me.__BuildControl__control39()
        __ctrl.Add(outletField)
        Dim rateField As BoundField = Me.__BuildControl__control40()
        __ctrl.Add(rateField)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control10(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "TableHead"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control11(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "TableData FS11"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control12(ByVal __ctrl As TableItemStyle)
        __ctrl.CssClass = "pgr"
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control13(ByVal __ctrl As PagerSettings)
        __ctrl.Position = PagerPosition.TopAndBottom
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlgrdItemSelection() As GridView
        Dim grid As GridView = New GridView()
        ' The page field is assigned before any property is set, so it refers to this instance
        ' from the start.
        Me.grdItemSelection = grid
        grid.TemplateControl = Me
        ' The skin is applied first, so each property set below takes precedence over the skin.
        grid.ApplyStyleSheetSkin(Me)
        grid.ID = "grdItemSelection"
        grid.AllowPaging = True
        grid.PagerSettings.Mode = PagerButtons.NumericFirstLast
        ' With paging on and 75 rows a page, 160 rows give pages of 75, 75 and 10.
        ' NumericFirstLast shows page numbers plus first and last links.
        grid.PageSize = 75
        grid.CssClass = "TableData FS11 TableDataHover"
        ' The header row still renders when the data source has no rows, so the column titles stay
        ' visible with an empty result.
        grid.ShowHeaderWhenEmpty = True
        grid.BorderWidth = New Unit(0.0R, UnitType.Pixel)
        grid.Width = New Unit(100.0R, UnitType.Percentage)
        ' Automatic columns are off, so the grid shows only the eight fields added by
        ' __BuildControl__control14, whatever columns the data source carries.
        grid.AutoGenerateColumns = False
        grid.CellSpacing = 0
        grid.CellPadding = 2
        grid.BorderStyle = System.Web.UI.WebControls.BorderStyle.None
        ' These helpers write into the grid's existing style and pager objects rather than
        ' replacing them. The pager appears at the top and the bottom.
        Me.__BuildControl__control10(grid.HeaderStyle)
        Me.__BuildControl__control11(grid.RowStyle)
        Me.__BuildControl__control12(grid.PagerStyle)
        Me.__BuildControl__control13(grid.PagerSettings)
        Me.__BuildControl__control14(grid.Columns)
        Return grid
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidSelection() As HtmlInputHidden
        Dim hidden As HtmlInputHidden = New HtmlInputHidden()
        ' The page field is assigned first, and the value starts empty each time the control is
        ' built.
        Me.hidSelection = hidden
        hidden.TemplateControl = Me
        CType(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hidSelection"
        hidden.Value = ""
        Return hidden
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnOrder() As HtmlInputButton
        Dim button As HtmlInputButton = New HtmlInputButton()
        Me.btnOrder = button
        button.TemplateControl = Me
        ' Type button means a click does not submit the form. The inline display: none keeps the
        ' button hidden until a style or script changes it.
        CType(button, IAttributeAccessor).SetAttribute("type", "button")
        button.ID = "btnOrder"
        button.Value = "Show Fav List"
        CType(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        CType(button, IAttributeAccessor).SetAttribute("style", "display: none;")
        Return button
    End Function
End Class
End Namespace
