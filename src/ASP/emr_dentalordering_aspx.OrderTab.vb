Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Fills UpdatePanel2's content with a toolbar strip floated right, then a grid, then a hidden
    ''' selection field and the order button. Each child comes from its own builder and is handed to
    ''' the container in the order it renders. The literal strings between the children carry the
    ''' surrounding div markup, so a control's place in this sequence decides which div it ends up
    ''' in.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal container As System.Web.UI.Control)
        ' Each local holds a freshly built child only between its builder call and the add below.
        ' Nothing else in this method reads them.
        Dim divRadTypeCtl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim btnChkCreditLimitCtl As System.Web.UI.HtmlControls.HtmlInputButton
        Dim hidGISlnoCtl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim grdItemSelectionCtl As System.Web.UI.WebControls.GridView
        Dim hidSelectionCtl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim btnOrderCtl As System.Web.UI.HtmlControls.HtmlInputButton
        Dim lblopnDentTypeCtl As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim opnDentTypeCtl As System.Web.UI.WebControls.DropDownList
        Dim chkSchemeOnlyCtl As System.Web.UI.WebControls.CheckBox
        Dim btFavCtl As System.Web.UI.HtmlControls.HtmlInputButton
        Dim hidFavCtl, hidActiveMenuCtl, hidopnDentTypeCtl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim btnMarkCtl As System.Web.UI.HtmlControls.HtmlInputButton
        ' Casting the container to IParserAccessor lets children be appended through
        ' AddParsedSubObject, the same entry point used for parsed markup. For an ordinary Control
        ' it appends the object to the Controls collection, so the add order here is the render
        ' order.
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        divRadTypeCtl = __BuildControldivRadType()
        parser.AddParsedSubObject(divRadTypeCtl)
        ' This literal opens the mainRight div, which stays open across the next ten controls and
        ' is closed only by the literal before the grid. Inserting or moving a control between
        ' here and that literal puts it inside this right-floated strip.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <div id=""mainRight"" style=""margin-top: 2px; margin-left: 5px; width: 46%; float: right;" & vbCrLf & "                                height: 32px; text-align: right; margin-right: 18px;"">" & vbCrLf & "                                "))
        lblopnDentTypeCtl = __BuildControllblopnDentType()
        parser.AddParsedSubObject(lblopnDentTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        opnDentTypeCtl = __BuildControlopnDentType()
        parser.AddParsedSubObject(opnDentTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        ' chkSchemeOnly and btFav are built here inside UpdatePanel2. They are also named as async
        ' triggers of updPanel1 further down, so their postbacks refresh that other panel too.
        chkSchemeOnlyCtl = __BuildControlchkSchemeOnly()
        parser.AddParsedSubObject(chkSchemeOnlyCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        btFavCtl = __BuildControlbtFav()
        parser.AddParsedSubObject(btFavCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        hidFavCtl = __BuildControlhidFav()
        parser.AddParsedSubObject(hidFavCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        hidActiveMenuCtl = __BuildControlhidActiveMenu()
        parser.AddParsedSubObject(hidActiveMenuCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        hidopnDentTypeCtl = __BuildControlhidopnDentType()
        parser.AddParsedSubObject(hidopnDentTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        btnMarkCtl = __BuildControlbtnMark()
        parser.AddParsedSubObject(btnMarkCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        btnChkCreditLimitCtl = __BuildControlbtnChkCreditLimit()
        parser.AddParsedSubObject(btnChkCreditLimitCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        hidGISlnoCtl = __BuildControlhidGISlno()
        parser.AddParsedSubObject(hidGISlnoCtl)
        ' Closes mainRight and opens both mainContent and the GridContainer inside it. The grid is
        ' the only control placed in them, and the literal after it closes both again.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            <div id=""mainContent"">" & vbCrLf & "                                <div id=""GridContainer"">" & vbCrLf & "                                    "))
        ' grdItemSelection's RowCommand event is one of updPanel1's triggers. A command raised
        ' from any grid row therefore refreshes updPanel1 as well as this panel's content.
        grdItemSelectionCtl = __BuildControlgrdItemSelection()
        parser.AddParsedSubObject(grdItemSelectionCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
        ' hidSelection and btnOrder sit after both content divs have closed. They are still part
        ' of UpdatePanel2's template but outside the grid container.
        hidSelectionCtl = __BuildControlhidSelection()
        parser.AddParsedSubObject(hidSelectionCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        ' btnOrder's ServerClick is registered as a trigger of updPanel1, so clicking it refreshes
        ' that panel too.
        btnOrderCtl = __BuildControlbtnOrder()
        parser.AddParsedSubObject(btnOrderCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
    End Sub

    ''' <summary>
    ''' Creates UpdatePanel2 and assigns its page field first, so the field refers to the panel even
    ''' before any content exists. The content is not built here. The template builder only wraps
    ''' __BuildControl__control9, which runs later, when the panel instantiates its template into
    ''' its content container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As System.Web.UI.UpdatePanel
        Dim result As System.Web.UI.UpdatePanel
        Dim ctl As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
        UpdatePanel2 = ctl
        ctl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control9))
        ctl.ID = "UpdatePanel2"
        ' In Conditional mode a partial postback re-renders this panel only when a child of it
        ' posts back, a trigger of it fires, or code calls Update. No triggers are added to this
        ' panel here, unlike updPanel1.
        ctl.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds the hidden btnDentType server button and stores it in its page field. This is a
    ''' WebControls Button, not an HtmlInputButton, so its server event is Click rather than
    ''' ServerClick.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnDentType() As System.Web.UI.WebControls.Button
        Dim result As System.Web.UI.WebControls.Button
        Dim ctl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        btnDentType = ctl
        ' The stylesheet-theme skin is applied before any property is set. The CssClass and style
        ' assigned afterwards therefore override whatever the skin supplies instead of being
        ' overwritten by it.
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ID = "btnDentType"
        ctl.CssClass = "NewButton"
        ' The style value contains a line break and indentation, which the browser treats as
        ' ordinary whitespace between declarations. display: none keeps the button in the markup
        ' but invisible, whereas Visible = False would stop it rendering at all.
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 40px;" & vbCrLf & "                        display: none;")
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds the imgid image. Every setting except the ID is written as a raw HTML attribute, so
    ''' the browser receives class, style, data-url, data-tool and usemap exactly as given. The
    ''' server attaches no meaning to them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgid() As System.Web.UI.HtmlControls.HtmlImage
        Dim result As System.Web.UI.HtmlControls.HtmlImage
        Dim ctl As System.Web.UI.HtmlControls.HtmlImage = New System.Web.UI.HtmlControls.HtmlImage()
        imgid = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' The inline style stretches the image to its container and gives it a white background
        ' with a z-index of 24. That z-index only orders it against positioned siblings that also
        ' set one.
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; background-color: white;" & vbCrLf & "                            z-index: 24;")
        ctl.ID = "imgid"
        ' data-url starts empty and data-tool starts as DentPen. These are plain data attributes
        ' that matter only to client script reading them. No Src is set on the image in this
        ' builder.
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("data-url", "")
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("data-tool", "DentPen")
        ' The usemap value must match the name of a map element on the page, with the leading #,
        ' for that map's areas to receive clicks on this image.
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("usemap", "#DentalMap")
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds the hidden txtCoords field with an explicitly empty starting Value. On a postback,
    ''' the value the browser sends replaces this initial one when posted data is loaded.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControltxtCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        txtCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "txtCoords"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds hidImageData with no starting Value, so it renders empty until something assigns one.
    ''' Like every hidden field in this file, it carries data between browser and server only
    ''' through form posts.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidImageData"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' This is the first of four hidden fields built identically: hidUBRImageData, hidLBRImageData,
    ''' hidUPRImageData and hidULRImageData. They differ only in ID and page field, so client script
    ''' and code-behind must use these exact IDs to tell them apart.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidUBRImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidUBRImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidUBRImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidLBRImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidLBRImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidLBRImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidUPRImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidUPRImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidUPRImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidULRImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidULRImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidULRImageData"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' The Exam group has the same shape: hidUBRExamImageData, hidLBRExamImageData,
    ''' hidUPRExamImageData and hidULRExamImageData. Each starts with no value and differs from its
    ''' non-Exam counterpart only by ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidUBRExamImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidUBRExamImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidUBRExamImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidLBRExamImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidLBRExamImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidLBRExamImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidUPRExamImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidUPRExamImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidUPRExamImageData"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidULRExamImageData() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidULRExamImageData = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidULRExamImageData"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hdnAreaColor, hdnAreaId and hdnAreaSlNo are three separate hidden fields built the same way.
    ''' Each one posts back independently, so keeping them consistent with one another is up to
    ''' whatever writes them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnAreaColor() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnAreaColor = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnAreaColor"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnAreaId() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnAreaId = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnAreaId"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnAreaSlNo() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnAreaSlNo = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnAreaSlNo"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hdnEXAreaSlNo and the following hdnTRAreaSlNo mirror hdnAreaSlNo under their own IDs, with
    ''' no starting value.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnEXAreaSlNo() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnEXAreaSlNo = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnEXAreaSlNo"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnTRAreaSlNo() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnTRAreaSlNo = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnTRAreaSlNo"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hdnFirstLoad and hdnLoadCount start with no value. Code that reads them as a flag or a count
    ''' therefore has to handle the empty string sent on the first post.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnFirstLoad() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnFirstLoad = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnFirstLoad"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLoadCount() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLoadCount = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLoadCount"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' This starts a group of four EX coordinate fields: hdnUBEXCoords, hdnUPEXCoords,
    ''' hdnLBEXCoords and hdnLLEXCoords. The four TR fields after them use the same prefixes. All
    ''' eight start empty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUBEXCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUBEXCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUBEXCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUPEXCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUPEXCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUPEXCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLBEXCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLBEXCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLBEXCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLLEXCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLLEXCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLLEXCoords"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' The TR coordinate fields, hdnUBTRCoords, hdnUPTRCoords, hdnLBTRCoords and hdnLLTRCoords,
    ''' follow the same pattern as the EX group above under their own IDs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUBTRCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUBTRCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUBTRCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUPTRCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUPTRCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUPTRCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLBTRCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLBTRCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLBTRCoords"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLLTRCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLLTRCoords = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLLTRCoords"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' The Mst fields come as two groups of four, hdnUBREXCoordsMst to hdnLLREXCoordsMst and
    ''' hdnUBRTRCoordsMst to hdnLLRTRCoordsMst. Their prefixes carry an extra R compared with the
    ''' plain coordinate fields, so IDs must be matched exactly.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUBREXCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUBREXCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUBREXCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUPREXCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUPREXCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUPREXCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLBREXCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLBREXCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLBREXCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLLREXCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLLREXCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLLREXCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUBRTRCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUBRTRCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUBRTRCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnUPRTRCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnUPRTRCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnUPRTRCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLBRTRCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLBRTRCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLBRTRCoordsMst"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnLLRTRCoordsMst() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnLLRTRCoordsMst = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnLLRTRCoordsMst"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hdnCheckAreaId and hdnModuleName are built without a TemplateControl assignment, unlike the
    ''' fields placed in updPanel1's content below.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnCheckAreaId() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnCheckAreaId = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnCheckAreaId"
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnModuleName() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnModuleName = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnModuleName"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds hdnChanged for updPanel1's content. It is the only field in this file with a
    ''' non-empty starting value, "0". Code reading it on the first post sees a number rather than
    ''' an empty string; after that, the posted value wins.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnChanged() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnChanged = ctl
        ' TemplateControl sets this page as the template that contains the field. Every builder
        ' called from __BuildControl__control41 makes the same assignment.
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnChanged"
        ctl.Value = "0"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds hdnInSchemeCheck. Unlike hdnChanged beside it, it has no starting value, so the first
    ''' post sends it empty.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnInSchemeCheck() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnInSchemeCheck = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnInSchemeCheck"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Header template of rptDentOrder. The Repeater instantiates it once per data binding, before
    ''' any item, and its whole content is one literal drawn from stored page text.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal container As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = container
        ' The arguments are an offset and a length into that stored text, plus an ASCII-only flag.
        ' The header markup cannot be edited here; these numbers have to stay in step with the
        ' text they point into.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(110578, 2547, True))
    End Sub

    ''' <summary>
    ''' Builds the literal that starts each order row. It holds five fixed strings interleaved with
    ''' four bound values, rendered as fixed 0, value 0, fixed 1, value 1, and so on up to fixed 4.
    ''' It opens the row with a top border and a right-aligned cell, frames two images, and leaves
    ''' that cell open for the controls that follow.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        ' The constructor takes the number of fixed strings and the number of bound slots, 5 and
        ' 4. There is one more fixed string than slots because text sits both before the first
        ' value and after the last.
        Dim ctl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(5, 4)
        ctl.TemplateControl = Me
        ' Tracing the slots: value 0 lands inside the first img's src quotes and value 1 in its
        ' title. Value 2 goes into the src of the img with id imgApproval and value 3 into its
        ' title. Each value must therefore be text that is valid inside a quoted attribute.
        ctl.SetStaticString(0, vbCrLf & "                                        <tr class=""TableData"" style=""border-top: 2px solid rgb(0, 0, 0);"">" & vbCrLf & "                                            <td align=""right"">" & vbCrLf & "                                                <img src='")
        ctl.SetStaticString(1, "'" & vbCrLf & "                                                    title=""")
        ctl.SetStaticString(2, """" & vbCrLf & "                                                    style=""float: left"" />" & vbCrLf & "                                                <img id=""imgApproval"" width=""16px"" height=""16px"" src='")
        ctl.SetStaticString(3, "'" & vbCrLf & "                                                    title=""")
        ' The last fixed string ends after the second image without closing the td. The cell stays
        ' open until the literal in __BuildControl__control43 that closes it.
        ctl.SetStaticString(4, """" & vbCrLf & "                                                    style=""float: left"" />" & vbCrLf & "                                                ")
        ' The DataBinding handler supplies the four values for this row when the Repeater binds
        ' the item. Without it the slots stay unset and only the fixed strings render.
        AddHandler ctl.DataBinding, AddressOf __DataBind__control44
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Content template of updPanel1. In render order it places the two status fields, the order
    ''' Repeater, six hidden fields, btSave, btDeleteTempImg, hidCoords and btDelSave. Only
    ''' whitespace literals sit between them, so no extra markup wraps any of them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control41(ByVal container As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        ' Builders are called inline and their results added directly. Each builder stores its
        ' control in a page field, which is how code-behind reaches these controls without a local
        ' here.
        parser.AddParsedSubObject(__BuildControlhdnChanged())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhdnInSchemeCheck())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        ' The Repeater goes in with its templates only. Its rows are created when it is
        ' data-bound, not at this point.
        parser.AddParsedSubObject(__BuildControlrptDentOrder())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidDentCode())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidTooth())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidToothNo())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidToothSlNo())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidSurface())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidPdCode())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        ' btSave, btDeleteTempImg and btDelSave render invisibly, yet each is registered as a
        ' ServerClick trigger of this same panel. A click on any of them from script therefore
        ' causes a partial postback that refreshes updPanel1.
        parser.AddParsedSubObject(__BuildControlbtSave())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlbtDeleteTempImg())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlhidCoords())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        parser.AddParsedSubObject(__BuildControlbtDelSave())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
    End Sub

    ''' <summary>
    ''' Creates the order Repeater and wires its three templates: __BuildControl__control42 for the
    ''' header, __BuildControl__control43 for each item and __BuildControl__control75 for the
    ''' footer. No alternating or separator template is set, so every data row uses the same item
    ''' layout.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlrptDentOrder() As System.Web.UI.WebControls.Repeater
        Dim result As System.Web.UI.WebControls.Repeater
        Dim ctl As System.Web.UI.WebControls.Repeater = New System.Web.UI.WebControls.Repeater()
        rptDentOrder = ctl
        ctl.TemplateControl = Me
        ctl.HeaderTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control42))
        ctl.ItemTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control43))
        ' The footer only closes markup, so the header and item templates have to leave exactly a
        ' table and its tbody open for it.
        ctl.FooterTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control75))
        ctl.ID = "rptDentOrder"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' One order line. The bound literals among 44-73 open the row and its cells; the literals
    ''' here only separate the controls and close the cells they leave open.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control43(ByVal container As System.Web.UI.Control)
        ' space is the newline-and-indent separator reused between controls. It carries no markup,
        ' so it only affects whitespace inside the rendered row.
        Dim space As String = vbCrLf & "                                                "
        Dim parser As System.Web.UI.IParserAccessor = container
        ' Control 44 opens the row and its first cell, so it must stay the first control added.
        ' Anything placed before it would render outside the row.
        parser.AddParsedSubObject(__BuildControl__control44())
        ' Controls 45 to 47 follow 44 with no separator, so whatever they render joins directly
        ' onto the end of its text.
        parser.AddParsedSubObject(__BuildControl__control45())
        parser.AddParsedSubObject(__BuildControl__control46())
        parser.AddParsedSubObject(__BuildControl__control47())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control48())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control49())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control50())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control51())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control52())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control53())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control54())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control55())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control56())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control57())
        ' 57, 58 and 59 go in with no separator between them, as do 60 to 62 and 68 to 72 below.
        ' Their rendered output is joined without any whitespace.
        parser.AddParsedSubObject(__BuildControl__control58())
        parser.AddParsedSubObject(__BuildControl__control59())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control60())
        parser.AddParsedSubObject(__BuildControl__control61())
        parser.AddParsedSubObject(__BuildControl__control62())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control63())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control64())
        ' This literal closes the current cell and opens the next. Moving a control across one of
        ' these cell-boundary literals moves it into a different column of the row.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControl__control65())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControl__control66())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControl__control67())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control68())
        parser.AddParsedSubObject(__BuildControl__control69())
        parser.AddParsedSubObject(__BuildControl__control70())
        parser.AddParsedSubObject(__BuildControl__control71())
        parser.AddParsedSubObject(__BuildControl__control72())
        ' The last cell is left-aligned and marked nowrap, so the output of controls 73 and 74 is
        ' kept from wrapping within that cell.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td align=""left"" nowrap>" & vbCrLf & "                                                "))
        parser.AddParsedSubObject(__BuildControl__control73())
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(space))
        parser.AddParsedSubObject(__BuildControl__control74())
        ' Closes the last cell and the row. Each item must end balanced like this, because the
        ' footer closes only the tbody and the table.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' Footer template, instantiated once after the last item. It closes only the tbody and the
    ''' table, so the opening tags have to be emitted ahead of the first item.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control75(ByVal container As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </tbody> </table>" & vbCrLf & "                                    "))
    End Sub

    ''' <summary>
    ''' This is the first of six hidden fields built the same way for updPanel1's content:
    ''' hidDentCode, hidTooth, hidToothNo, hidToothSlNo, hidSurface and hidPdCode. Each starts with
    ''' an explicitly empty Value, has this page as its template owner, and differs only in ID and
    ''' page field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidDentCode() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidDentCode = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidDentCode"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hidTooth and hidToothNo are separate fields with separate IDs and page fields. A value
    ''' written to one is never visible through the other.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidTooth() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidTooth = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidTooth"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidToothNo() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidToothNo = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidToothNo"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidToothSlNo() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidToothSlNo = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidToothSlNo"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidSurface() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidSurface = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidSurface"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' hidPdCode is the last of the six fields and is added just before btSave, at the same nesting
    ''' level as the Repeater.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidPdCode() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidPdCode = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidPdCode"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds the hidden btSave button. Its type is button, so the browser never submits the form
    ''' from it on its own. Any postback goes through the control's ServerClick wiring, which is the
    ''' event named in its updPanel1 trigger.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtSave() As System.Web.UI.HtmlControls.HtmlInputButton
        Dim result As System.Web.UI.HtmlControls.HtmlInputButton
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputButton = New System.Web.UI.HtmlControls.HtmlInputButton()
        btSave = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ctl.ID = "btSave"
        ' display: none hides the button while keeping it in the markup, so it can still be
        ' clicked from script.
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds btDeleteTempImg exactly like btSave apart from its ID and page field. Its ServerClick
    ''' is also a trigger of updPanel1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtDeleteTempImg() As System.Web.UI.HtmlControls.HtmlInputButton
        Dim result As System.Web.UI.HtmlControls.HtmlInputButton
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputButton = New System.Web.UI.HtmlControls.HtmlInputButton()
        btDeleteTempImg = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ctl.ID = "btDeleteTempImg"
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds hidCoords, added between btDeleteTempImg and btDelSave. It is a different field from
    ''' txtCoords, which is built without a TemplateControl assignment.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhidCoords() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hidCoords = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hidCoords"
        ctl.Value = ""
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Builds btDelSave, the third hidden button in updPanel1's content. Like btSave it renders as
    ''' type=button with display: none and triggers a partial postback through ServerClick.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtDelSave() As System.Web.UI.HtmlControls.HtmlInputButton
        Dim result As System.Web.UI.HtmlControls.HtmlInputButton
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputButton = New System.Web.UI.HtmlControls.HtmlInputButton()
        btDelSave = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ctl.ID = "btDelSave"
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Each trigger pairs a ControlID with an EventName. The name must be an event the target
    ''' exposes, here ServerClick for an HtmlInputButton, or registering the trigger fails.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control77() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ' ControlID is a server ID, not a client ID, and is looked up relative to updPanel1 when
        ' the trigger is registered.
        ctl.ControlID = "btDeleteTempImg"
        ctl.EventName = "ServerClick"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' This trigger names btnDummySave's Click event. The ID must resolve to a control that exposes
    ''' a Click event, such as a WebControls Button, not an HtmlInputButton.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control78() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "btnDummySave"
        ctl.EventName = "Click"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' btSave's ServerClick refreshes updPanel1, the panel that contains it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control79() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "btSave"
        ctl.EventName = "ServerClick"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' btFav lives inside UpdatePanel2's template, so this trigger makes a click there refresh
    ''' updPanel1 as well. UpdatePanel2 decides separately, under its own conditional rules, whether
    ''' it also refreshes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control80() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "btFav"
        ctl.EventName = "ServerClick"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' chkSchemeOnly's CheckedChanged event is the trigger. That event reaches the server only on a
    ''' postback from the checkbox, so a change that does not post back refreshes nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control81() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "chkSchemeOnly"
        ctl.EventName = "CheckedChanged"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' btnOrder's ServerClick refreshes updPanel1 even though the button is rendered inside
    ''' UpdatePanel2.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control82() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "btnOrder"
        ctl.EventName = "ServerClick"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' RowCommand is raised for any command button inside a grid row, including built-in commands,
    ''' so every such click refreshes updPanel1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control83() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "grdItemSelection"
        ctl.EventName = "RowCommand"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' btDelSave's ServerClick is the last trigger, matching the third hidden button in updPanel1's
    ''' own content.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control84() As System.Web.UI.AsyncPostBackTrigger
        Dim result As System.Web.UI.AsyncPostBackTrigger
        Dim ctl As System.Web.UI.AsyncPostBackTrigger = New System.Web.UI.AsyncPostBackTrigger()
        ctl.ControlID = "btDelSave"
        ctl.EventName = "ServerClick"
        result = ctl
        Return result
    End Function

    ''' <summary>
    ''' Registers all eight triggers on updPanel1's collection. Three point at hidden buttons inside
    ''' updPanel1 itself, four at controls in UpdatePanel2's template, and one at btnDummySave. A
    ''' postback from any of them refreshes updPanel1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control76(ByVal triggers As System.Web.UI.UpdatePanelTriggerCollection)
        triggers.Add(__BuildControl__control77())
        triggers.Add(__BuildControl__control78())
        triggers.Add(__BuildControl__control79())
        triggers.Add(__BuildControl__control80())
        triggers.Add(__BuildControl__control81())
        triggers.Add(__BuildControl__control82())
        triggers.Add(__BuildControl__control83())
        triggers.Add(__BuildControl__control84())
    End Sub

    ''' <summary>
    ''' Builds updPanel1. It sets the page field first, then wraps __BuildControl__control41 as the
    ''' content template so the content is built later, when the panel instantiates it. It then
    ''' switches to Conditional updates and fills the trigger list.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlupdPanel1() As System.Web.UI.UpdatePanel
        Dim result As System.Web.UI.UpdatePanel
        Dim ctl As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
        updPanel1 = ctl
        ctl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control41))
        ctl.ID = "updPanel1"
        ' Conditional mode is what gives the trigger list its effect. Without it, updPanel1 would
        ' re-render on every partial postback regardless of which control caused it.
        ctl.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        ' The helper receives the panel's own Triggers collection and only appends to it, so
        ' anything already in the collection stays.
        __BuildControl__control76(ctl.Triggers)
        result = ctl
        Return result
    End Function

End Class
End Namespace
