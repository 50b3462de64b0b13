Option Explicit On

Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control111() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' TemplateControl ties the new control to this page the way the page parser does for
        ' declared controls. Each control built in this file gets it as its first setting.
        ctl.TemplateControl = Me
        ' The type is written straight into the attribute bag, so the rendered tag carries
        ' type="hidden" exactly as the markup declared it.
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every repeater item reuses this ID. Each RepeaterItem is its own naming container, so
        ' the client IDs still differ per row, and FindControl("hdnToothNo") on one item returns
        ' that item's field.
        ctl.ID = "hdnToothNo"
        ' Without this handler the field would render with an empty value. DataBinding fires when
        ' the repeater binds the item, after the item's DataItem has been set.
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control111
        Return ctl
    End Function

    ''' <summary>
    ''' Runs once per bound row. The control's BindingContainer is the RepeaterItem created for that
    ''' row, and its DataItem is the matching entry of the repeater's data source.
    ''' </summary>
    Public Sub __DataBinding__control111(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        ' The cast holds because this field is only placed in the item template, whose container
        ' is a RepeaterItem.
        container = CType(target.BindingContainer, RepeaterItem)
        ' DataItem is Object and the lookup by column name is late bound, since this file does not
        ' turn Option Strict on. A misspelt column therefore only shows up at run time, when a row
        ' binds. Convert.ToString turns Nothing or DBNull into an empty string, so a row without a
        ' tooth number renders value="".
        target.Value = Convert.ToString(container.DataItem("ToothNo"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the per-row hidden field for the Surface column. It follows the same create-then-bind
    ''' pattern as hdnToothNo.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control112() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnSurface"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control112
        Return ctl
    End Function

    Public Sub __DataBinding__control112(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Surface is one of the four values the delete button below joins into its
        ' CommandArgument, together with ICD_CODE, ToothNo and Coords.
        target.Value = Convert.ToString(container.DataItem("Surface"), CultureInfo.CurrentCulture)
    End Sub

    ''' <summary>
    ''' Builds the per-row hidden field for the Coords column.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control113() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnCoords"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control113
        Return ctl
    End Function

    Public Sub __DataBinding__control113(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Coords is copied as text through the current culture. Whatever separators the stored
        ' value contains reach the page unchanged.
        target.Value = Convert.ToString(container.DataItem("Coords"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control114() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID and the bound column differ here: hdnPdCode reads DDC_PDCODE. Renaming either
        ' side means keeping the pair in step by hand.
        ctl.ID = "hdnPdCode"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control114
        Return ctl
    End Function

    Public Sub __DataBinding__control114(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' An empty or DBNull DDC_PDCODE gives an empty value, the same as a row that lacks the
        ' code.
        target.Value = Convert.ToString(container.DataItem("DDC_PDCODE"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control115() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hdnSlNo is filled from the DDN_SLNO column. The ID and the column name again differ.
        ctl.ID = "hdnSlNo"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control115
        Return ctl
    End Function

    Public Sub __DataBinding__control115(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The row's DDN_SLNO goes to the client as text, so any later use as a number needs a
        ' parse of that text.
        target.Value = Convert.ToString(container.DataItem("DDN_SLNO"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control116() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' Despite its ID, this is a hidden input. It carries the row's ICD_VERSION.
        ctl.ID = "txtIcdVersion"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control116
        Return ctl
    End Function

    Public Sub __DataBinding__control116(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The footer template holds a second control with this same ID but no binding. The two do
        ' not clash because each sits in a different RepeaterItem.
        target.Value = Convert.ToString(container.DataItem("ICD_VERSION"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control117() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidRemoved carries the row's IsRemoved column, written out as text.
        ctl.ID = "hidRemoved"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control117
        Return ctl
    End Function

    Public Sub __DataBinding__control117(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As HtmlInputHidden = DirectCast(sender, HtmlInputHidden)
        container = CType(target.BindingContainer, RepeaterItem)
        ' Whatever IsRemoved holds reaches the client as its string form. Script or server code
        ' that reads it back has to compare against that exact text.
        target.Value = Convert.ToString(container.DataItem("IsRemoved"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control118() As ImageButton
        Dim ctl As New ImageButton()
        ctl.TemplateControl = Me
        ' The theme's stylesheet skin is applied before any other property. Properties set after
        ' this point win over skin values.
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ID = "imgDelete"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 0px; ")
        ctl.CssClass = "NewButton MrdRights MRdel"
        ' The image path is relative, so it resolves against the page's folder when the tag
        ' renders.
        ctl.ImageUrl = "../Img/boxclose.png"
        ctl.ToolTip = "Delete Row"
        ' A click raises a command that bubbles from this item to the Repeater's ItemCommand
        ' event, carrying CommandName "DeleteRow" and the row's CommandArgument.
        ctl.CommandName = "DeleteRow"
        AddHandler ctl.DataBinding, AddressOf __DataBinding__control118
        Return ctl
    End Function

    ''' <summary>
    ''' Builds the delete button's CommandArgument from the row's data when the item binds.
    ''' </summary>
    Public Sub __DataBinding__control118(sender As Object, e As EventArgs)
        Dim container As RepeaterItem
        Dim target As ImageButton = DirectCast(sender, ImageButton)
        container = CType(target.BindingContainer, RepeaterItem)
        ' The four columns are joined with "+" and ";" in the order ICD_CODE, ToothNo, Surface,
        ' Coords. For example, "A1", "16", "O" and "10,20" give "A1;16;O;10,20". A reader of
        ' DeleteRow must split on ";" in that same order, and a ";" inside any value would shift
        ' the parts that follow.
        target.CommandArgument = Convert.ToString(container.DataItem("ICD_CODE") + ";" + container.DataItem("ToothNo") + ";" + container.DataItem("Surface") + ";" + container.DataItem("Coords"), CultureInfo.CurrentCulture)
    End Sub

    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control99(__ctrl As Control)
        ' The repeater calls this builder once for every item it creates, and __ctrl is that new
        ' item. Each call therefore builds a fresh set of controls.
        Dim boundLiteral As DataBoundLiteralControl = __BuildControl__control100()
        ' AddParsedSubObject appends to the item's child controls, so the order of these calls is
        ' the order in which they render.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(boundLiteral)
        Dim firstSelect As HtmlSelect = __BuildControl__control101()
        parser.AddParsedSubObject(firstSelect)
        ' This literal closes the cell that holds the first select and opens the next one. Moving
        ' a control call across a literal moves that control into a different table cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                " & vbCrLf & "                                                "))
        Dim secondSelect As HtmlSelect = __BuildControl__control104()
        parser.AddParsedSubObject(secondSelect)
        ' From here on, the hidden fields share one right-aligned cell, so they add no visible
        ' columns to the row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & vbCrLf & "                                         " & vbCrLf & "                                            <td align=""right"" nowrap>" & vbCrLf & "                                                "))
        Dim hidden107 As HtmlInputHidden = __BuildControl__control107()
        parser.AddParsedSubObject(hidden107)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim hidden108 As HtmlInputHidden = __BuildControl__control108()
        parser.AddParsedSubObject(hidden108)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim hidden109 As HtmlInputHidden = __BuildControl__control109()
        parser.AddParsedSubObject(hidden109)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim hidden110 As HtmlInputHidden = __BuildControl__control110()
        parser.AddParsedSubObject(hidden110)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                           "))
        ' The seven fields bound from the row's data come next, separated only by whitespace
        ' literals.
        Dim toothNoHidden As HtmlInputHidden = __BuildControl__control111()
        parser.AddParsedSubObject(toothNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim surfaceHidden As HtmlInputHidden = __BuildControl__control112()
        parser.AddParsedSubObject(surfaceHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim coordsHidden As HtmlInputHidden = __BuildControl__control113()
        parser.AddParsedSubObject(coordsHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim pdCodeHidden As HtmlInputHidden = __BuildControl__control114()
        parser.AddParsedSubObject(pdCodeHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                  "))
        Dim slNoHidden As HtmlInputHidden = __BuildControl__control115()
        parser.AddParsedSubObject(slNoHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 "))
        Dim icdVersionHidden As HtmlInputHidden = __BuildControl__control116()
        parser.AddParsedSubObject(icdVersionHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                 "))
        Dim removedHidden As HtmlInputHidden = __BuildControl__control117()
        parser.AddParsedSubObject(removedHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                "))
        ' The delete button gets a cell of its own after the hidden fields.
        Dim deleteButton As ImageButton = __BuildControl__control118()
        parser.AddParsedSubObject(deleteButton)
        ' This closing </tr> ends the row started earlier in the template, so each data item
        ' contributes one row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' Builds the footer's ICD code box, where a new row's code is typed before AddRow.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control120() As HtmlInputText
        Dim ctl As New HtmlInputText()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "text")
        ctl.Name = "txtICD"
        ctl.ID = "txtICD"
        ' The browser's own autocomplete list is turned off for this box.
        DirectCast(ctl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        DirectCast(ctl, IAttributeAccessor).SetAttribute("style", "width:86%;")
        DirectCast(ctl, IAttributeAccessor).SetAttribute("class", "Mandatory MrdRights MRtxtICD")
        Return ctl
    End Function

    ''' <summary>
    ''' Builds the footer's description search box, which sits in the cell after txtICD.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control121() As HtmlInputText
        Dim ctl As New HtmlInputText()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "text")
        ctl.Name = "txtDiagnosis"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        ' The placeholder shows only while the box is empty and is never posted as a value.
        DirectCast(ctl, IAttributeAccessor).SetAttribute("placeholder", "Search ICD Description...")
        ctl.ID = "txtDiagnosis"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("style", "width: 96%")
        DirectCast(ctl, IAttributeAccessor).SetAttribute("class", "Mandatory MrdRights MRtxtICD")
        Return ctl
    End Function

    ''' <summary>
    ''' Builds the footer's hidden ICD version field. Unlike the item field with the same ID, it has
    ''' no DataBinding handler, so it holds only what the browser posts.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control122() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "txtIcdVersion"
        Return ctl
    End Function

    ''' <summary>
    ''' Value and Text are the same word, so the posted choice is the visible label itself.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control124() As ListItem
        Dim item As New ListItem()
        item.Value = "Principal"
        item.Text = "Principal"
        Return item
    End Function

    ''' <summary>
    ''' "Secondary" is the second option. The page does not mark either option as selected, so the
    ''' browser shows "Principal" first.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control125() As ListItem
        Dim item As New ListItem()
        item.Value = "Secondary"
        item.Text = "Secondary"
        Return item
    End Function

    ''' <summary>
    ''' Builds the footer's cmbLevel select with its two fixed options.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control123() As HtmlSelect
        Dim ctl As New HtmlSelect()
        ctl.TemplateControl = Me
        ctl.Name = "cmbLevel"
        ctl.ID = "cmbLevel"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("class", "MROpt")
        DirectCast(ctl, IAttributeAccessor).SetAttribute("style", "width: 100%")
        ' Each option is built once and used twice: as a parsed child here, and in the DataSource
        ' array below.
        Dim principalItem As ListItem = __BuildControl__control124()
        Dim parser As IParserAccessor = ctl
        parser.AddParsedSubObject(principalItem)
        Dim secondaryItem As ListItem = __BuildControl__control125()
        parser.AddParsedSubObject(secondaryItem)
        ' Mono's HtmlSelect drops its options on every DataBind unless they come from a DataSource.
        ctl.DataSource = New ListItem() {principalItem, secondaryItem}
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control127() As ListItem
        Dim item As New ListItem()
        item.Value = "Provisional"
        item.Text = "Provisional"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control128() As ListItem
        Dim item As New ListItem()
        item.Value = "Final"
        item.Text = "Final"
        Return item
    End Function

    ''' <summary>
    ''' Builds the footer's cmbType select, with "Provisional" and "Final".
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control126() As HtmlSelect
        Dim ctl As New HtmlSelect()
        ctl.TemplateControl = Me
        ctl.Name = "cmbType"
        ctl.ID = "cmbType"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("class", "MROpt")
        DirectCast(ctl, IAttributeAccessor).SetAttribute("style", "width: 100%")
        ' The options are added in the order they appear in the list, so "Provisional" shows
        ' first.
        Dim provisionalItem As ListItem = __BuildControl__control127()
        Dim parser As IParserAccessor = ctl
        parser.AddParsedSubObject(provisionalItem)
        Dim finalItem As ListItem = __BuildControl__control128()
        parser.AddParsedSubObject(finalItem)
        ' This uses the same two-way registration as cmbLevel: the two ListItems are both parsed
        ' children and the DataSource.
        ctl.DataSource = New ListItem() {provisionalItem, finalItem}
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control129() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ' hidDiagnosis starts empty on every fresh build of the footer. After a postback it holds
        ' what the browser sent.
        ctl.ID = "hidDiagnosis"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control130() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidICD"
        ' hidICD likewise starts empty and is not data bound.
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control131() As ImageButton
        Dim ctl As New ImageButton()
        ctl.TemplateControl = Me
        ctl.ApplyStyleSheetSkin(Me)
        ' The image path is relative to the page, the same as for the delete button.
        ctl.ImageUrl = "../Img/OK.png"
        DirectCast(ctl, IAttributeAccessor).SetAttribute("Style", "padding: 2px; margin-top: 3px")
        ' The AddRow command bubbles to the Repeater's ItemCommand event. It has no
        ' CommandArgument, because the footer has no data item to take one from.
        ctl.CommandName = "AddRow"
        ctl.CssClass = "NewButton MrdRights MRadd"
        ctl.ID = "imgAdd"
        ctl.ToolTip = "Add Item"
        Return ctl
    End Function

    ''' <summary>
    ''' Builds the footer, which runs once per bind, and after a postback once per re-creation from
    ''' view state. It lays out the entry row for a new diagnosis.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control119(__ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' The footer opens with static markup read from the page's resource data instead of an
        ' inline string.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(175882, 298, True))
        Dim icdText As HtmlInputText = __BuildControl__control120()
        parser.AddParsedSubObject(icdText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                "))
        Dim diagnosisText As HtmlInputText = __BuildControl__control121()
        parser.AddParsedSubObject(diagnosisText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim icdVersionHidden As HtmlInputHidden = __BuildControl__control122()
        parser.AddParsedSubObject(icdVersionHidden)
        ' This separator closes the description cell, which also holds the hidden ICD version, and
        ' opens the cell for cmbLevel.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                           " & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                "))
        Dim levelSelect As HtmlSelect = __BuildControl__control123()
        parser.AddParsedSubObject(levelSelect)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                "))
        Dim typeSelect As HtmlSelect = __BuildControl__control126()
        parser.AddParsedSubObject(typeSelect)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim diagnosisHidden As HtmlInputHidden = __BuildControl__control129()
        parser.AddParsedSubObject(diagnosisHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                "))
        Dim icdHidden As HtmlInputHidden = __BuildControl__control130()
        parser.AddParsedSubObject(icdHidden)
        ' Static markup from the page resources sits between the hidden fields and the add button.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(176180, 281, True))
        Dim addButton As ImageButton = __BuildControl__control131()
        parser.AddParsedSubObject(addButton)
        ' The footer writes the closing </table>, so the table's opening tag has to come earlier
        ' in the repeater's output.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                        </table>" & vbCrLf & "                                    "))
    End Sub

    <DebuggerNonUserCode()>
    Private Function __BuildControlrptItemSelection() As Repeater
        Dim ctl As New Repeater()
        ' The page field is set before the templates are attached, so page code can use
        ' rptItemSelection as soon as the control tree exists.
        rptItemSelection = ctl
        ctl.TemplateControl = Me
        ' Templates are stored as builders, not controls. The Repeater calls
        ' __BuildControl__control99 for every item, and the header and footer builders once each
        ' time it builds its items.
        ctl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control98))
        ctl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control99))
        ctl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control119))
        ' The ID is set after the templates. The items they create are only instantiated later,
        ' when the repeater binds or restores.
        ctl.ID = "rptItemSelection"
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagToothNo() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' These hidDiag fields sit at page level, outside the repeater, so the page has one of
        ' each. Each one is kept in a page field, like the others below.
        hidDiagToothNo = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagToothNo"
        ' Each starts with an empty value. After a postback it holds whatever the browser's
        ' scripts put there.
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagSurface() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' hidDiagSurface is built the same way: a page field, a fixed ID and an empty value at
        ' first.
        hidDiagSurface = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagSurface"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagCoords() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' hidDiagCoords follows the same pattern as the other page-level hidden fields.
        hidDiagCoords = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagCoords"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagPdCode() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' hidDiagPdCode is a page-level field. It has no tie to the per-row hdnPdCode inside the
        ' repeater.
        hidDiagPdCode = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagPdCode"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagToothSlNo() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' hidDiagToothSlNo starts empty and is not data bound.
        hidDiagToothSlNo = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagToothSlNo"
        ctl.Value = ""
        Return ctl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidDiagCount() As HtmlInputHidden
        Dim ctl As New HtmlInputHidden()
        ' hidDiagCount starts as an empty value, not a number. Code that reads it as a count must
        ' handle an empty string.
        hidDiagCount = ctl
        ctl.TemplateControl = Me
        DirectCast(ctl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDiagCount"
        ctl.Value = ""
        Return ctl
    End Function
End Class
End Namespace
