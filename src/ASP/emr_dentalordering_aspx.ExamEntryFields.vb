Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    '''<summary>
    '''__BuildControlExamChrtContent control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlExamChrtContent() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __parser As Global.System.Web.UI.IParserAccessor

        ' The container is created as a plain div. HtmlGenericControl renders whatever tag name it
        ' is given, so changing this string changes the emitted element without changing any
        ' server-side type.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")

        ' The page field is pointed at this instance before any child is added, so the field and
        ' the rendered element are one object, and anything page code later sets on
        ' ExamChrtContent shows up in this div's output.
        Me.ExamChrtContent = __ctrl

        __ctrl.ID = "ExamChrtContent"

        ' The inline style is set to the empty string, so the container carries no inline rules of
        ' its own; spacing and size come from its children and from page stylesheets.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "")

        ' Children are added through IParserAccessor.AddParsedSubObject, which appends each one to
        ' the div's Controls collection. The order of the calls below is the order in which the
        ' pieces appear in the HTML, so reordering them moves content on the page.
        __parser = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        ' The first child is a literal that the page reads from its resource by the offset, length
        ' and flag given here. The text lives in that resource and not in this method, so the
        ' three arguments have to stay together.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(138376, 305, True))

        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' The TxtTreatmentplan builder creates and registers its own text area and hands back the
        ' instance, which is then appended here. The local's declared type has to match the
        ' builder's return type, HtmlTextArea.
        __ctrl1 = Me.__BuildControlTxtTreatmentplan

        __parser.AddParsedSubObject(__ctrl1)

        ' A second resource-based literal sits between the two text areas, so whatever static text
        ' separates them is edited through that resource, not here.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(138681, 389, True))

        Dim __ctrl2 As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' As with the first text area, the builder both sets its page field and returns the
        ' control, so only the append below is done in this method.
        __ctrl2 = Me.__BuildControltxtPreviousTreatmentPlan

        __parser.AddParsedSubObject(__ctrl2)

        ' This literal carries a closing div tag as plain text. Literal text is not turned into
        ' controls, so the server never checks that this tag matches an opening tag. Moving or
        ' removing it changes the nesting the browser sees while the server's control tree stays
        ' exactly the same.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("                           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrl3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' From here four region divs are appended one after another, each built by its own builder
        ' and separated only by literals that hold line breaks and spaces.
        __ctrl3 = Me.__BuildControldivUpperBuccalRgt

        __parser.AddParsedSubObject(__ctrl3)

        ' This whitespace-only literal (CR, LF and indentation) keeps the HTML source readable
        ' between the first two region divs.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrl4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' The second region div follows the first directly, with only the whitespace literal
        ' between them in the output.
        __ctrl4 = Me.__BuildControldivLowerBuccalRgt

        __parser.AddParsedSubObject(__ctrl4)

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrl5 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' The third region div is appended in the same way. Its builder returns an
        ' HtmlGenericControl, matching the declared local.
        __ctrl5 = Me.__BuildControldivUpperpalatalRgt

        __parser.AddParsedSubObject(__ctrl5)

        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrl6 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' The fourth region div is the last of the group before the UpdatePanel.
        __ctrl6 = Me.__BuildControldivUpperLingualRgt

        __parser.AddParsedSubObject(__ctrl6)

        ' This longer whitespace literal holds several CR LF pairs with indentation and no tags,
        ' so it adds only blank source lines.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                             " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        Dim __ctrl7 As Global.System.Web.UI.UpdatePanel

        ' The UpdatePanel is appended after all four region divs, so its markup comes after them
        ' in the document. Anything it refreshes during a partial postback stays in this position
        ' in the tree.
        __ctrl7 = Me.__BuildControlUpdatePanel4

        __parser.AddParsedSubObject(__ctrl7)

        ' The trailing whitespace literal closes out the child list. Nothing else is added after
        ' the UpdatePanel.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        ' The filled div is returned to its caller, __BuildControltab_2_contents, which wraps it
        ' inside the TabPage div.
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltab_2_contents control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltab_2_contents() As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __parser As Global.System.Web.UI.IParserAccessor

        ' This method builds the outer tab container as a div, using the same create, register,
        ' set attributes, then add children sequence as ExamChrtContent.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")

        ' The tab_2_contents field is assigned first, so page code reaches this same div through
        ' that field.
        Me.tab_2_contents = __ctrl

        __ctrl.ID = "tab_2_contents"

        ' The class tab_contents is written as a raw attribute, so stylesheets and scripts that
        ' select on that class see it exactly as given.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "tab_contents")

        ' data-menuid places the value Exam in the rendered markup. Nothing in this file reads it
        ' back, so it is there for client-side code or CSS selectors.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-menuid", "Exam")

        ' The style value spans a CR LF and indentation, which CSS ignores. overflow-y: scroll
        ' keeps a vertical scrollbar even when the content fits, and overflow-x: hidden clips
        ' anything wider than the tab.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "overflow-y: scroll;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    overflow-x: hidden;")

        __parser = CType(__ctrl, Global.System.Web.UI.IParserAccessor)

        ' This literal opens a div with class TabPage as plain text. The literal appended after
        ' the exam content closes it, so the two literals together wrap ExamChrtContent and must
        ' be edited as a pair.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <div class=""TabPage"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        Dim __ctrl1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        ' This single call builds the whole exam chart subtree, including its text areas, region
        ' divs and UpdatePanel. When it returns, ExamChrtContent is already set on the page.
        __ctrl1 = Me.__BuildControlExamChrtContent

        __parser.AddParsedSubObject(__ctrl1)

        ' This closes the TabPage div opened by the first literal. Only whitespace follows it
        ' inside tab_2_contents.
        __parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

        ' The tab div is returned with exactly three children: opening literal, exam content and
        ' closing literal.
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtExamination control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtExamination() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' HtmlTextArea renders a textarea element. On postback, the text the user typed is loaded
        ' back into its Value.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtExamination = __ctrl

        ' Rows 1 and Cols 30 are written as rows and cols attributes. The inline style below sets
        ' an explicit width and height, and those CSS sizes decide the visible box whenever the
        ' style applies.
        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtExamination"

        ' HtmlTextArea has no MaxLength property, so the 3000-character limit is written as a raw
        ' attribute through IAttributeAccessor. Browsers stop typing and pasting at that length;
        ' this method does not check the length of posted text.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")

        ' A width of 100% fills the containing element, and 60px fixes the visible height
        ' regardless of the rows value.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; height: 60px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlddlReferenceHospital control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlddlReferenceHospital() As Global.System.Web.UI.WebControls.DropDownList

        Dim __ctrl As Global.System.Web.UI.WebControls.DropDownList

        ' DropDownList renders a select element. Its items and selected value come back through
        ' view state and the posted form.
        __ctrl = New Global.System.Web.UI.WebControls.DropDownList

        Me.ddlReferenceHospital = __ctrl

        ' The skin is applied before the ID and style are set, so the explicit settings that
        ' follow win over any matching values from the page's StyleSheetTheme.
        __ctrl.ApplyStyleSheetSkin(Me)

        __ctrl.ID = "ddlReferenceHospital"

        ' Static mode makes the rendered id exactly ddlReferenceHospital, with no naming-container
        ' prefix, so client script can find it by that literal id. The id must therefore stay
        ' unique on the page.
        __ctrl.ClientIDMode = Global.System.Web.UI.ClientIDMode.Static

        ' The key here is Style with a capital S. Attribute keys are matched without regard to
        ' case, so this becomes the element's inline style: full width and 30px high.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("Style", "width: 100%;; " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        ' With AutoPostBack off, changing the selection does not submit the form. The chosen value
        ' reaches the server only with the next postback started by some other control.
        __ctrl.AutoPostBack = False

        ' No items are added in this method, so the list is returned empty.
        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtPreviousExamination control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPreviousExamination() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' This is the same shape as txtExamination: rows 1, cols 30 and a 3000-character limit.
        ' Only the width differs, 99% here against 100% there.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtPreviousExamination = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtPreviousExamination"

        ' As with the other text areas, the limit is a raw HTML attribute that the browser
        ' enforces while the user types.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "3000")

        ' A width of 99% leaves a small gap against the container edge, and the 60px height
        ' matches txtExamination.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 99%; height: 60px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkSymmmetries control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkSymmmetries() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' An HtmlInputCheckBox posts a value only when ticked. On postback, a missing value is
        ' read as Checked = False, so an unticked box and an absent field look the same to the
        ' server.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' The field keeps the name chkSymmmetries exactly as written, and its ID below matches it.
        ' Code that looks the control up by ID must use this spelling.
        Me.chkSymmmetries = __ctrl

        __ctrl.ID = "chkSymmmetries"

        ' autofocus with an empty value counts as present in HTML. A browser gives initial focus
        ' to one element only, the first autofocus element in document order, so among several
        ' such checkboxes only the first rendered one receives it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        ' This type value is the same one HtmlInputCheckBox already renders, so the element stays
        ' a checkbox.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkSwelling control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkSwelling() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' chkSwelling is built the same way as chkSymmmetries: registered in its field, given a
        ' matching ID, autofocus and checkbox type.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkSwelling = __ctrl

        __ctrl.ID = "chkSwelling"

        ' This checkbox also carries autofocus, so the first-in-document-order rule decides which
        ' of them actually takes focus.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkPain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkPain() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' chkPain follows the same pattern. Its Checked value on postback depends only on whether
        ' the box was ticked when the form was submitted.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkPain = __ctrl

        __ctrl.ID = "chkPain"

        ' This checkbox carries the same empty autofocus attribute as the other checkboxes in this
        ' file.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtLymOth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtLymOth() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' HtmlInputText has a MaxLength property, unlike HtmlTextArea, so its limit is set as a
        ' property below. Both approaches end up as a maxlength attribute in the HTML.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.txtLymOth = __ctrl

        ' The type attribute is set before the ID. The order of these calls does not change the
        ' rendered element.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "txtLymOth"

        ' A MaxLength of 60 lets the user enter at most 60 characters; a 75-character paste is cut
        ' to its first 60 by the browser.
        __ctrl.MaxLength = 60

        ' The CR LF and spaces inside the style value are ignored by CSS, giving a 98% width and
        ' 30px height.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtGST control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtGST() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtGST is a textarea like txtExamination but with a smaller limit and a shorter box.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtGST = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtGST"

        ' At 400 characters, this limit sits between the 3000 of the examination fields and the
        ' 100 of the short fields that follow.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "400")

        ' At 50px tall, this box is slightly taller than the 30px fields after it, to suit its
        ' larger limit.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 50px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtExmColor control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtExmColor() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' The short exam fields from here on share one pattern: textarea, rows 1, cols 30, a
        ' 100-character limit and a 98% by 30px box.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtExmColor = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtExmColor"

        ' With a 100-character limit, a 120-character entry is cut by the browser at character
        ' 100.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtMargins control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtMargins() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtMargins repeats the 100-character textarea pattern. Changing its limit affects only
        ' this field.
        Me.txtMargins = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtMargins"

        ' The limit is set through the attribute accessor because HtmlTextArea offers no property
        ' for it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtPapillae control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPapillae() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtPapillae is another 100-character textarea, registered in its field before its ID is
        ' set.
        Me.txtPapillae = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtPapillae"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtConsistency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtConsistency() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtConsistency follows the same pattern. Its ID equals the field name, so lookups by ID
        ' and by field agree.
        Me.txtConsistency = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtConsistency"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtArchitecture control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtArchitecture() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        Me.txtArchitecture = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtArchitecture"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        ' The style here is written on one line without the embedded CR LF, but it renders with
        ' the same width and height as its siblings.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%; height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtLips control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtLips() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtLips is a 100-character, 30px-high textarea like the other short exam fields.
        Me.txtLips = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtLips"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtCheeks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtCheeks() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtCheeks uses the same settings. Its rows and cols attributes give way to the inline
        ' style for sizing.
        Me.txtCheeks = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtCheeks"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtTongue control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtTongue() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtTongue follows the same 100-character textarea pattern.
        Me.txtTongue = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtTongue"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtPharynx control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtPharynx() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtPharynx follows the same pattern and is sized by the inline style, not by rows or
        ' cols.
        Me.txtPharynx = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtPharynx"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtFOM control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtFOM() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtFOM keeps the same 100-character limit and 98% by 30px box.
        Me.txtFOM = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtFOM"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                    height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControltxtIntraOralOth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControltxtIntraOralOth() As Global.System.Web.UI.HtmlControls.HtmlTextArea

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlTextArea

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlTextArea

        ' txtIntraOralOth is the last short textarea here. Like txtArchitecture, its style is
        ' written on one line.
        Me.txtIntraOralOth = __ctrl

        __ctrl.Rows = 1

        __ctrl.Cols = 30

        __ctrl.ID = "txtIntraOralOth"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "100")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 98%; height: 30px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkBleeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkBleeding() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' chkBleeding starts a second group of checkboxes built the same way as chkSymmmetries.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkBleeding = __ctrl

        __ctrl.ID = "chkBleeding"

        ' This checkbox also carries autofocus, so the first autofocus element in the page still
        ' decides where focus lands.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkSupression control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkSupression() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' chkSupression keeps this exact spelling in both the field and the ID.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkSupression = __ctrl

        __ctrl.ID = "chkSupression"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlchkPocketing control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlchkPocketing() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        ' chkPocketing is the last checkbox here. Like the others, it reports Checked as False
        ' unless ticked at submit.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        Me.chkPocketing = __ctrl

        __ctrl.ID = "chkPocketing"

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("autofocus", "")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlimgUpperBuccalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlimgUpperBuccalRgtExam() As Global.System.Web.UI.HtmlControls.HtmlImage

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlImage

        ' An HtmlImage renders an img element. Everything below except the ID is written as raw
        ' attributes, so browser-side code sees these values unchanged.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlImage

        Me.imgUpperBuccalRgtExam = __ctrl

        ' HTML fires drop only on an element whose dragover default has been cancelled, which is
        ' why both drop and ondragover handlers are attached. The functions drop and allowDrop
        ' must exist in the page's script when an item is dropped.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("ondrop", "drop(event)")

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("ondragover", "allowDrop(event)")

        ' The class ImgEditor lets stylesheets and scripts select this image alongside any others
        ' with the same class.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ImgEditor")

        ' z-index 24 takes effect only if the element is positioned by some other rule, since this
        ' inline style sets no position. The style includes a 50px top margin and 100% width and
        ' height.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 50px; height: 100%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        z-index: 24;")

        __ctrl.ID = "imgUpperBuccalRgtExam"

        ' An empty Src leaves the image with no source when built here; a source has to be
        ' assigned before it shows anything.
        __ctrl.Src = ""

        ' data-url starts empty as well, so any script reading it gets an empty string until
        ' something fills it.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-url", "")

        ' data-tool places the value ExmTrtDentPen in the markup for client-side code to read;
        ' nothing on the server reads it in this file.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")

        ' usemap must begin with # and name a map element on the page, here UpperBuccalExam.
        ' Without a matching map, the image has no clickable areas.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("usemap", "#UpperBuccalExam")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        ' The UBRPoc inputs from here to UBRPocL8Exam all share one shape: a text input limited to
        ' 3 characters and 20px wide. Each is registered in its own field with an ID equal to the
        ' field name.
        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        Me.UBRPocR8Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR8Exam"

        ' With MaxLength 3, values such as 5, 12 or 1.5 fit, but a fourth character is refused by
        ' the browser.
        __ctrl.MaxLength = 3

        ' At 20px wide, about three characters fit visually, matching the length limit.
        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR7Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR7Exam is identical to R8 apart from its field and ID.
        Me.UBRPocR7Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR7Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR6Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR6Exam follows the same pattern. No ClientIDMode is set, so its rendered id
        ' follows the mode inherited from its containers, unlike ddlReferenceHospital.
        Me.UBRPocR6Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR6Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR5Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR5Exam uses the same 3-character, 20px text input.
        Me.UBRPocR5Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR5Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR4Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR4Exam is the same pattern again.
        Me.UBRPocR4Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR4Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR3Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR3Exam follows the same pattern.
        Me.UBRPocR3Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR3Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR2Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR2Exam follows the same pattern.
        Me.UBRPocR2Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR2Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocR1Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocR1Exam closes the R run, which is built from R8 down to R1.
        Me.UBRPocR1Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocR1Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL1Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' The L run starts here at L1 and counts up to L8, the reverse of the R run's order.
        Me.UBRPocL1Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL1Exam"

        ' The same 3-character limit applies, so each L input takes the same range of entries as
        ' its R counterpart.
        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL2Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL2Exam is identical in shape to L1.
        Me.UBRPocL2Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL2Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL3Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL3Exam follows the same pattern.
        Me.UBRPocL3Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL3Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL4Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL4Exam follows the same pattern.
        Me.UBRPocL4Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL4Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL5Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL5Exam follows the same pattern.
        Me.UBRPocL5Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL5Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL6Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL6Exam follows the same pattern.
        Me.UBRPocL6Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL6Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL7Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL7Exam follows the same pattern.
        Me.UBRPocL7Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL7Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRPocL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRPocL8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRPocL8Exam ends the UBRPoc group of sixteen inputs, R8 to R1 and then L1 to L8.
        Me.UBRPocL8Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRPocL8Exam"

        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

    '''<summary>
    '''__BuildControlUBRRecR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function __BuildControlUBRRecR8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText

        __ctrl = New Global.System.Web.UI.HtmlControls.HtmlInputText

        ' UBRRecR8Exam starts a separate UBRRec set but keeps the same 3-character, 20px text
        ' input shape as the UBRPoc inputs.
        Me.UBRRecR8Exam = __ctrl

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        __ctrl.ID = "UBRRecR8Exam"

        ' As with the UBRPoc inputs, the browser refuses any fourth character.
        __ctrl.MaxLength = 3

        CType(__ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")

        Return __ctrl

    End Function

End Class
End Namespace
