Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds the server control tree for the dental order tab: the tab container with its drawing
    ''' image and hidden fields, a procedures block, a totals section and a previous-orders section,
    ''' plus treatment-plan text areas, an editable image and a set of short text inputs. Each
    ''' builder creates one control, stores it in the page field of the same name before configuring
    ''' it, and returns it. A parent builder then adds it through
    ''' IParserAccessor.AddParsedSubObject, between literal markup, in the order it appears in the
    ''' rendered HTML. The two update panels take their contents from templates, so the controls
    ''' inside them exist only after each panel instantiates its template. In conditional mode, each
    ''' panel redraws during an async postback only when its own trigger, one of its children or an
    ''' explicit Update asks for it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivProcedures() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ' The field is set before any attribute or child is added, so page code reading
        ' divProcedures always reaches this same instance with its full content.
        divProcedures = ctrl
        ctrl.ID = "divProcedures"
        ' IAttributeAccessor.SetAttribute writes a raw HTML attribute, so the class value LGShadow
        ' is rendered verbatim on the div tag.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "LGShadow")
        Dim panelCtrl As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        ' Whitespace literals only keep the rendered indentation, but they still count as child
        ' controls, so code that walks Controls by index sees them.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        ' The nested panel comes from __BuildControlupdPanel1, which is a different builder from
        ' the __BuildControlUpdatePanel1 that the tab root calls, so divProcedures and the tab
        ' root each hold their own panel.
        panelCtrl = __BuildControlupdPanel1()
        parser.AddParsedSubObject(panelCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the multi-line cashier note box; TemplateControl is set to this page so that the
    ''' control resolves template-relative lookups through it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtcashier() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtcashier = ctrl
        ctrl.TemplateControl = Me
        ctrl.Name = "textfield"
        ctrl.ID = "txtcashier"
        ' maxlength is emitted as a plain attribute, so the 500-character cap is applied only by
        ' the browser; nothing in this builder checks the length of the posted text.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "500")
        ' The style string carries a line break and indentation copied from the markup, which CSS
        ' treats as whitespace. Because max-height (60px) is smaller than height (74px), the box
        ' renders at most 60px tall.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 99%;" & vbCrLf & "                                    max-height: 60px; max-width: 98%; height: 74px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input whose Value is posted back with the form, so server code gets a value
    ''' that survives each round trip without being displayed.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnOpnKey() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnOpnKey = ctrl
        ctrl.TemplateControl = Me
        ' The raw type attribute repeats the hidden type that an HtmlInputHidden already carries,
        ' so the rendered tag is unchanged.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnOpnKey"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a bold div that displays the unbilled amount. A div is not a form field, so its
    ''' content is never posted back and exists only in what the server renders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtunbilledamt() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        txtunbilledamt = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
        ctrl.ID = "txtunbilledamt"
        Dim parser As IParserAccessor = ctrl
        ' The whitespace literal is the div's starting child; later assigning InnerHtml or
        ' InnerText replaces this child with the new content.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden form field that carries the total scheme amount between client and server.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtTotalSchemeAmount() As HtmlInputHidden
        Dim result As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        txtTotalSchemeAmount = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "txtTotalSchemeAmount"
        ' The field starts at the text 0.00, so a postback made before any amount is written sends
        ' a two-decimal string rather than an empty value, and code parsing it as a number gets
        ' zero.
        ctrl.Value = "0.00"
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the bold display div for the billed amount in the same way as txtunbilledamt; the
    ''' "Total Billed Amount :" label beside it is added as inline markup just before it in
    ''' UpdatePanel1's content.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtbilledamt() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        txtbilledamt = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "font-weight: bold;")
        ctrl.ID = "txtbilledamt"
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Fills UpdatePanel1's content container when the panel instantiates its template. It appends,
    ''' in rendered order: resource markup, the cashier box, the key field, more resource markup,
    ''' the unbilled amount, the scheme total field, the billed label cell, the billed amount, then
    ''' the closing tags. Because this runs from the template, txtcashier, hdnOpnKey,
    ''' txtunbilledamt, txtTotalSchemeAmount and txtbilledamt are assigned only then, not when
    ''' __BuildControlUpdatePanel1 returns.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanel1Content(ByVal container As Control)
        Dim cashierCtrl As HtmlTextArea
        Dim opnKeyCtrl As HtmlInputHidden
        Dim unbilledCtrl As HtmlGenericControl
        Dim schemeAmountCtrl As HtmlInputHidden
        Dim billedCtrl As HtmlGenericControl
        Dim parser As IParserAccessor = container
        ' CreateResourceBasedLiteralControl adds a block of static markup read from the page's
        ' string resource at the given offset and length instead of holding it inline, so these
        ' arguments must stay paired with that resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(113125, 508, True))
        cashierCtrl = __BuildControltxtcashier()
        parser.AddParsedSubObject(cashierCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        opnKeyCtrl = __BuildControlhdnOpnKey()
        parser.AddParsedSubObject(opnKeyCtrl)
        ' The second resource block sits between the key field and the unbilled amount, so the
        ' unbilled amount renders inside whatever markup that block ends with.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(113633, 473, True))
        unbilledCtrl = __BuildControltxtunbilledamt()
        parser.AddParsedSubObject(unbilledCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        schemeAmountCtrl = __BuildControltxtTotalSchemeAmount()
        parser.AddParsedSubObject(schemeAmountCtrl)
        ' This inline markup ends the cell holding the unbilled amount and the hidden scheme
        ' total, then opens a label cell and a value cell, so the billed amount lands in a cell of
        ' its own.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                <span>Total Billed Amount :</span>" & vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        billedCtrl = __BuildControltxtbilledamt()
        parser.AddParsedSubObject(billedCtrl)
        ' These tags close the cell, row, table and div that earlier markup in this template
        ' opened; moving a control past this literal would render it outside that table.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' Makes the ItemCommand event of the control whose ID is rptDentOrder an asynchronous trigger.
    ''' The ID is a plain string resolved by the panel at run time, so renaming that control means
    ''' changing this string too.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1Trigger() As AsyncPostBackTrigger
        Dim result As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "rptDentOrder"
        trigger.EventName = "ItemCommand"
        result = trigger
        Return result
    End Function

    ''' <summary>
    ''' Adds the single ItemCommand trigger to UpdatePanel1's trigger collection; no other trigger
    ''' is registered for this panel here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanel1Triggers(ByVal triggers As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControlUpdatePanel1Trigger()
        triggers.Add(trigger)
    End Sub

    ''' <summary>
    ''' Creates UpdatePanel1. In conditional mode it re-renders during an async postback only when a
    ''' trigger fires, one of its own children posts back, or server code calls Update; an
    ''' ItemCommand from rptDentOrder is the trigger wired here.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel1() As UpdatePanel
        Dim result As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel1 = panel
        ' The content is wrapped as a template delegate, so __BuildControlUpdatePanel1Content runs
        ' later, when the panel creates its content container, not during this call.
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlUpdatePanel1Content))
        panel.ID = "UpdatePanel1"
        panel.UpdateMode = UpdatePanelUpdateMode.Conditional
        __BuildControlUpdatePanel1Triggers(panel.Triggers)
        result = panel
        Return result
    End Function

    ''' <summary>
    ''' Builds the order summary container in a hidden state. With Visible false, nothing is
    ''' rendered for it, not even an empty tag, so client script cannot find it until server code
    ''' sets Visible to true and the enclosing panel redraws.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivDentalOrderSummary() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divDentalOrderSummary = ctrl
        ctrl.ID = "divDentalOrderSummary"
        ' The padding is an inline style on the server-side div, so it applies only once the div
        ' is made visible and rendered.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "padding: 10px;")
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl("                                       " & vbCrLf & "                                   "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the bordered box for previous orders: a resource markup block followed by the hidden
    ''' summary div. Visible is set to true explicitly, which matches the default, so the box always
    ''' renders unless server code hides it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivPreviousDentalOrders() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        divPreviousDentalOrders = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "divPreviousDentalOrders"
        ' The class value contains a double space between names; browsers split class lists on any
        ' whitespace, so all three classes still apply.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "TSDashBoard  LGBorder LGShadow")
        ctrl.Visible = True
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-bottom: 48px; margin-top:10px;")
        Dim summaryCtrl As HtmlGenericControl
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(114106, 407, True))
        summaryCtrl = __BuildControldivDentalOrderSummary()
        parser.AddParsedSubObject(summaryCtrl)
        ' No opening div appears in this method's inline literals, so this closing tag pairs with
        ' markup from the resource block added first; the two must change together.
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                               </div>" & vbCrLf & "                           "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Template content for UpdatePanel5: only the previous-orders box with whitespace around it,
    ''' so divPreviousDentalOrders and divDentalOrderSummary are assigned when UpdatePanel5
    ''' instantiates its template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanel5Content(ByVal container As Control)
        Dim previousOrdersCtrl As HtmlGenericControl
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
        previousOrdersCtrl = __BuildControldivPreviousDentalOrders()
        parser.AddParsedSubObject(previousOrdersCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
    End Sub

    ''' <summary>
    ''' Registers the ServerClick event of the control with ID btnLoadPreviousData as an async
    ''' trigger, so clicking it refreshes this panel's previous-orders area without a full page
    ''' postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel5Trigger() As AsyncPostBackTrigger
        Dim result As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnLoadPreviousData"
        trigger.EventName = "ServerClick"
        result = trigger
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Sub __BuildControlUpdatePanel5Triggers(ByVal triggers As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControlUpdatePanel5Trigger()
        triggers.Add(trigger)
    End Sub

    ''' <summary>
    ''' Creates UpdatePanel5 in conditional mode, so the previous-orders area is redrawn on its
    ''' ServerClick trigger, a child postback or an explicit Update, and not merely because
    ''' rptDentOrder raises ItemCommand.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel5() As UpdatePanel
        Dim result As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel5 = panel
        ' As with UpdatePanel1, the content builder is deferred through the template, so the
        ' previous-orders controls do not exist yet when this function returns.
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControlUpdatePanel5Content))
        panel.ID = "UpdatePanel5"
        panel.UpdateMode = UpdatePanelUpdateMode.Conditional
        __BuildControlUpdatePanel5Triggers(panel.Triggers)
        result = panel
        Return result
    End Function

    ''' <summary>
    ''' Root of the order tab. In rendered order it adds UpdatePanel2, the dent type button,
    ''' resource markup, the drawing image and an empty DentalMap image map, then a coordinate
    ''' field. A run of hidden fields follows: image data, exam image data, area color, id and
    ''' serial numbers, load state, per-region exam and treatment coordinates and their master
    ''' copies, the checked area id and the module name. Finally it closes a div and appends
    ''' divProcedures, UpdatePanel1 and UpdatePanel5.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltab_1_contents() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        tab_1_contents = ctrl
        ctrl.ID = "tab_1_contents"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "tab_contents")
        ' data-menuid and the tab_contents class are written only into the HTML; nothing in this
        ' code reads them back on the server.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-menuid", "Order")
        ' Vertical scrolling is always shown while horizontal overflow is clipped, so content
        ' wider than the tab is cut off rather than scrolled sideways.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "overflow-y: scroll; overflow-x: hidden;")
        Dim updatePanel2Ctrl As UpdatePanel
        ' These locals only hold each control between its builder call and AddParsedSubObject;
        ' other code reaches the controls through the page fields that each builder assigns.
        Dim hidUBRExamCtrl, hidLBRExamCtrl, hidUPRExamCtrl, hidULRExamCtrl, areaColorCtrl, areaIdCtrl, areaSlNoCtrl, exAreaSlNoCtrl, trAreaSlNoCtrl, firstLoadCtrl As HtmlInputHidden
        Dim dentTypeCtrl As Button
        Dim loadCountCtrl, ubExCoordsCtrl, upExCoordsCtrl, lbExCoordsCtrl, llExCoordsCtrl, ubTrCoordsCtrl, upTrCoordsCtrl, lbTrCoordsCtrl, llTrCoordsCtrl, ubrExCoordsMstCtrl As HtmlInputHidden
        Dim imageCtrl As HtmlImage
        Dim uprExCoordsMstCtrl, lbrExCoordsMstCtrl, llrExCoordsMstCtrl, ubrTrCoordsMstCtrl, uprTrCoordsMstCtrl, lbrTrCoordsMstCtrl, llrTrCoordsMstCtrl, checkAreaIdCtrl, moduleNameCtrl As HtmlInputHidden
        Dim proceduresCtrl As HtmlGenericControl
        Dim coordsCtrl As HtmlInputHidden
        Dim updatePanel1Ctrl, updatePanel5Ctrl As UpdatePanel
        Dim hidImageCtrl, hidUBRImageCtrl, hidLBRImageCtrl, hidUPRImageCtrl, hidULRImageCtrl As HtmlInputHidden
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        updatePanel2Ctrl = __BuildControlUpdatePanel2()
        parser.AddParsedSubObject(updatePanel2Ctrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
        dentTypeCtrl = __BuildControlbtnDentType()
        parser.AddParsedSubObject(dentTypeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(114513, 360, True))
        imageCtrl = __BuildControlimgid()
        parser.AddParsedSubObject(imageCtrl)
        ' The DentalMap map element is emitted with no area elements, so as rendered it defines no
        ' clickable regions.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <map name=""DentalMap"">" & vbCrLf & "                        </map>" & vbCrLf & "                        "))
        coordsCtrl = __BuildControltxtCoords()
        parser.AddParsedSubObject(coordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidImageCtrl = __BuildControlhidImageData()
        parser.AddParsedSubObject(hidImageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidUBRImageCtrl = __BuildControlhidUBRImageData()
        parser.AddParsedSubObject(hidUBRImageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidLBRImageCtrl = __BuildControlhidLBRImageData()
        parser.AddParsedSubObject(hidLBRImageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidUPRImageCtrl = __BuildControlhidUPRImageData()
        parser.AddParsedSubObject(hidUPRImageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidULRImageCtrl = __BuildControlhidULRImageData()
        parser.AddParsedSubObject(hidULRImageCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                        "))
        hidUBRExamCtrl = __BuildControlhidUBRExamImageData()
        parser.AddParsedSubObject(hidUBRExamCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidLBRExamCtrl = __BuildControlhidLBRExamImageData()
        parser.AddParsedSubObject(hidLBRExamCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidUPRExamCtrl = __BuildControlhidUPRExamImageData()
        parser.AddParsedSubObject(hidUPRExamCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        hidULRExamCtrl = __BuildControlhidULRExamImageData()
        parser.AddParsedSubObject(hidULRExamCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & "                        "))
        areaColorCtrl = __BuildControlhdnAreaColor()
        parser.AddParsedSubObject(areaColorCtrl)
        parser.AddParsedSubObject(New LiteralControl("                        " & vbCrLf & "                        " & vbCrLf & "                        "))
        areaIdCtrl = __BuildControlhdnAreaId()
        parser.AddParsedSubObject(areaIdCtrl)
        parser.AddParsedSubObject(New LiteralControl("                        " & vbCrLf & "                        "))
        areaSlNoCtrl = __BuildControlhdnAreaSlNo()
        parser.AddParsedSubObject(areaSlNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        exAreaSlNoCtrl = __BuildControlhdnEXAreaSlNo()
        parser.AddParsedSubObject(exAreaSlNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        trAreaSlNoCtrl = __BuildControlhdnTRAreaSlNo()
        parser.AddParsedSubObject(trAreaSlNoCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        firstLoadCtrl = __BuildControlhdnFirstLoad()
        parser.AddParsedSubObject(firstLoadCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        loadCountCtrl = __BuildControlhdnLoadCount()
        parser.AddParsedSubObject(loadCountCtrl)
        ' The hidden fields are added in the same order as in the markup; because Controls indexes
        ' follow this order, inserting a call here shifts the position of every later sibling.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        " & vbCrLf & vbCrLf & "                        "))
        ubExCoordsCtrl = __BuildControlhdnUBEXCoords()
        parser.AddParsedSubObject(ubExCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        upExCoordsCtrl = __BuildControlhdnUPEXCoords()
        parser.AddParsedSubObject(upExCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        lbExCoordsCtrl = __BuildControlhdnLBEXCoords()
        parser.AddParsedSubObject(lbExCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        llExCoordsCtrl = __BuildControlhdnLLEXCoords()
        parser.AddParsedSubObject(llExCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
        ubTrCoordsCtrl = __BuildControlhdnUBTRCoords()
        parser.AddParsedSubObject(ubTrCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        upTrCoordsCtrl = __BuildControlhdnUPTRCoords()
        parser.AddParsedSubObject(upTrCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        lbTrCoordsCtrl = __BuildControlhdnLBTRCoords()
        parser.AddParsedSubObject(lbTrCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        llTrCoordsCtrl = __BuildControlhdnLLTRCoords()
        parser.AddParsedSubObject(llTrCoordsCtrl)
        parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                        " & vbCrLf & "                        "))
        ubrExCoordsMstCtrl = __BuildControlhdnUBREXCoordsMst()
        parser.AddParsedSubObject(ubrExCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        uprExCoordsMstCtrl = __BuildControlhdnUPREXCoordsMst()
        parser.AddParsedSubObject(uprExCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        lbrExCoordsMstCtrl = __BuildControlhdnLBREXCoordsMst()
        parser.AddParsedSubObject(lbrExCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        llrExCoordsMstCtrl = __BuildControlhdnLLREXCoordsMst()
        parser.AddParsedSubObject(llrExCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                        "))
        ubrTrCoordsMstCtrl = __BuildControlhdnUBRTRCoordsMst()
        parser.AddParsedSubObject(ubrTrCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        uprTrCoordsMstCtrl = __BuildControlhdnUPRTRCoordsMst()
        parser.AddParsedSubObject(uprTrCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        lbrTrCoordsMstCtrl = __BuildControlhdnLBRTRCoordsMst()
        parser.AddParsedSubObject(lbrTrCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        llrTrCoordsMstCtrl = __BuildControlhdnLLRTRCoordsMst()
        parser.AddParsedSubObject(llrTrCoordsMstCtrl)
        parser.AddParsedSubObject(New LiteralControl("                        " & vbCrLf & vbCrLf & vbCrLf & "                        "))
        checkAreaIdCtrl = __BuildControlhdnCheckAreaId()
        parser.AddParsedSubObject(checkAreaIdCtrl)
        parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                        "))
        moduleNameCtrl = __BuildControlhdnModuleName()
        parser.AddParsedSubObject(moduleNameCtrl)
        ' This literal closes a div opened earlier in this tab's markup, so the hidden fields
        ' above render inside it while divProcedures and both update panels render after it.
        parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                        " & vbCrLf & "                    </div>" & vbCrLf & "                    "))
        proceduresCtrl = __BuildControldivProcedures()
        parser.AddParsedSubObject(proceduresCtrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        ' UpdatePanel1 is a sibling of divProcedures, not nested in it; only the panel built by
        ' __BuildControlupdPanel1 sits inside divProcedures.
        updatePanel1Ctrl = __BuildControlUpdatePanel1()
        parser.AddParsedSubObject(updatePanel1Ctrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                      " & vbCrLf & "                    "))
        updatePanel5Ctrl = __BuildControlUpdatePanel5()
        parser.AddParsedSubObject(updatePanel5Ctrl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    " & vbCrLf & "                "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the treatment plan text area. Rows 1 and Cols 30 are overridden on screen by the
    ''' inline style, which makes the box the full width and 60px tall, and its 3000-character
    ''' maxlength is enforced only by the browser.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTxtTreatmentplan() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        TxtTreatmentplan = ctrl
        ctrl.Rows = 1
        ctrl.Cols = 30
        ctrl.ID = "TxtTreatmentplan"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "3000")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 60px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the previous treatment plan area with the same size and 3000-character browser limit
    ''' as TxtTreatmentplan; nothing set here makes it read-only.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPreviousTreatmentPlan() As HtmlTextArea
        Dim result As HtmlTextArea
        Dim ctrl As New HtmlTextArea()
        txtPreviousTreatmentPlan = ctrl
        ctrl.Rows = 1
        ctrl.Cols = 30
        ctrl.ID = "txtPreviousTreatmentPlan"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("maxlength", "3000")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 60px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds an image used as an editing surface. The ImgEditor class, data-url and data-tool are
    ''' plain attributes left for client script, and usemap links the image to a map named
    ''' UpperBuccalMap, which has to exist in the page under that exact name for its areas to
    ''' respond.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlimgUpperBuccalRgt() As HtmlImage
        Dim result As HtmlImage
        Dim ctrl As New HtmlImage()
        imgUpperBuccalRgt = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ImgEditor")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 50px; height: 100%;" & vbCrLf & "                                        z-index: 24;")
        ctrl.ID = "imgUpperBuccalRgt"
        ctrl.Src = ""
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-url", "")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("usemap", "#UpperBuccalMap")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds one of a row of short text inputs. The IDs run from R8 down to R1 and then from L1
    ''' upward, and each ID must stay unique because server code reaches each input through the
    ''' field of the same name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR8 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR8"
        ' MaxLength renders as the maxlength attribute, so the browser accepts at most three
        ' characters; a longer posted value still reaches the server, since nothing here checks
        ' it.
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same as UBRPocR8 apart from the field and ID; the 20px width and three-character limit are
    ''' repeated in every builder of this row, so a change has to be made in each one.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR7 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR7"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR6 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR6"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR5 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR5"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR4 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR4"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same as UBRPocR8 apart from the field and ID; this is the last input on the R side before
    ''' the sequence switches to L1.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocR1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocR1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocR1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same as UBRPocR8 apart from the field and ID; it starts the L side, whose numbers count
    ''' upward while the R side counts down.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocL1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocL1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocL2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocL2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same as UBRPocR8 apart from the field and ID; the posted value arrives as text, so code
    ''' reading UBRPocL3 must parse it before using it as a number.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRPocL3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UBRPocL3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function
End Class
End Namespace
