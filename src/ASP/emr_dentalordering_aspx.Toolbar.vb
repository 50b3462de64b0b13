' Builds the server-control tree for one part of the dental ordering page. That part holds the
' examination-entry tab with its finding boxes and a partially refreshed panel of load counters, a
' static Perio tab, two sets of patient-type pickers with favourite and draw buttons, and the
' per-row pieces of a list bound to tooth, surface and ICD columns. Each builder creates one
' control, stores it in the page field of the same name when there is one, sets its ID and
' attributes, and returns it. Container builders call child builders in render order and pass each
' result to IParserAccessor.AddParsedSubObject, with literal markup in between. The row pieces
' read their values in DataBinding handlers from the RepeaterItem that contains them, so they work
' only inside a Repeater item.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    Partial Public Class emr_dentalordering_aspx
        Inherits Global.EMR_DentalOrdering

        ''' <summary>
        ''' One of the hidden counters added inside UpdatePanel3's content template, so the page
        ''' field hdnPrevTrtPlanLoadCounter is assigned only when that template is instantiated, not
        ''' when the page object is created.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPrevTrtPlanLoadCounter() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ' Assigning the page field before returning lets page code reach the control by name
            ' once the caller has added it to the tree.
            hdnPrevTrtPlanLoadCounter = ctrl
            ' TemplateControl = Me makes relative URLs and template lookups for this control
            ' resolve against this page.
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPrevTrtPlanLoadCounter"
            Return ctrl
        End Function

        ''' <summary>
        ''' Built exactly like hdnPrevTrtPlanLoadCounter. No Value is set, so it renders without a
        ''' value until server code writes one.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPrevOrderLoadCounter() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hdnPrevOrderLoadCounter = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hdnPrevOrderLoadCounter"
            Return ctrl
        End Function

        ''' <summary>
        ''' Body of UpdatePanel3's content template. It is called with the panel's content container
        ''' when the template is instantiated, and adds the previous-entries div, the
        ''' btnLoadPreviousData button and three hidden counters, separated by whitespace literals.
        ''' Because all of them sit inside the conditional panel, a partial refresh of that panel
        ''' re-renders exactly these controls.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control94(ByVal __ctrl As Control)
            Dim previousEntriesDiv As HtmlGenericControl
            Dim loadPreviousButton As HtmlInputButton
            Dim examCounter As HtmlInputHidden
            Dim treatmentCounter As HtmlInputHidden
            Dim orderCounter As HtmlInputHidden
            ' AddParsedSubObject appends each child in call order, so the order of these calls is
            ' the render order.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
            previousEntriesDiv = __BuildControldivPreviousExamEntries()
            parser.AddParsedSubObject(previousEntriesDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               "))
            loadPreviousButton = __BuildControlbtnLoadPreviousData()
            parser.AddParsedSubObject(loadPreviousButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            examCounter = __BuildControlhdnPrevExmLoadCounter()
            parser.AddParsedSubObject(examCounter)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            treatmentCounter = __BuildControlhdnPrevTrtPlanLoadCounter()
            parser.AddParsedSubObject(treatmentCounter)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            orderCounter = __BuildControlhdnPrevOrderLoadCounter()
            parser.AddParsedSubObject(orderCounter)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
        End Sub

        ''' <summary>
        ''' Makes a ServerClick on btnLoadPreviousData post back asynchronously and refresh
        ''' UpdatePanel3. ControlID is matched against the button's server ID at run time, so the
        ''' two must stay the same. EventName must be an event the button actually exposes, which
        ''' for an HTML input button is ServerClick, not Click.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control96() As AsyncPostBackTrigger
            Dim ctrl As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            ctrl.ControlID = "btnLoadPreviousData"
            ctrl.EventName = "ServerClick"
            Return ctrl
        End Function

        ''' <summary>
        ''' Fills the panel's trigger collection with its single trigger. It is called from
        ''' __BuildControlUpdatePanel3 after the content template is assigned.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control95(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = __BuildControl__control96()
            __ctrl.Add(trigger)
        End Sub

        ''' <summary>
        ''' The content template is stored as a delegate and not built here, so
        ''' __BuildControl__control94 and the controls it creates run only when the panel
        ''' instantiates its content.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel3() As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel3 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control94))
            ctrl.ID = "UpdatePanel3"
            ' In Conditional mode the panel re-renders on an async postback only when its trigger
            ' fires, a child control posts back, or server code calls Update. Other async
            ' postbacks on the page leave its markup as it was.
            ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
            __BuildControl__control95(ctrl.Triggers)
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the exam-entry body in this order: finding check boxes, free-text areas, three
        ''' more check boxes, four region divs and finally UpdatePanel3, with stored markup between
        ''' them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlExamEntryContent() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            ExamEntryContent = ctrl
            ctrl.ID = "ExamEntryContent"
            Dim symmetriesBox As HtmlInputCheckBox
            Dim architectureText, lipsText, cheeksText, tongueText, pharynxText, fomText, intraOralOtherText As HtmlTextArea
            Dim bleedingBox, supressionBox, pocketingBox, swellingBox As HtmlInputCheckBox
            Dim upperBuccalDiv, lowerBuccalDiv, upperPalatalDiv, upperLingualDiv As HtmlGenericControl
            Dim prevDataPanel As UpdatePanel
            Dim painBox As HtmlInputCheckBox
            Dim lymOtherText As HtmlInputText
            Dim gstText, colorText, marginsText, papillaeText, consistencyText As HtmlTextArea
            Dim parser As IParserAccessor = ctrl
            ' Each CreateResourceBasedLiteralControl call reads a slice of the page's stored
            ' markup by start offset and length. The slices are consecutive: 162674 + 797 =
            ' 163471, which is the next call's offset, and the chain continues through this method
            ' and tab_3_contents up to 174558. Inserting a call or moving a control to another
            ' place without adjusting the offsets would emit the wrong markup around it.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(162674, 797, True))
            symmetriesBox = __BuildControlchkSymmmetries()
            parser.AddParsedSubObject(symmetriesBox)
            ' The label's for value is the plain server ID, so it links to the check box only
            ' while the box renders with that same client ID.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <label for=""chkSymmmetries"">" & vbCrLf & "                                                    A Symmmetries</label><br />" & vbCrLf & "                                                "))
            swellingBox = __BuildControlchkSwelling()
            parser.AddParsedSubObject(swellingBox)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                <label for=""chkSwelling"">" & vbCrLf & "                                                    Swelling</label><br />" & vbCrLf & "                                                "))
            painBox = __BuildControlchkPain()
            parser.AddParsedSubObject(painBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(163471, 547, True))
            ' txtLymOth is the only single-line HtmlInputText in this block. All the other
            ' free-text findings that follow are HtmlTextArea controls.
            lymOtherText = __BuildControltxtLymOth()
            parser.AddParsedSubObject(lymOtherText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(164018, 1306, True))
            gstText = __BuildControltxtGST()
            parser.AddParsedSubObject(gstText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(165324, 400, True))
            colorText = __BuildControltxtExmColor()
            parser.AddParsedSubObject(colorText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(165724, 402, True))
            marginsText = __BuildControltxtMargins()
            parser.AddParsedSubObject(marginsText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(166126, 403, True))
            papillaeText = __BuildControltxtPapillae()
            parser.AddParsedSubObject(papillaeText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(166529, 406, True))
            consistencyText = __BuildControltxtConsistency()
            parser.AddParsedSubObject(consistencyText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(166935, 407, True))
            architectureText = __BuildControltxtArchitecture()
            parser.AddParsedSubObject(architectureText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(167342, 1238, True))
            lipsText = __BuildControltxtLips()
            parser.AddParsedSubObject(lipsText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(168580, 401, True))
            cheeksText = __BuildControltxtCheeks()
            parser.AddParsedSubObject(cheeksText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(168981, 401, True))
            tongueText = __BuildControltxtTongue()
            parser.AddParsedSubObject(tongueText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(169382, 402, True))
            pharynxText = __BuildControltxtPharynx()
            parser.AddParsedSubObject(pharynxText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(169784, 398, True))
            fomText = __BuildControltxtFOM()
            parser.AddParsedSubObject(fomText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(170182, 401, True))
            intraOralOtherText = __BuildControltxtIntraOralOth()
            parser.AddParsedSubObject(intraOralOtherText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(170583, 921, True))
            ' The three check boxes after the text areas are separated by short slices of 296 and
            ' 300 characters, and their order here is their order on screen.
            bleedingBox = __BuildControlchkBleeding()
            parser.AddParsedSubObject(bleedingBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(171504, 296, True))
            supressionBox = __BuildControlchkSupression()
            parser.AddParsedSubObject(supressionBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(171800, 300, True))
            pocketingBox = __BuildControlchkPocketing()
            parser.AddParsedSubObject(pocketingBox)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172100, 482, True))
            ' Only whitespace literals separate the four region divs, so their layout comes from
            ' the divs themselves and from the slice that ends just before them.
            upperBuccalDiv = __BuildControldivUpperBuccalRgtExam()
            parser.AddParsedSubObject(upperBuccalDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            lowerBuccalDiv = __BuildControldivLowerBuccalRgtExam()
            parser.AddParsedSubObject(lowerBuccalDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            upperPalatalDiv = __BuildControldivUpperpalatalRgtExam()
            parser.AddParsedSubObject(upperPalatalDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            upperLingualDiv = __BuildControldivUpperLingualRgtExam()
            parser.AddParsedSubObject(upperLingualDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                             " & vbCrLf & "                           "))
            ' UpdatePanel3 is the last child, so its previous-entry controls render after all
            ' findings. Its async postbacks replace only this panel, not the whole exam content.
            prevDataPanel = __BuildControlUpdatePanel3()
            parser.AddParsedSubObject(prevDataPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           " & vbCrLf & "                        "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the examination tab. Its data-menuid, ExmEntry, matches the initial value of
        ''' hidActiveMenu. Of the two tabs built here, it is the only one whose class includes
        ''' tab_contents_active, so it is the tab marked active on first render.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltab_3_contents() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            tab_3_contents = ctrl
            ctrl.ID = "tab_3_contents"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab_contents  tab_contents_active")
            CType(ctrl, IAttributeAccessor).SetAttribute("data-menuid", "ExmEntry")
            ' Vertical scrolling is always on and horizontal overflow is hidden, so wide content
            ' is clipped rather than widening the tab.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "overflow-y: scroll; overflow-x: hidden;")
            Dim examinationText As HtmlTextArea
            Dim hospitalList As DropDownList
            Dim previousExamText As HtmlTextArea
            Dim examEntryDiv As HtmlGenericControl
            Dim parser As IParserAccessor = ctrl
            ' The slices resume at 172582, where ExamEntryContent's last slice ends (172100 +
            ' 482), although these slices render before that content. Storage order therefore does
            ' not follow render order.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172582, 327, True))
            examinationText = __BuildControltxtExamination()
            parser.AddParsedSubObject(examinationText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(172909, 897, True))
            hospitalList = __BuildControlddlReferenceHospital()
            parser.AddParsedSubObject(hospitalList)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(173806, 442, True))
            previousExamText = __BuildControltxtPreviousExamination()
            parser.AddParsedSubObject(previousExamText)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(174248, 310, True))
            ' The exam-entry body is nested last inside this tab, after the examination,
            ' reference-hospital and previous-examination inputs.
            examEntryDiv = __BuildControlExamEntryContent()
            parser.AddParsedSubObject(examEntryDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the Perio tab from static markup only. It has no server controls, so nothing in
        ''' it binds data or posts back, and without tab_contents_active it is not marked active.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltab_4_contents() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            tab_4_contents = ctrl
            ctrl.ID = "tab_4_contents"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "tab_contents")
            CType(ctrl, IAttributeAccessor).SetAttribute("data-menuid", "Perio")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <div class=""TabPage"">" & vbCrLf & "                        Perio Chart" & vbCrLf & "                    </div>" & vbCrLf & "                "))
            Return ctrl
        End Function

        ''' <summary>
        ''' An empty floating div, 46% wide and 1px high, that takes horizontal space in the float
        ''' layout while showing nothing. The line break inside the style value is only whitespace
        ''' to CSS.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivDiagRadType() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divDiagRadType = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divDiagRadType"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px; margin-left: 5px; width: 46%;" & vbCrLf & "                                float: left; height: 1px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Its for attribute names opnDiagDentType. That list uses ClientIDMode.Static, so its
        ''' rendered id equals this name wherever the list is nested and the label stays linked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlLabel1() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            Label1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Label1"
            CType(ctrl, IAttributeAccessor).SetAttribute("for", "opnDiagDentType")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Patient Type"))
            Return ctrl
        End Function

        ''' <summary>
        ''' No items are added in this builder, so the list renders empty unless other code fills
        ''' it. AutoPostBack submits the form on every change of selection.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlopnDiagDentType() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            opnDiagDentType = ctrl
            ctrl.TemplateControl = Me
            ' ApplyStyleSheetSkin applies the theme skin before the ID and attributes below are
            ' set, so those later values override anything the skin sets for the same properties.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "opnDiagDentType"
            ctrl.ClientIDMode = ClientIDMode.Static
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                                    height: 29px;")
            ctrl.AutoPostBack = True
            Return ctrl
        End Function

        ''' <summary>
        ''' Hidden companion to opnDiagDentType with no initial value. It is posted with the form
        ''' alongside the list's own selection.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidopnDiagDentType() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidopnDiagDentType = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidopnDiagDentType"
            Return ctrl
        End Function

        ''' <summary>
        ''' With type set to button, the browser does not submit the form when this input is
        ''' clicked, and this builder attaches no server click handler.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDiagFav() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnDiagFav = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnDiagFav"
            ctrl.Value = "Show Fav List"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 20px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' Same class, margin and Draw caption as btnMark, with the attributes set in a different
        ''' order but rendering the same.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDaigMark() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnDaigMark = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnDaigMark"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 20px;")
            ctrl.Value = "Draw"
            Return ctrl
        End Function

        ''' <summary>
        ''' Starts empty, unlike hidFav, which starts as N, so the two hidden fields begin with
        ''' different values.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDiagFav() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidDiagFav = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidDiagFav"
            ctrl.Value = ""
            Return ctrl
        End Function

        ''' <summary>
        ''' Style identical to divDiagRadType: a floating, 46%-wide, 1px-high slot that holds only
        ''' whitespace.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivRadType() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            divRadType = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "divRadType"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px; margin-left: 5px; width: 46%;" & vbCrLf & "                                float: left; height: 1px;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            Return ctrl
        End Function

        ''' <summary>
        ''' Label for opnDentType, which, like opnDiagDentType, keeps a static client ID so this for
        ''' value resolves.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblopnDentType() As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            lblopnDentType = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "lblopnDentType"
            CType(ctrl, IAttributeAccessor).SetAttribute("for", "opnDentType")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Patient Type"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Built the same way as opnDiagDentType: themed, with a static client ID, a fixed 100 by
        ''' 29 px size, and a postback on every selection change.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlopnDentType() As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            opnDentType = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "opnDentType"
            ctrl.ClientIDMode = ClientIDMode.Static
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                                    height: 29px;")
            ctrl.AutoPostBack = True
            Return ctrl
        End Function

        ''' <summary>
        ''' AutoPostBack makes a click on this check box submit the form, yet display: none keeps it
        ''' off screen, so it can only be clicked through script or after other code reveals it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkSchemeOnly() As CheckBox
            Dim ctrl As CheckBox = New CheckBox()
            chkSchemeOnly = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "chkSchemeOnly"
            ctrl.AutoPostBack = True
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "display: none")
            Return ctrl
        End Function

        ''' <summary>
        ''' Same caption, class and margin as btnDiagFav, and likewise a non-submitting client
        ''' button.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtFav() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btFav = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btFav"
            ctrl.Value = "Show Fav List"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 20px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' Starts as "N" (all items, not favourites); LoadItems and btFav read it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidFav() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidFav = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidFav"
            ctrl.Value = "N"
            Return ctrl
        End Function

        ''' <summary>
        ''' The initial menu value ExmEntry matches tab_3_contents' data-menuid. If either one
        ''' changes alone, the stored menu and the tab marked active disagree on first load.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidActiveMenu() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidActiveMenu = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidActiveMenu"
            ctrl.Value = "ExmEntry"
            Return ctrl
        End Function

        ''' <summary>
        ''' Counterpart of hidopnDiagDentType for opnDentType, also starting without a value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidopnDentType() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidopnDentType = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidopnDentType"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnMark() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnMark = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnMark"
            ctrl.Value = "Draw"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 20px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' It renders hidden with display: none and an empty caption, so it neither shows nor has
        ''' visible text until code changes both.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnChkCreditLimit() As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnChkCreditLimit = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btnChkCreditLimit"
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 20px;" & vbCrLf & "                                    display: none;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidGISlno() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            hidGISlno = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "hidGISlno"
            ctrl.Value = ""
            Return ctrl
        End Function

        ''' <summary>
        ''' Takes the container to fill, like a template method, and adds one stored slice of 1324
        ''' characters starting at 174558, the offset where the exam tab's last slice ends (174248 +
        ''' 310).
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control98(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(174558, 1324, True))
        End Sub

        ''' <summary>
        ''' Literal for one table row. Five static strings and four bound strings render in the
        ''' order s0 b0 s1 b1 s2 b2 s3 b3 s4, which gives a TableData row whose first four cells
        ''' hold ToothNo, Surface, ICD_CODE and ICD_DESC. The last static string opens a fifth
        ''' nowrap cell without closing it, so the rest of the row must come from whatever follows
        ''' this literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control100() As DataBoundLiteralControl
            ' The constructor arguments are the slot counts, 5 static and 4 bound, so
            ' SetStaticString indices must stay within 0 to 4 and SetDataBoundString indices
            ' within 0 to 3.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(5, 4)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                        <tr class=""TableData"">" & vbCrLf & "                                            <td nowrap align=""center"">" & vbCrLf & "                                               ")
            ctrl.SetStaticString(1, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                ")
            ctrl.SetStaticString(2, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td >" & vbCrLf & "                                              " & vbCrLf & "                                                ")
            ctrl.SetStaticString(3, vbCrLf & "                                            </td>" & vbCrLf & "                                             <td >" & vbCrLf & "                                              " & vbCrLf & "                                                ")
            ctrl.SetStaticString(4, vbCrLf & "                                            </td>" & vbCrLf & "                                            <td nowrap>" & vbCrLf & "                                                " & vbCrLf & "                                                ")
            ' The bound strings are filled only when DataBinding runs, so the row's first four
            ' cells stay empty until the containing item is data-bound.
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control100
            Return ctrl
        End Function

        ''' <summary>
        ''' Reads four columns from the item's DataItem through late binding, so the data item must
        ''' accept a column name in its default indexer, as a DataRowView does. Convert.ToString
        ''' turns Nothing and DBNull into an empty string, so a missing value leaves a blank cell
        ''' instead of failing.
        ''' </summary>
        Public Sub __DataBind__control100(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepeaterItem
            Dim literal As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' BindingContainer must be a RepeaterItem. In any other container this cast throws
            ' InvalidCastException.
            item = CType(literal.BindingContainer, RepeaterItem)
            ' Bound slot 0 renders between static strings 0 and 1, which places ToothNo in the
            ' first, centred cell.
            literal.SetDataBoundString(0, Convert.ToString(item.DataItem("ToothNo"), CultureInfo.CurrentCulture))
            literal.SetDataBoundString(1, Convert.ToString(item.DataItem("Surface"), CultureInfo.CurrentCulture))
            literal.SetDataBoundString(2, Convert.ToString(item.DataItem("ICD_CODE"), CultureInfo.CurrentCulture))
            literal.SetDataBoundString(3, Convert.ToString(item.DataItem("ICD_DESC"), CultureInfo.CurrentCulture))
        End Sub

        ''' <summary>
        ''' Option values are strings: Principal is 1 and Secondary is 2, and cmbLevel posts that
        ''' string, not the caption.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control102() As ListItem
            Dim ctrl As ListItem = New ListItem()
            ctrl.Value = "1"
            ctrl.Text = "Principal"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control103() As ListItem
            Dim ctrl As ListItem = New ListItem()
            ctrl.Value = "2"
            ctrl.Text = "Secondary"
            Return ctrl
        End Function

        ''' <summary>
        ''' A level picker with two fixed options that is built again for every RepeaterItem. The
        ''' repeated ID stays unique on the page because each item is its own naming container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control101() As HtmlSelect
            Dim ctrl As HtmlSelect = New HtmlSelect()
            ctrl.TemplateControl = Me
            ctrl.Name = "cmbLevel"
            ctrl.ID = "cmbLevel"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Dim principalItem As ListItem = __BuildControl__control102()
            Dim secondaryItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(principalItem)
            secondaryItem = __BuildControl__control103()
            parser.AddParsedSubObject(secondaryItem)
            ' Mono's HtmlSelect drops its options on every DataBind unless they come from a DataSource.
            ctrl.DataSource = New ListItem() {principalItem, secondaryItem}
            ' On data binding the select clears its items and rebuilds them from DataSource,
            ' reading each ListItem's Text and Value properties, so binding reproduces the same
            ' two options. The options added above are what render when no binding happens.
            ctrl.DataTextField = "Text"
            ctrl.DataValueField = "Value"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control105() As ListItem
            Dim ctrl As ListItem = New ListItem()
            ctrl.Value = "1"
            ctrl.Text = "Provisional"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control106() As ListItem
            Dim ctrl As ListItem = New ListItem()
            ctrl.Value = "2"
            ctrl.Text = "Final"
            Return ctrl
        End Function

        ''' <summary>
        ''' Type picker built the same way as cmbLevel: Provisional is 1 and Final is 2, with the
        ''' same DataSource arrangement, so binding yields the same two options.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control104() As HtmlSelect
            Dim ctrl As HtmlSelect = New HtmlSelect()
            ctrl.TemplateControl = Me
            ctrl.Name = "cmbType"
            ctrl.ID = "cmbType"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Dim provisionalItem As ListItem = __BuildControl__control105()
            Dim finalItem As ListItem
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(provisionalItem)
            finalItem = __BuildControl__control106()
            parser.AddParsedSubObject(finalItem)
            ctrl.DataSource = New ListItem() {provisionalItem, finalItem}
            ctrl.DataTextField = "Text"
            ctrl.DataValueField = "Value"
            Return ctrl
        End Function

        ''' <summary>
        ''' Per-row hidden field for ICD_DESC, the column also shown in the row's fourth cell.
        ''' Unlike the page-level builders it sets no page field, since each RepeaterItem gets its
        ''' own copy.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control107() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtDiagnosis"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control107
            Return ctrl
        End Function

        ''' <summary>
        ''' Takes ICD_DESC from the item being bound. As with the row literal, the cast fails
        ''' outside a Repeater item, and a null or DBNull column gives an empty value.
        ''' </summary>
        Public Sub __DataBinding__control107(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepeaterItem
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("ICD_DESC"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden copy of ICD_CODE, so the code is posted with the form even though the visible
        ''' cell is plain text.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control108() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtICD"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control108
            Return ctrl
        End Function

        Public Sub __DataBinding__control108(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepeaterItem
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("ICD_CODE"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden copy of ICD_LEVEL. cmbLevel uses the values 1 and 2, so this value matches one of
        ''' its options only if the column converts to those same strings.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control109() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtLevel"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control109
            Return ctrl
        End Function

        Public Sub __DataBinding__control109(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepeaterItem
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(hidden.BindingContainer, RepeaterItem)
            hidden.Value = Convert.ToString(item.DataItem("ICD_LEVEL"), CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>
        ''' Hidden copy of ICD_TYPE, placed alongside cmbType, whose options use the values 1 and 2.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control110() As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            ctrl.ID = "txtType"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control110
            Return ctrl
        End Function

        Public Sub __DataBinding__control110(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepeaterItem
            Dim hidden As HtmlInputHidden = CType(sender, HtmlInputHidden)
            item = CType(hidden.BindingContainer, RepeaterItem)
            ' CurrentCulture decides how non-string columns are formatted. For example, a numeric
            ' 1.5 becomes "1,5" under a culture that uses a comma as the decimal separator, so the
            ' posted value depends on the request's culture.
            hidden.Value = Convert.ToString(item.DataItem("ICD_TYPE"), CultureInfo.CurrentCulture)
        End Sub

    End Class
End Namespace
