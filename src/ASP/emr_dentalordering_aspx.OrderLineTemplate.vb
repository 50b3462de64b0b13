Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering
    
    '''<summary>
    '''Repeater2.ItemTemplate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    Public Sub __DataBind__control44(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The cast assumes the sender is the DataBoundLiteralControl whose DataBinding event is
        ' wired to this handler; another control type raising the event would throw an
        ' InvalidCastException.
        Dim Target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        ' BindingContainer is the RepeaterItem that holds this control, so DataItem is the current
        ' row's data. This holds only for controls placed directly in a Repeater item template,
        ' and DataItem has a value only while the Repeater is binding.
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Slot 0 gets the scheme icon path. The insurance icon needs both Scheme = "I" and
        ' SchemeStatus = "Y". Otherwise Scheme = "Y" on its own picks the scheme icon, and
        ' anything else gets the blank image. Example: Scheme "I" with SchemeStatus "N" fails the
        ' first test and is not "Y", so the path is NoImage16.png. IIf evaluates every argument
        ' before it chooses, and And does not short-circuit, so every lookup runs on every row.
        Target.SetDataBoundString(0, System.Convert.ToString(IIf((Container.DataItem("Scheme") = "I") And (Container.DataItem("SchemeStatus") = "Y"), "../Img/Umbrella.png", IIf(Container.DataItem("Scheme") = "Y", "../Img/Scheme.png", "../Img/NoImage16.png")), System.Globalization.CultureInfo.CurrentCulture))
        ' Slot 1 uses the same conditions as slot 0, so the caption matches the icon. Scheme "I"
        ' with SchemeStatus "Y" gives "Under Insurance", Scheme "Y" gives "Under Scheme", and any
        ' other combination gives an empty string. A change to one chain needs the same change in
        ' the other.
        Target.SetDataBoundString(1, System.Convert.ToString(IIf((Container.DataItem("Scheme") = "I") And (Container.DataItem("SchemeStatus") = "Y"), "Under Insurance", IIf(Container.DataItem("Scheme") = "Y", "Under Scheme", "")), System.Globalization.CultureInfo.CurrentCulture))
        ' Slot 2 tests ApprovalStatus in the order Y, S, R and picks the Approved, Sent or
        ' Rejected icon. If none of these match, the approval-required icon is used only when the
        ' status is "N" or empty and ApprovalRequired is "Y". Example: status "" with
        ' ApprovalRequired "Y" gives ApprovalReq.png, and status "N" with ApprovalRequired "N"
        ' gives NoImage16.png.
        Target.SetDataBoundString(2, System.Convert.ToString(IIf(Container.DataItem("ApprovalStatus") = "Y", "../img/Approved.png", IIf(Container.DataItem("ApprovalStatus") = "S", "../img/Sent.png", IIf(Container.DataItem("ApprovalStatus") = "R", "../img/Rejected.png", IIf((((Container.DataItem("ApprovalStatus") = "N") Or (Container.DataItem("ApprovalStatus") = "")) And (Container.DataItem("ApprovalRequired") = "Y")), "../Img/ApprovalReq.png", "../Img/NoImage16.png")))), System.Globalization.CultureInfo.CurrentCulture))
        ' Slot 3 is the caption for slot 2 but tests only ApprovalStatus. "N" maps to "Approval
        ' Required" whatever ApprovalRequired holds, and an empty or unknown status maps to "".
        ' Example: status "" with ApprovalRequired "Y" shows the approval-required icon from slot
        ' 2 with an empty caption.
        Target.SetDataBoundString(3, System.Convert.ToString(IIf(Container.DataItem("ApprovalStatus") = "Y", "Approved", IIf(Container.DataItem("ApprovalStatus") = "S", "Approval Request Sent", IIf(Container.DataItem("ApprovalStatus") = "R", "Rejected", IIf(Container.DataItem("ApprovalStatus") = "N", "Approval Required", "")))), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''hidRptApprovalStatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control45() As System.Web.UI.HtmlControls.HtmlInputHidden
        ' Each call returns a new hidden input that has no value yet. The value arrives only
        ' through the DataBinding handler wired below.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ' Setting TemplateControl to the page makes URL resolution and template lookups for this
        ' control go through the page.
        ctrl.TemplateControl = Me
        ' The type attribute is set through IAttributeAccessor, so the rendered input tag carries
        ' type="hidden".
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Every row's instance gets this same ID. The RepeaterItem is a naming container, so the
        ' rendered names carry the item's prefix, and server code reaches one row's copy by
        ' calling FindControl on that item.
        ctrl.ID = "hidRptApprovalStatus"
        ' The handler runs when the Repeater data-binds, so the hidden value is set only on a bind
        ' pass and not when the control is built.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control45
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control45(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        ' Same container lookup as the literal handlers: this works only inside a Repeater item,
        ' and only during binding.
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' The raw ApprovalStatus code goes into the hidden field, so the row's status is sent with
        ' the form, unlike the icon and caption above. Convert.ToString turns a DBNull value into
        ' an empty string.
        Target.Value = System.Convert.ToString(Container.DataItem("ApprovalStatus"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''Repeater3.ItemTemplate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control46() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' Two static strings and one data-bound slot. The control renders them in turn as static
        ' 0, bound 0, static 1, so the tooth number sits between the cell markup and the trailing
        ' whitespace.
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Static 0 closes the previous table cell and opens a left-aligned one. The line breaks
        ' and spaces only indent the HTML that is sent to the browser.
        ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td align="""& _ 
                "left"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ' Static 1 is whitespace only; it follows the bound value.
        ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        ' Without this handler the single data-bound slot would render as empty text.
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control46
        Return ctrl
    End Function
    
    Public Sub __DataBind__control46(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        ' The RepeaterItem gives the row whose tooth number is shown. The cast fails if this
        ' literal is moved outside a Repeater item.
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' ToothNo is written as plain cell text. This text is not posted with the form, so the
        ' same column is also bound into hidRptToothNo.
        Target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("ToothNo"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''hidRptPoSlno control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control47() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID repeats in each row and is kept apart by the item's naming container, so server
        ' code must look it up on a RepeaterItem and not on the page.
        ctrl.ID = "hidRptPoSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control47
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control47(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' PO_SLNO is copied as text into the hidden field. A DBNull value becomes an empty string,
        ' so code that reads it back must handle "" as well as a number.
        Target.Value = System.Convert.ToString(Container.DataItem("PO_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptPrSlno control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control48() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Like the other hidden inputs, this one is empty until the Repeater binds. A postback
        ' without rebinding keeps whatever value the browser posts.
        ctrl.ID = "hidRptPrSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control48
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control48(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Stores PR_SLNO for the row. The conversion uses the current culture, so how a numeric
        ' value is formatted depends on the request's culture settings.
        Target.Value = System.Convert.ToString(Container.DataItem("PR_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptIncSlno control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control49() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' One instance per row. The ID alone does not identify a row; the containing RepeaterItem
        ' does.
        ctrl.ID = "hidRptIncSlno"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control49
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control49(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Stores INC_SLNO for the row as text. DBNull becomes an empty string.
        Target.Value = System.Convert.ToString(Container.DataItem("INC_SLNO"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptToothNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control50() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Hidden copy of the tooth number, so it is sent with the form; the display text from the
        ' tooth literal is not.
        ctrl.ID = "hidRptToothNo"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control50
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control50(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Binds the same ToothNo column as the visible tooth literal, so for any one bind the
        ' shown value and the posted value match.
        Target.Value = System.Convert.ToString(Container.DataItem("ToothNo"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptPdCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control51() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Built the same way as the other hidden inputs: new instance, hidden type, fixed ID and a
        ' DataBinding handler.
        ctrl.ID = "hidRptPdCode"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control51
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control51(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Copies PdCode for the row into the hidden field. This is the only place in the template
        ' that binds this column.
        Target.Value = System.Convert.ToString(Container.DataItem("PdCode"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptToothSlNo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control52() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds ToothSlno, which is a separate column from ToothNo. The two hidden fields are
        ' bound independently.
        ctrl.ID = "hidRptToothSlNo"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control52
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control52(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' ToothSlno is converted with Convert.ToString, so an empty or DBNull value posts as "".
        Target.Value = System.Convert.ToString(Container.DataItem("ToothSlno"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptScheme control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control53() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds the raw Scheme code that also decides the scheme icon and caption in the first
        ' literal handler.
        ctrl.ID = "hidRptScheme"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control53
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control53(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' The raw code ("I", "Y" or any other value) is stored unchanged, so the icon choice can
        ' be worked out again from the posted value together with hidRptSchemeStatus.
        Target.Value = System.Convert.ToString(Container.DataItem("Scheme"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptSchemeStatus control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control54() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' SchemeStatus matters for display only together with Scheme = "I", but it is posted for
        ' every row.
        ctrl.ID = "hidRptSchemeStatus"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control54
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control54(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Stores SchemeStatus as text. With Scheme "I" and SchemeStatus "Y" the row shows the
        ' insurance icon.
        Target.Value = System.Convert.ToString(Container.DataItem("SchemeStatus"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hidRptApprovalRequired control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control55() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Holds ApprovalRequired, which selects the approval-required icon when the status is "N"
        ' or empty.
        ctrl.ID = "hidRptApprovalRequired"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control55
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control55(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' The raw ApprovalRequired value is posted, so server code can tell a row that needs
        ' approval even when its caption is empty.
        Target.Value = System.Convert.ToString(Container.DataItem("ApprovalRequired"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hdnApprReqRequest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control56() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID uses the hdn prefix, not the hidRpt prefix of its neighbours. Code that looks it
        ' up must use this exact string.
        ctrl.ID = "hdnApprReqRequest"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control56
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control56(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Binds the poc_appreqrequest column, a lower-case column name unlike the others. The
        ' lookup is by name, so the data source must expose this exact column.
        Target.Value = System.Convert.ToString(Container.DataItem("poc_appreqrequest"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''hdnExcludeCreditLmit control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control57() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' The ID is spelled "hdnExcludeCreditLmit" while the bound column is "ExcludeCreditLimit".
        ' Lookups must use the ID exactly as written here.
        ctrl.ID = "hdnExcludeCreditLmit"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control57
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control57(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Copies ExcludeCreditLimit into the row's hidden field as text. DBNull becomes an empty
        ' string.
        Target.Value = System.Convert.ToString(Container.DataItem("ExcludeCreditLimit"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
    '''<summary>
    '''Repeater4.ItemTemplate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control58() As System.Web.UI.DataBoundLiteralControl
        Dim ctrl As System.Web.UI.DataBoundLiteralControl
        ' Two static strings and one bound slot again, rendered as static 0, bound 0, static 1 to
        ' put the surface value inside its own cell.
        ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)
        ctrl.TemplateControl = Me
        ' Closes the previous cell and opens an unaligned one. This differs from the tooth cell,
        ' which sets align="left".
        ctrl.SetStaticString(0, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 "& _ 
                                "                               ")
        ' Trailing whitespace after the bound surface value.
        ctrl.SetStaticString(1, "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                ")
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBind__control58
        Return ctrl
    End Function
    
    Public Sub __DataBind__control58(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.DataBoundLiteralControl = CType(sender,System.Web.UI.DataBoundLiteralControl)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Surface is shown as plain cell text that is not posted with the form, so hidRptSurface
        ' carries the same column.
        Target.SetDataBoundString(0, System.Convert.ToString(Container.DataItem("Surface"), System.Globalization.CultureInfo.CurrentCulture))
    End Sub
    
    '''<summary>
    '''hidRptSurface control.
    '''</summary>
    '''<remarks>
    '''Auto-generated method.
    '''</remarks>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function __BuildControl__control59() As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl = New System.Web.UI.HtmlControls.HtmlInputHidden
        ctrl.TemplateControl = Me
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ' Hidden copy of the row's surface value, looked up per RepeaterItem like the other hidRpt
        ' fields.
        ctrl.ID = "hidRptSurface"
        AddHandler ctrl.DataBinding, AddressOf Me.__DataBinding__control59
        Return ctrl
    End Function
    
    Public Sub __DataBinding__control59(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Target As System.Web.UI.HtmlControls.HtmlInputHidden = CType(sender,System.Web.UI.HtmlControls.HtmlInputHidden)
        Dim Container As System.Web.UI.WebControls.RepeaterItem = CType(Target.BindingContainer,System.Web.UI.WebControls.RepeaterItem)
        ' Binds the same Surface column as the visible literal, so after a bind the displayed and
        ' posted surface values match.
        Target.Value = System.Convert.ToString(Container.DataItem("Surface"), System.Globalization.CultureInfo.CurrentCulture)
    End Sub
    
End Class
End Namespace
