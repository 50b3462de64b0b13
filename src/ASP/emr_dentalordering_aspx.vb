' Builds the dental ordering page's server control tree on every request. ProcessRequest runs the
' page lifecycle, whose FrameworkInitialize points the page at the shared string resource and then
' calls __BuildControlTree, which emits the doctype, a head and the form. The form builder calls
' one builder per server control in markup order. Each builder creates its control, stores it in
' the inherited member of the same name, sets its ID and attributes and returns it, and the caller
' appends it with AddParsedSubObject between literal text blocks. The two UpdatePanels get their
' children through template callbacks that run only when each panel instantiates its template, and
' UpdatePanel7 also gets an async postback trigger.
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class emr_dentalordering_aspx
        Inherits Global.EMR_DentalOrdering

        ''' <summary>
        ''' Shared across every request for this page type. FrameworkInitialize points each
        ''' instance at it. Nothing fills it (the constructor reads no resource), so it stays
        ''' Nothing and, under Mono, the resource-based literals add no markup.
        ''' </summary>
        Private Shared __stringResource As Object

        ''' <summary>
        ''' Shared by all instances. It is handed to AddWrappedFileDependencies so the page is
        ''' rebuilt when a listed file changes. The constructor lists no files, so it stays Nothing.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            ' Gives the page its location inside the application, which the framework uses as the
            ' base for template-relative paths such as TemplateSourceDirectory.
            Me.AppRelativeVirtualPath = "~/EMR/DentalOrdering.aspx"
        End Sub

        ''' <summary>
        ''' Every @Page directive says AutoEventWireup="false": handlers are wired by Handles only,
        ''' never also by their Page_* names.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                ' With False, a method named Page_Load that has no Handles clause is never called.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Built from UpdatePanel6's template callback, so Me.Button4 stays Nothing until that
        ''' panel has instantiated its content.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlButton4() As HtmlInputButton
            Dim button4Ctrl As HtmlInputButton = New HtmlInputButton()
            Me.Button4 = button4Ctrl
            ' Set explicitly because the button is created inside a template callback rather than
            ' added straight under the page.
            button4Ctrl.TemplateControl = Me
            ' Rendering type="button" means a click does not submit the form by itself.
            CType(button4Ctrl, IAttributeAccessor).SetAttribute("type", "button")
            button4Ctrl.ID = "Button4"
            button4Ctrl.Value = "Show Fav List"
            CType(button4Ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ' Inline display: none hides the button on first render, whatever the NewButton class
            ' would show.
            CType(button4Ctrl, IAttributeAccessor).SetAttribute("style", "display: none;")
            Return button4Ctrl
        End Function

        ''' <summary>
        ''' Template body of UpdatePanel6, run each time the panel instantiates its ContentTemplate,
        ''' with __ctrl as the panel's content container. All controls added here become siblings
        ''' under that container, even those that sit inside the literal div tags in the HTML. So
        ''' FindControl on the panel's content reaches them, but no server-side div owns them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control97(ByVal __ctrl As Control)
            Dim diagRadTypeDiv As HtmlGenericControl
            Dim surfaceHidden, coordsHidden, pdCodeHidden, toothSlNoHidden, countHidden As HtmlInputHidden
            Dim button4Ctrl As HtmlInputButton
            Dim codLabel As HtmlGenericControl
            Dim dentTypeList As DropDownList
            Dim dentTypeHidden As HtmlInputHidden
            Dim favButton, markButton As HtmlInputButton
            Dim favHidden As HtmlInputHidden
            Dim itemRepeater As Repeater
            Dim toothNoHidden As HtmlInputHidden
            Dim parser As IParserAccessor = __ctrl
            ' Literal whitespace is kept as LiteralControl objects, so it counts as children in
            ' Controls and shifts any index-based access.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            diagRadTypeDiv = Me.__BuildControldivDiagRadType()
            parser.AddParsedSubObject(diagRadTypeDiv)
            ' This literal opens the DaigmainRight div, and the literal before favHidden closes
            ' it. Together they wrap the label, dropdown, hidden field and two buttons in the
            ' rendered HTML only.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            <div id=""DaigmainRight"" style=""margin-top: 2px; margin-left: 5px; width: 46%; float: right;" & vbCrLf & "                                height: 32px; text-align: right; margin-right: 18px;"">" & vbCrLf & "                                "))
            codLabel = Me.__BuildControlLabel1()
            parser.AddParsedSubObject(codLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            dentTypeList = Me.__BuildControlopnDiagDentType()
            parser.AddParsedSubObject(dentTypeList)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            dentTypeHidden = Me.__BuildControlhidopnDiagDentType()
            parser.AddParsedSubObject(dentTypeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           " & vbCrLf & "                                 "))
            favButton = Me.__BuildControlbtnDiagFav()
            parser.AddParsedSubObject(favButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
            markButton = Me.__BuildControlbtnDaigMark()
            parser.AddParsedSubObject(markButton)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            " & vbCrLf & "                                "))
            favHidden = Me.__BuildControlhidDiagFav()
            parser.AddParsedSubObject(favHidden)
            ' This one literal closes DaigmainRight and opens DaigmainContent and
            ' DaigGridContainer. The repeater is added next, and the following literal closes both
            ' divs.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </div>" & vbCrLf & "                            <div id=""DaigmainContent"">" & vbCrLf & "                                <div id=""DaigGridContainer"">" & vbCrLf & "                                      "))
            itemRepeater = Me.__BuildControlrptItemSelection()
            parser.AddParsedSubObject(itemRepeater)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </div>" & vbCrLf & "                            </div>" & vbCrLf & "                            "))
            ' Five hidden inputs follow in a fixed order. Their values travel with any postback of
            ' the form, including async postbacks from this panel, because they render as ordinary
            ' form fields.
            toothNoHidden = Me.__BuildControlhidDiagToothNo()
            parser.AddParsedSubObject(toothNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               "))
            surfaceHidden = Me.__BuildControlhidDiagSurface()
            parser.AddParsedSubObject(surfaceHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                              "))
            coordsHidden = Me.__BuildControlhidDiagCoords()
            parser.AddParsedSubObject(coordsHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                               "))
            pdCodeHidden = Me.__BuildControlhidDiagPdCode()
            parser.AddParsedSubObject(pdCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            toothSlNoHidden = Me.__BuildControlhidDiagToothSlNo()
            parser.AddParsedSubObject(toothSlNoHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            countHidden = Me.__BuildControlhidDiagCount()
            parser.AddParsedSubObject(countHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            "))
            ' Added last inside the template, so it renders after every hidden field of this
            ' panel.
            button4Ctrl = Me.__BuildControlButton4()
            parser.AddParsedSubObject(button4Ctrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel6() As UpdatePanel
            Dim panel As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel6 = panel
            ' CompiledTemplateBuilder defers __BuildControl__control97 until the panel
            ' instantiates its ContentTemplate, so every field that callback assigns is still
            ' Nothing before then.
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control97))
            panel.ID = "UpdatePanel6"
            ' In Conditional mode with no explicit triggers, this panel re-renders on an async
            ' postback only when a control inside it causes the postback or server code calls
            ' Update().
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            Return panel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDiagDentType() As Button
            Dim dentTypeButton As Button = New Button()
            Me.btnDiagDentType = dentTypeButton
            ' Applies the page theme's stylesheet skin, if one is set, before the explicit
            ' properties below, so those properties take precedence over the skin.
            dentTypeButton.ApplyStyleSheetSkin(Me)
            dentTypeButton.ID = "btnDiagDentType"
            dentTypeButton.CssClass = "NewButton"
            ' No Text or UseSubmitBehavior is set, so this renders as a hidden, empty-valued
            ' submit button.
            CType(dentTypeButton, IAttributeAccessor).SetAttribute("Style", "margin-right: 40px;" & vbCrLf & "                        display: none;")
            Return dentTypeButton
        End Function

        ''' <summary>
        ''' The image renders without a src attribute. Its content comes from whatever later sets
        ''' it, with the white background showing until then.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlimgDiagnosis() As HtmlImage
            Dim diagnosisImage As HtmlImage = New HtmlImage()
            Me.imgDiagnosis = diagnosisImage
            CType(diagnosisImage, IAttributeAccessor).SetAttribute("class", "ImgEditor")
            CType(diagnosisImage, IAttributeAccessor).SetAttribute("style", "width: 100%; height: 100%; background-color: white;" & vbCrLf & "                            z-index: 24;")
            diagnosisImage.ID = "imgDiagnosis"
            CType(diagnosisImage, IAttributeAccessor).SetAttribute("data-url", "")
            CType(diagnosisImage, IAttributeAccessor).SetAttribute("data-tool", "DentPen")
            ' Binds clickable regions to the <map name="DentalMap"> written as literal text after
            ' this image. As rendered here, that map contains no areas.
            CType(diagnosisImage, IAttributeAccessor).SetAttribute("usemap", "#DentalMap")
            Return diagnosisImage
        End Function

        ''' <summary>
        ''' The empty Value is posted back as an empty string until the client changes it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDiagCoords() As HtmlInputHidden
            Dim coordsHidden As HtmlInputHidden = New HtmlInputHidden()
            Me.txtDiagCoords = coordsHidden
            CType(coordsHidden, IAttributeAccessor).SetAttribute("type", "hidden")
            coordsHidden.ID = "txtDiagCoords"
            coordsHidden.Value = ""
            Return coordsHidden
        End Function

        ''' <summary>
        ''' Same pattern as txtDiagCoords: a hidden field whose empty starting value round-trips on
        ''' every postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhidImgDiagnosis() As HtmlInputHidden
            Dim imageHidden As HtmlInputHidden = New HtmlInputHidden()
            Me.hidImgDiagnosis = imageHidden
            CType(imageHidden, IAttributeAccessor).SetAttribute("type", "hidden")
            imageHidden.ID = "hidImgDiagnosis"
            imageHidden.Value = ""
            Return imageHidden
        End Function

        ''' <summary>
        ''' The caller adds this div inside divPreviousDentalDiagnosis, so it belongs to
        ''' UpdatePanel7's template.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivDiagnosisSummary() As HtmlGenericControl
            Dim summaryDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divDiagnosisSummary = summaryDiv
            summaryDiv.ID = "divDiagnosisSummary"
            CType(summaryDiv, IAttributeAccessor).SetAttribute("style", "padding: 10px;")
            ' With Visible False the div is not rendered at all, not merely hidden, so no client
            ' script can find it until server code sets Visible True and UpdatePanel7 re-renders.
            summaryDiv.Visible = False
            Dim parser As IParserAccessor = summaryDiv
            parser.AddParsedSubObject(New LiteralControl("                                       " & vbCrLf & "                                   "))
            Return summaryDiv
        End Function

        ''' <summary>
        ''' No Value is assigned, so the field starts empty and takes whatever the browser posts
        ''' back.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnPreviousDiagCounter() As HtmlInputHidden
            Dim counterHidden As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnPreviousDiagCounter = counterHidden
            CType(counterHidden, IAttributeAccessor).SetAttribute("type", "hidden")
            counterHidden.ID = "hdnPreviousDiagCounter"
            Return counterHidden
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControldivPreviousDentalDiagnosis() As HtmlGenericControl
            Dim previousDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divPreviousDentalDiagnosis = previousDiv
            ' Set because this div is built from UpdatePanel7's template callback and not directly
            ' under the page.
            previousDiv.TemplateControl = Me
            previousDiv.ID = "divPreviousDentalDiagnosis"
            CType(previousDiv, IAttributeAccessor).SetAttribute("class", "TSDashBoard  LGBorder LGShadow")
            previousDiv.Visible = True
            CType(previousDiv, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-bottom: 5%; margin-top:10%;")
            Dim summaryDiv As HtmlGenericControl
            Dim counterHidden As HtmlInputHidden
            Dim parser As IParserAccessor = previousDiv
            ' The arguments are an offset and a length into the shared string resource, plus an
            ' ASCII-only flag. The block therefore spans 414 characters starting at 176461, ending
            ' at 176875, the offset used next in tab_5_contents.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(176461, 414, True))
            summaryDiv = Me.__BuildControldivDiagnosisSummary()
            parser.AddParsedSubObject(summaryDiv)
            parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                               </div>" & vbCrLf & "                               "))
            counterHidden = Me.__BuildControlhdnPreviousDiagCounter()
            parser.AddParsedSubObject(counterHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
            Return previousDiv
        End Function

        ''' <summary>
        ''' Template body of UpdatePanel7. Its only server child is divPreviousDentalDiagnosis, so a
        ''' conditional refresh of that panel re-renders the previous-diagnosis block, its summary
        ''' div and the counter field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control132(ByVal __ctrl As Control)
            Dim previousDiv As HtmlGenericControl
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
            previousDiv = Me.__BuildControldivPreviousDentalDiagnosis()
            parser.AddParsedSubObject(previousDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control134() As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            ' The ScriptManager resolves this ID when the panel initialises. If no control with
            ' this ID exists, or it has no ServerClick event, an InvalidOperationException is
            ' thrown.
            trigger.ControlID = "btnLoadPreviousData"
            ' ServerClick is an event of the HTML server buttons, so the trigger fires on an HTML
            ' server button's click, not a Web Forms Button's Click.
            trigger.EventName = "ServerClick"
            Return trigger
        End Function

        ''' <summary>
        ''' Fills the panel's Triggers collection in place. It runs after the ContentTemplate is set
        ''' and before the panel is returned to the caller.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control133(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim trigger As AsyncPostBackTrigger = Me.__BuildControl__control134()
            __ctrl.Add(trigger)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel7() As UpdatePanel
            Dim panel As UpdatePanel = New UpdatePanel()
            Me.UpdatePanel7 = panel
            panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control132))
            panel.ID = "UpdatePanel7"
            panel.UpdateMode = UpdatePanelUpdateMode.Conditional
            ' Because of this trigger, a ServerClick on btnLoadPreviousData refreshes UpdatePanel7
            ' asynchronously instead of causing a full page postback, whether or not the button
            ' sits inside the panel.
            Me.__BuildControl__control133(panel.Triggers)
            Return panel
        End Function

        ''' <summary>
        ''' Tab body reached from the Diagnosis header's data-content value. It holds UpdatePanel6,
        ''' the dental-type button, the annotated image with its hidden fields and UpdatePanel7.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltab_5_contents() As HtmlGenericControl
            Dim tabDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.tab_5_contents = tabDiv
            tabDiv.ID = "tab_5_contents"
            CType(tabDiv, IAttributeAccessor).SetAttribute("class", "tab_contents")
            CType(tabDiv, IAttributeAccessor).SetAttribute("data-menuid", "Order")
            CType(tabDiv, IAttributeAccessor).SetAttribute("style", "overflow-y: scroll; overflow-x: hidden;")
            Dim diagPanel As UpdatePanel
            Dim dentTypeButton As Button
            Dim diagnosisImage As HtmlImage
            Dim coordsHidden, imageHidden As HtmlInputHidden
            Dim previousPanel As UpdatePanel
            Dim parser As IParserAccessor = tabDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            diagPanel = Me.__BuildControlUpdatePanel6()
            parser.AddParsedSubObject(diagPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            dentTypeButton = Me.__BuildControlbtnDiagDentType()
            parser.AddParsedSubObject(dentTypeButton)
            ' A 367-character block starting at offset 176875 sits between the button and the
            ' image.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(176875, 367, True))
            diagnosisImage = Me.__BuildControlimgDiagnosis()
            parser.AddParsedSubObject(diagnosisImage)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        <map name=""DentalMap"">" & vbCrLf & "                        </map>" & vbCrLf & "                        " & vbCrLf & "                        "))
            coordsHidden = Me.__BuildControltxtDiagCoords()
            parser.AddParsedSubObject(coordsHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                         "))
            imageHidden = Me.__BuildControlhidImgDiagnosis()
            parser.AddParsedSubObject(imageHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    </div>" & vbCrLf & "                   " & vbCrLf & "            "))
            ' UpdatePanel7 is appended after the literal that closes a div, so in the HTML it sits
            ' outside that div but still inside tab_5_contents.
            previousPanel = Me.__BuildControlUpdatePanel7()
            parser.AddParsedSubObject(previousPanel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                  " & vbCrLf & "                "))
            Return tabDiv
        End Function

        ''' <summary>
        ''' Holds no value on first render. Anything it carries must be set on a later request or by
        ''' the browser before a postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnDecimalVal() As HtmlInputHidden
            Dim decimalHidden As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnDecimalVal = decimalHidden
            CType(decimalHidden, IAttributeAccessor).SetAttribute("type", "hidden")
            decimalHidden.ID = "hdnDecimalVal"
            Return decimalHidden
        End Function

        ''' <summary>
        ''' A server-side &lt;label&gt; element with fixed caption text. The amount itself lives in
        ''' lblMaxCreditLimit, added right after it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcapMaxcreditLimit() As HtmlGenericControl
            Dim captionLabel As HtmlGenericControl = New HtmlGenericControl("label")
            Me.capMaxcreditLimit = captionLabel
            captionLabel.ID = "capMaxcreditLimit"
            Dim parser As IParserAccessor = captionLabel
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    Maximum Credit Limit :"))
            Return captionLabel
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControllblMaxCreditLimit() As Label
            Dim limitLabel As Label = New Label()
            Me.lblMaxCreditLimit = limitLabel
            limitLabel.ApplyStyleSheetSkin(Me)
            limitLabel.ID = "lblMaxCreditLimit"
            CType(limitLabel, IAttributeAccessor).SetAttribute("Style", "font-weight: bold")
            Dim parser As IParserAccessor = limitLabel
            ' Label turns a lone literal child into its Text, so Text starts as "0.00". Any
            ' assignment to Text later replaces it.
            parser.AddParsedSubObject(New LiteralControl("0.00"))
            Return limitLabel
        End Function

        ''' <summary>
        ''' A server Button skinned like btnDiagDentType, but visible and labelled.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnDummySave() As Button
            Dim saveButton As Button = New Button()
            Me.btnDummySave = saveButton
            saveButton.ApplyStyleSheetSkin(Me)
            saveButton.ID = "btnDummySave"
            saveButton.CssClass = "NewButton"
            saveButton.Text = "Save [Alt+S]"
            CType(saveButton, IAttributeAccessor).SetAttribute("Style", "margin-right: 40px")
            ' With UseSubmitBehavior False the button renders as type="button" and posts back
            ' through the __doPostBack client script, so pressing Enter in the form does not
            ' trigger it.
            saveButton.UseSubmitBehavior = False
            Return saveButton
        End Function

        ''' <summary>
        ''' Starts holding only whitespace. Any message text must be added at run time.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCptAlertmsg() As HtmlGenericControl
            Dim alertParagraph As HtmlGenericControl = New HtmlGenericControl("p")
            Me.CptAlertmsg = alertParagraph
            alertParagraph.ID = "CptAlertmsg"
            CType(alertParagraph, IAttributeAccessor).SetAttribute("style", "text-align: left;")
            Dim parser As IParserAccessor = alertParagraph
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        "))
            Return alertParagraph
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim pageHead As HtmlHead = New HtmlHead("head")
            Dim parser As IParserAccessor = pageHead
            ' These link and script tags are plain text, so the browser resolves their relative
            ' paths against the request URL; no server-side URL resolution applies to them.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <link href=""../../css/styles.css?version=2"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""../../css/dentalordering.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""css/Emr.css?v=5.9"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""../../Content/styles.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""../../App_Themes/Omega/css/calendar.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & vbCrLf & "    " & vbCrLf & "    <link href=""library/owlcarousel/owl.carousel.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""https://cdnjs.cloudflare.com/ajax/libs/jqueryui/1.12.1/themes/base/jquery-ui.min.css""" & vbCrLf & "        rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""library/JCrop/css/jquery.Jcrop.min.css"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <link href=""css/DentalLabelImage.css?v=1.188"" rel=""stylesheet"" type=""text/css"" />" & vbCrLf & "    <script type=""text/javascript"" src=""js/toothdetail.js?version=1""></script>" & vbCrLf))
            Return pageHead
        End Function

        ''' <summary>
        ''' Built first inside the form, which is required: the UpdatePanels and UpdateProgress
        ''' throw if the ScriptManager does not come before them in the tree.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim scriptManagerCtrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = scriptManagerCtrl
            scriptManagerCtrl.ID = "ScriptManager1"
            ' Exposes the page's public Shared methods that carry the WebMethod attribute to
            ' client script through the PageMethods proxy.
            scriptManagerCtrl.EnablePageMethods = True
            scriptManagerCtrl.ScriptMode = ScriptMode.Release
            ' Without partial rendering, both UpdatePanels would fall back to full-page postbacks.
            scriptManagerCtrl.EnablePartialRendering = True
            Return scriptManagerCtrl
        End Function

        ''' <summary>
        ''' ProgressTemplate of updateProgress1: a static overlay with the loading image.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div style=""position: fixed; z-index: 999; height: 100%; width: 100%; background: rgba( 255, 255, 255, 0.5 );" & vbCrLf & "                margin: 0 auto; text-align: center;"">" & vbCrLf & "                <span style=""height: 200%; vertical-align: middle; text-align: center; color: #6f6666;"">" & vbCrLf & "                    <br />" & vbCrLf & "                    <img src=""../../App_Themes/Omega/images/Loading.gif"" style=""vertical-align: middle;" & vbCrLf & "                        text-align: center;"" />" & vbCrLf & "                </span>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateProgress1() As UpdateProgress
            ' No AssociatedUpdatePanelID is set, so the overlay appears for an async postback from
            ' any UpdatePanel on the page.
            Dim progressCtrl As UpdateProgress = New UpdateProgress()
            Me.updateProgress1 = progressCtrl
            ' Once shown, the template's fixed, full-viewport div with z-index 999 sits over the
            ' page and takes all clicks until the async postback finishes.
            progressCtrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            progressCtrl.ID = "updateProgress1"
            Return progressCtrl
        End Function

        ''' <summary>
        ''' Tab header. Each header's data-content names the tab body whose data-menuid is the
        ''' header's ID (ExmEntry tab_3, Exam tab_2, Order tab_1, Perio tab_4, Diagnosis tab_5).
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlExmEntry() As HtmlGenericControl
            ' Starts with the "opened" class yet carries inline display: none, so it is hidden on
            ' first render.
            Dim exmEntryDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.ExmEntry = exmEntryDiv
            CType(exmEntryDiv, IAttributeAccessor).SetAttribute("class", "exam opened linked")
            CType(exmEntryDiv, IAttributeAccessor).SetAttribute("data-content", "tab_3_contents")
            CType(exmEntryDiv, IAttributeAccessor).SetAttribute("data-toggle", "tab")
            CType(exmEntryDiv, IAttributeAccessor).SetAttribute("data-target", "exam")
            exmEntryDiv.ID = "ExmEntry"
            CType(exmEntryDiv, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = exmEntryDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Exam" & vbCrLf & "                    "))
            Return exmEntryDiv
        End Function

        ''' <summary>
        ''' Has neither "opened" nor "closed" in its class list, unlike the other headers.
        ''' data-content points it at tab_2_contents.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlExam() As HtmlGenericControl
            Dim examDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.Exam = examDiv
            CType(examDiv, IAttributeAccessor).SetAttribute("class", "exam linked")
            CType(examDiv, IAttributeAccessor).SetAttribute("data-content", "tab_2_contents")
            CType(examDiv, IAttributeAccessor).SetAttribute("data-toggle", "tab")
            CType(examDiv, IAttributeAccessor).SetAttribute("data-target", "exam")
            examDiv.ID = "Exam"
            Dim parser As IParserAccessor = examDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Dental Exam" & vbCrLf & "                    "))
            Return examDiv
        End Function

        ''' <summary>
        ''' Starts "closed" and points at tab_1_contents.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlOrder() As HtmlGenericControl
            Dim orderDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.Order = orderDiv
            CType(orderDiv, IAttributeAccessor).SetAttribute("class", "exam closed linked")
            CType(orderDiv, IAttributeAccessor).SetAttribute("data-content", "tab_1_contents")
            CType(orderDiv, IAttributeAccessor).SetAttribute("data-toggle", "tab")
            CType(orderDiv, IAttributeAccessor).SetAttribute("data-target", "exam")
            orderDiv.ID = "Order"
            Dim parser As IParserAccessor = orderDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Dental Order" & vbCrLf & "                    "))
            Return orderDiv
        End Function

        ''' <summary>
        ''' Starts "closed" and points at tab_4_contents.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPerio() As HtmlGenericControl
            Dim perioDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.Perio = perioDiv
            CType(perioDiv, IAttributeAccessor).SetAttribute("class", "exam closed linked")
            CType(perioDiv, IAttributeAccessor).SetAttribute("data-content", "tab_4_contents")
            CType(perioDiv, IAttributeAccessor).SetAttribute("data-toggle", "tab")
            CType(perioDiv, IAttributeAccessor).SetAttribute("data-target", "exam")
            perioDiv.ID = "Perio"
            Dim parser As IParserAccessor = perioDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Perio Chart" & vbCrLf & "                    "))
            Return perioDiv
        End Function

        ''' <summary>
        ''' Starts "closed" and points at tab_5_contents, which this page builds with the diagnosis
        ''' image and both UpdatePanels.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlDiagnosis() As HtmlGenericControl
            Dim diagnosisDiv As HtmlGenericControl = New HtmlGenericControl("div")
            Me.Diagnosis = diagnosisDiv
            diagnosisDiv.ID = "Diagnosis"
            CType(diagnosisDiv, IAttributeAccessor).SetAttribute("class", "exam closed linked")
            CType(diagnosisDiv, IAttributeAccessor).SetAttribute("data-content", "tab_5_contents")
            CType(diagnosisDiv, IAttributeAccessor).SetAttribute("data-toggle", "tab")
            CType(diagnosisDiv, IAttributeAccessor).SetAttribute("data-target", "exam")
            Dim parser As IParserAccessor = diagnosisDiv
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Diagnosis" & vbCrLf & "                    "))
            Return diagnosisDiv
        End Function

        ''' <summary>
        ''' Builds the single server form in render order: ScriptManager, progress overlay, five tab
        ''' headers, five tab bodies, then the credit-limit, save and alert section. Each
        ''' resource-based block is interleaved between them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim pageForm As HtmlForm = New HtmlForm()
            Me.form1 = pageForm
            pageForm.ID = "form1"
            Dim scriptManagerCtrl As ScriptManager
            Dim tab3Div, tab4Div, tab5Div As HtmlGenericControl
            Dim decimalHidden As HtmlInputHidden
            Dim captionLabel As HtmlGenericControl
            Dim limitLabel As Label
            Dim saveButton As Button
            Dim alertParagraph As HtmlGenericControl
            Dim progressCtrl As UpdateProgress
            Dim exmEntryDiv, examDiv, orderDiv, perioDiv, diagnosisDiv, tab1Div, tab2Div As HtmlGenericControl
            Dim parser As IParserAccessor = pageForm
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            scriptManagerCtrl = Me.__BuildControlScriptManager1()
            parser.AddParsedSubObject(scriptManagerCtrl)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            progressCtrl = Me.__BuildControlupdateProgress1()
            parser.AddParsedSubObject(progressCtrl)
            ' Resource blocks are contiguous: 177242 + 779 = 178021, 178021 + 6203 = 184224,
            ' 184224 + 306 = 184530, 184530 + 386 = 184916, matching the next offsets. Changing
            ' one length without shifting the later offsets would misalign every block after it.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(177242, 779, True))
            exmEntryDiv = Me.__BuildControlExmEntry()
            parser.AddParsedSubObject(exmEntryDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            examDiv = Me.__BuildControlExam()
            parser.AddParsedSubObject(examDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            orderDiv = Me.__BuildControlOrder()
            parser.AddParsedSubObject(orderDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    "))
            perioDiv = Me.__BuildControlPerio()
            parser.AddParsedSubObject(perioDiv)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                     "))
            diagnosisDiv = Me.__BuildControlDiagnosis()
            parser.AddParsedSubObject(diagnosisDiv)
            ' Closes the header list and its container, then opens tab_contents_container, so all
            ' five tab bodies render inside it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                </ul>" & vbCrLf & "            </div>" & vbCrLf & "            <div class=""tab_contents_container"">" & vbCrLf & "                "))
            tab1Div = Me.__BuildControltab_1_contents()
            parser.AddParsedSubObject(tab1Div)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            tab2Div = Me.__BuildControltab_2_contents()
            parser.AddParsedSubObject(tab2Div)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            tab3Div = Me.__BuildControltab_3_contents()
            parser.AddParsedSubObject(tab3Div)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            tab4Div = Me.__BuildControltab_4_contents()
            parser.AddParsedSubObject(tab4Div)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "                "))
            tab5Div = Me.__BuildControltab_5_contents()
            parser.AddParsedSubObject(tab5Div)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            </div>" & vbCrLf & "        </div>" & vbCrLf & "        </div>" & vbCrLf & "        <div id=""divDentMenu"">" & vbCrLf & "        </div>" & vbCrLf & "        " & vbCrLf & "        " & vbCrLf & "        "))
            decimalHidden = Me.__BuildControlhdnDecimalVal()
            parser.AddParsedSubObject(decimalHidden)
            ' The largest block, 6203 characters from offset 178021, lies between the hidden
            ' decimal field and the credit-limit caption.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(178021, 6203, True))
            captionLabel = Me.__BuildControlcapMaxcreditLimit()
            parser.AddParsedSubObject(captionLabel)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            limitLabel = Me.__BuildControllblMaxCreditLimit()
            parser.AddParsedSubObject(limitLabel)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184224, 306, True))
            saveButton = Me.__BuildControlbtnDummySave()
            parser.AddParsedSubObject(saveButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184530, 386, True))
            alertParagraph = Me.__BuildControlCptAlertmsg()
            parser.AddParsedSubObject(alertParagraph)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(184916, 538, True))
            Return pageForm
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As emr_dentalordering_aspx)
            ' Runs before any control is created, so culture-sensitive work during the build uses
            ' the culture this sets.
            Me.InitializeCulture()
            Dim pageHead As HtmlHead
            Dim pageForm As HtmlForm
            Dim parser As IParserAccessor = __ctrl
            ' The doctype and the opening html tag are plain literals. Only head and form below
            ' are server controls, so Page.Header refers to the head built next.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            pageHead = Me.__BuildControl__control2()
            parser.AddParsedSubObject(pageHead)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            pageForm = Me.__BuildControlform1()
            parser.AddParsedSubObject(pageForm)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' Must run before the tree is built, because every resource-based literal reads from
            ' the pointer set here. Offset 0 means block offsets count from the start of the
            ' resource.
            Me.SetStringResourcePointer(emr_dentalordering_aspx.__stringResource, 0)
            Me.__BuildControlTree(Me)
            ' Runs after the tree is built and takes the shared list. While that list is Nothing,
            ' no file dependency is added.
            Me.AddWrappedFileDependencies(emr_dentalordering_aspx.__fileDependencies)
        End Sub

        ''' <summary>
        ''' Returns the same fixed constant for every instance, so all instances of this page type
        ''' report one hash.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1699954773
        End Function

        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            ' Hands the request to the base Page. Its lifecycle calls FrameworkInitialize, and
            ' with it the whole control-tree build, once per request.
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
