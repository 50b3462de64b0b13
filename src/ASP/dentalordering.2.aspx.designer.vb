Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal container As System.Web.UI.Control)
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
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        divRadTypeCtl = __BuildControldivRadType()
        parser.AddParsedSubObject(divRadTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            <div id=""mainRight"" style=""margin-top: 2px; margin-left: 5px; width: 46%; float: right;" & vbCrLf & "                                height: 32px; text-align: right; margin-right: 18px;"">" & vbCrLf & "                                "))
        lblopnDentTypeCtl = __BuildControllblopnDentType()
        parser.AddParsedSubObject(lblopnDentTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
        opnDentTypeCtl = __BuildControlopnDentType()
        parser.AddParsedSubObject(opnDentTypeCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                "))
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
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            <div id=""mainContent"">" & vbCrLf & "                                <div id=""GridContainer"">" & vbCrLf & "                                    "))
        grdItemSelectionCtl = __BuildControlgrdItemSelection()
        parser.AddParsedSubObject(grdItemSelectionCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
        hidSelectionCtl = __BuildControlhidSelection()
        parser.AddParsedSubObject(hidSelectionCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                            "))
        btnOrderCtl = __BuildControlbtnOrder()
        parser.AddParsedSubObject(btnOrderCtl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As System.Web.UI.UpdatePanel
        Dim result As System.Web.UI.UpdatePanel
        Dim ctl As System.Web.UI.UpdatePanel = New System.Web.UI.UpdatePanel()
        UpdatePanel2 = ctl
        ctl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(New System.Web.UI.BuildTemplateMethod(AddressOf __BuildControl__control9))
        ctl.ID = "UpdatePanel2"
        ctl.UpdateMode = System.Web.UI.UpdatePanelUpdateMode.Conditional
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnDentType() As System.Web.UI.WebControls.Button
        Dim result As System.Web.UI.WebControls.Button
        Dim ctl As System.Web.UI.WebControls.Button = New System.Web.UI.WebControls.Button()
        btnDentType = ctl
        ctl.ApplyStyleSheetSkin(Me)
        ctl.ID = "btnDentType"
        ctl.CssClass = "NewButton"
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("Style", "margin-right: 40px;" & vbCrLf & "                        display: none;")
        result = ctl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgid() As System.Web.UI.HtmlControls.HtmlImage
        Dim result As System.Web.UI.HtmlControls.HtmlImage
        Dim ctl As System.Web.UI.HtmlControls.HtmlImage = New System.Web.UI.HtmlControls.HtmlImage()
        imgid = ctl
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "ImgEditor")
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; background-color: white;" & vbCrLf & "                            z-index: 24;")
        ctl.ID = "imgid"
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("data-url", "")
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("data-tool", "DentPen")
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("usemap", "#DentalMap")
        result = ctl
        Return result
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnChanged() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctl As System.Web.UI.HtmlControls.HtmlInputHidden = New System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnChanged = ctl
        ctl.TemplateControl = Me
        CType(ctl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctl.ID = "hdnChanged"
        ctl.Value = "0"
        result = ctl
        Return result
    End Function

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

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Sub __BuildControl__control42(ByVal container As System.Web.UI.Control)
        Dim parser As System.Web.UI.IParserAccessor = container
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(110578, 2547, True))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControl__control44() As System.Web.UI.DataBoundLiteralControl
        Dim result As System.Web.UI.DataBoundLiteralControl
        Dim ctl As System.Web.UI.DataBoundLiteralControl = New System.Web.UI.DataBoundLiteralControl(5, 4)
        ctl.TemplateControl = Me
        ctl.SetStaticString(0, vbCrLf & "                                        <tr class=""TableData"" style=""border-top: 2px solid rgb(0, 0, 0);"">" & vbCrLf & "                                            <td align=""right"">" & vbCrLf & "                                                <img src='")
        ctl.SetStaticString(1, "'" & vbCrLf & "                                                    title=""")
        ctl.SetStaticString(2, """" & vbCrLf & "                                                    style=""float: left"" />" & vbCrLf & "                                                <img id=""imgApproval"" width=""16px"" height=""16px"" src='")
        ctl.SetStaticString(3, "'" & vbCrLf & "                                                    title=""")
        ctl.SetStaticString(4, """" & vbCrLf & "                                                    style=""float: left"" />" & vbCrLf & "                                                ")
        AddHandler ctl.DataBinding, AddressOf __DataBind__control44
        result = ctl
        Return result
    End Function

End Class
End Namespace
