' Builds the controls of one repeated row in the dental order list and fills each one from that
' row's data item when the row binds. Each private builder creates one control, sets its ID and
' attributes, and attaches a public DataBinding handler. That handler casts the control's
' BindingContainer to a RepeaterItem and reads one named column from its DataItem. Hidden inputs
' echo bound values such as coordinates, description, procedure code, lbCode, date, CPT, rate and
' the billed flag, so they post back with the form. The quantity, remarks and date boxes are
' disabled once a row is billed or its ApprovalStatus is Y, S or R, and the remove button switches
' between a billed marker and a cancel command.
Namespace ASP
    Partial Public Class emr_dentalordering_aspx
        Inherits Global.EMR_DentalOrdering

        ''' <summary>
        ''' Builds the hidden hidrptCoords input, which carries the row's DETCOORDS value. Like
        ''' every builder here, it only creates and configures the control; the value arrives later,
        ''' when the row raises DataBinding.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            ' Setting TemplateControl ties the control to this page, so relative paths it
            ' resolves, such as the image URLs used by the remove button, are taken from this
            ' page's folder.
            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidrptCoords"

            ' The handler runs once per row, when the repeater binds that item; by then the
            ' RepeaterItem's DataItem points at the row's record.
            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control60

            Return __ctrl1
        End Function

        ''' <summary>
        ''' The cast of BindingContainer to RepeaterItem is why this control only works inside a
        ''' repeater item template; bound anywhere else, the CType raises an InvalidCastException.
        ''' </summary>
        Public Sub __DataBinding__control60(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            ' DataItem is indexed by column name through late binding. Convert.ToString turns a
            ' DBNull or Nothing into an empty string, so a missing DETCOORDS posts back as an
            ' empty field rather than failing.
            __ctrl1.Value = Convert.ToString(Container.DataItem("DETCOORDS"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As System.Web.UI.DataBoundLiteralControl
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl

            ' Two static strings and one bound string. At render time they are interleaved as
            ' static 0, bound 0, static 1, so the description appears between a new table cell and
            ' the closing div.
            __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, "" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            </td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            <td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")
            ' The second static piece closes a div opened in the template markup before this
            ' literal, so this literal and that markup must be changed together.
            __ctrl.SetStaticString(1, "</div>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")

            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control61

            Return __ctrl
        End Function

        ''' <summary>
        ''' Writes the row's Description into the single bound slot of the literal; the slot index 0
        ''' matches the one bound string declared in the constructor.
        ''' </summary>
        Public Sub __DataBind__control61(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl
            __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl.SetDataBoundString(0, Convert.ToString(Container.DataItem("Description"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidRptDescription"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control62

            Return __ctrl1
        End Function

        ''' <summary>
        ''' hidRptDescription carries the same Description that the literal shows, so the text comes
        ''' back in the form on postback; the displayed literal does not post back.
        ''' </summary>
        Public Sub __DataBinding__control62(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("Description"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidProcPdCode"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control63

            Return __ctrl1
        End Function

        ''' <summary>
        ''' Fills hidProcPdCode with the row's ProcPdCode. The same code is also the third field of
        ''' the remove button's CommandArgument.
        ''' </summary>
        Public Sub __DataBinding__control63(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("ProcPdCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidRptlbCode"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control64

            Return __ctrl1
        End Function

        ''' <summary>
        ''' Copies the lbCode column into hidRptlbCode as text; a DBNull becomes an empty string.
        ''' </summary>
        Public Sub __DataBinding__control64(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("lbCode"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As System.Web.UI.HtmlControls.HtmlInputText
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputText

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

            __ctrl1.ID = "txtQty"

            ' The class list is kept as written: Mandatory and clsQty are the hooks the page's
            ' styles and scripts can select on, and nothing in this file reads them.
            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("class", "Mandatory clsQty")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 30px; text-align: center;")

            ' Key filtering relies on a numOnly function that the page must provide; it works only
            ' in the browser, so a posted quantity still has to be checked on the server.
            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control65

            Return __ctrl1
        End Function

        ''' <summary>
        ''' Fills the quantity box and locks it with the same rule used by the remarks and date
        ''' boxes.
        ''' </summary>
        Public Sub __DataBinding__control65(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            ' Val reads the leading number of the value and ignores the rest, so "3" gives 3, "3
            ' units" also gives 3 and an empty string gives 0. The result is a Double, formatted
            ' with the current culture, so 2.5 can render as "2,5" on a server whose culture uses
            ' a comma.
            __ctrl1.Value = Convert.ToString(Val(Container.DataItem("Qty")), System.Globalization.CultureInfo.CurrentCulture)
            ' The lock rule is Billed equal to "Y", or ApprovalStatus equal to "Y", "S" or "R".
            ' For example, Billed "N" with ApprovalStatus "S" disables the box. IIf yields the
            ' string "true" or "false", and CBool turns it into the Boolean. Browsers do not
            ' submit disabled inputs, so a locked row posts no quantity.
            __ctrl1.Disabled = CBool(IIf(((Convert.ToString(Container.DataItem("Billed")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "S") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "R")), "true", "false"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As System.Web.UI.HtmlControls.HtmlTextArea
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTextArea

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlTextArea

            __ctrl1.TemplateControl = Me

            __ctrl1.ID = "txtRemarks"

            ' The 499-character cap is a browser attribute only; nothing in this file shortens
            ' Remarks on the server side.
            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("maxlength", "499")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 90%")

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control66

            Return __ctrl1
        End Function

        Public Sub __DataBinding__control66(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlTextArea
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlTextArea)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("Remarks"), System.Globalization.CultureInfo.CurrentCulture)
            ' Same lock condition as the quantity box. A remark on a billed or approved, sent or
            ' rejected row is shown but not submitted with the form.
            __ctrl1.Disabled = CBool(IIf(((Convert.ToString(Container.DataItem("Billed")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "S") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "R")), "true", "false"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As System.Web.UI.HtmlControls.HtmlInputText
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputText

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

            __ctrl1.ID = "txtfuturedate"

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("class", "datepick")

            ' The readonly attribute stops typing into the box, but unlike disabled it still lets
            ' the value post back. Disabled is applied on top only for locked rows.
            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "readonly")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 71px; text-align: center;")

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numOnly(event);")

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control67

            Return __ctrl1
        End Function

        ''' <summary>
        ''' Both the visible date box and hidRptDate show the DATE column in one fixed format.
        ''' </summary>
        Public Sub __DataBinding__control67(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputText
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputText)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            ' The "dd/MM/yyyy" pattern with the invariant culture fixes day, month and year at
            ' two, two and four digits, and forces "/" as the separator whatever the server
            ' culture. CDate raises an exception if DATE is DBNull, so every bound row needs a
            ' date.
            __ctrl1.Value = Convert.ToString(CDate(Container.DataItem("DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture), System.Globalization.CultureInfo.CurrentCulture)
            ' Same lock condition as quantity and remarks; a locked row's date is not posted from
            ' this box.
            __ctrl1.Disabled = CBool(IIf(((Convert.ToString(Container.DataItem("Billed")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "S") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "R")), "true", "false"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidRptDate"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control68

            Return __ctrl1
        End Function

        ''' <summary>
        ''' The hidden copy of the date still posts back on locked rows, where the disabled box does
        ''' not, so it keeps the bound date available.
        ''' </summary>
        Public Sub __DataBinding__control68(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(CDate(Container.DataItem("DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As System.Web.UI.DataBoundLiteralControl
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl

            ' Same layout as the description literal: the bound CPT text sits between a new cell
            ' and a line break. The second static string has no closing tag here.
            __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, "" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            </td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            <td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")
            __ctrl.SetStaticString(1, "" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")

            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control69

            Return __ctrl
        End Function

        ''' <summary>
        ''' Writes the row's CPT value into the literal's only bound slot; a DBNull shows as an
        ''' empty cell.
        ''' </summary>
        Public Sub __DataBind__control69(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl
            __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl.SetDataBoundString(0, Convert.ToString(Container.DataItem("CPT"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidRptCPT"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control70

            Return __ctrl1
        End Function

        ''' <summary>
        ''' hidRptCPT echoes the same CPT value so it can be read back from the form.
        ''' </summary>
        Public Sub __DataBinding__control70(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("CPT"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As System.Web.UI.DataBoundLiteralControl
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl

            ' The literal that opens the rate cell; its bound slot receives the Rate column.
            __ctrl = New System.Web.UI.DataBoundLiteralControl(2, 1)

            __ctrl.TemplateControl = Me
            __ctrl.SetStaticString(0, "" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            </td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                            <td>" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")
            __ctrl.SetStaticString(1, "" + Global.Microsoft.VisualBasic.ChrW(13) + Global.Microsoft.VisualBasic.ChrW(10) + "                                                ")

            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBind__control71

            Return __ctrl
        End Function

        Public Sub __DataBind__control71(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl As System.Web.UI.DataBoundLiteralControl
            __ctrl = CType(sender, System.Web.UI.DataBoundLiteralControl)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            ' If Rate is numeric, Convert.ToString formats it with the current culture, so the
            ' decimal separator shown depends on the server's culture settings.
            __ctrl.SetDataBoundString(0, Convert.ToString(Container.DataItem("Rate"), System.Globalization.CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            __ctrl1.ID = "hidRptRate"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control72

            Return __ctrl1
        End Function

        ''' <summary>
        ''' hidRptRate holds the same culture-formatted Rate text as the visible cell, not a
        ''' culture-neutral number.
        ''' </summary>
        Public Sub __DataBinding__control72(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("Rate"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As System.Web.UI.WebControls.ImageButton
            Dim __ctrl1 As System.Web.UI.WebControls.ImageButton

            __ctrl1 = New System.Web.UI.WebControls.ImageButton

            __ctrl1.TemplateControl = Me

            ' The theme skin for ImageButton is applied first, so the CssClass set on the next
            ' line replaces any class the skin gives.
            __ctrl1.ApplyStyleSheetSkin(Me)

            __ctrl1.CssClass = "NewButton"

            ' The remove button is built on every row with this same ID. It is never disabled
            ' here; its binding only hides it on locked unbilled rows, and its handler makes no
            ' lock check of its own.
            __ctrl1.ID = "btnRemoveItem"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control73

            Return __ctrl1
        End Function

        ''' <summary>
        ''' Sets the button's look, command and visibility from Billed and ApprovalStatus. The six
        ''' key fields are joined with commas, so none of them may contain a comma, or the split on
        ''' the handling side shifts every later field.
        ''' </summary>
        Public Sub __DataBinding__control73(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.WebControls.ImageButton
            __ctrl1 = CType(sender, System.Web.UI.WebControls.ImageButton)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            ' A billed row shows the billed image and an unbilled row shows the close-box image.
            ' Both paths are relative and resolve through the page set as TemplateControl.
            __ctrl1.ImageUrl = Convert.ToString(IIf(Convert.ToString(Container.DataItem("Billed")) = "Y", "../Img/Billed.png", "../Img/boxclose.png"), System.Globalization.CultureInfo.CurrentCulture)
            ' rptDentOrder_ItemCommand splits this on commas: PO_SLNO, PR_SLNO, ProcPdCode, the date in
            ' the same dd/MM/yyyy invariant form as hidRptDate, INC_SLNO, ToothSlno.
            __ctrl1.CommandArgument = Container.DataItem("PO_SLNO") & "," & Container.DataItem("PR_SLNO") & "," & Container.DataItem("ProcPdCode") & "," & CDate(Container.DataItem("DATE")).ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & "," & Container.DataItem("INC_SLNO") & "," & Container.DataItem("ToothSlno")
            ' CommandName tells the command handler which case applies: "Billed" for billed rows,
            ' "DeleteRow" otherwise. Billed "Y" with any ApprovalStatus stays visible and carries
            ' "Billed".
            __ctrl1.CommandName = Convert.ToString(IIf(Convert.ToString(Container.DataItem("Billed")) = "Y", "Billed", "DeleteRow"), System.Globalization.CultureInfo.CurrentCulture)
            __ctrl1.ToolTip = Convert.ToString(IIf(Convert.ToString(Container.DataItem("Billed")) = "Y", "Billed", "Cancel"), System.Globalization.CultureInfo.CurrentCulture)
            ' Only the cancel form gets a pointer cursor; the billed marker keeps the default
            ' cursor, so it does not look clickable.
            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("style", Convert.ToString(IIf(Convert.ToString(Container.DataItem("Billed")) = "Y", "border: none;", "border: none;cursor:pointer;"), System.Globalization.CultureInfo.CurrentCulture))
            ' Hidden on an unbilled row whose approval is approved, sent or rejected.
            __ctrl1.Visible = CBool(IIf(((Convert.ToString(Container.DataItem("ApprovalStatus")) = "Y") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "S") Or (Convert.ToString(Container.DataItem("ApprovalStatus")) = "R")) And (Convert.ToString(Container.DataItem("Billed")) = "N"), "false", "true"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As System.Web.UI.HtmlControls.HtmlInputHidden
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1 = New System.Web.UI.HtmlControls.HtmlInputHidden

            __ctrl1.TemplateControl = Me

            CType(__ctrl1, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

            ' hidRptBilled carries the raw Billed flag for the row, such as "Y" or "N".
            __ctrl1.ID = "hidRptBilled"

            AddHandler __ctrl1.DataBinding, AddressOf Me.__DataBinding__control74

            Return __ctrl1
        End Function

        ''' <summary>
        ''' A DBNull Billed value becomes an empty string here. It also counts as unbilled in the
        ''' lock tests above, because only "Y" locks the inputs and only "N" can hide the remove
        ''' button.
        ''' </summary>
        Public Sub __DataBinding__control74(ByVal sender As Object, ByVal e As System.EventArgs)
            Dim __ctrl1 As System.Web.UI.HtmlControls.HtmlInputHidden
            __ctrl1 = CType(sender, System.Web.UI.HtmlControls.HtmlInputHidden)
            Dim Container As System.Web.UI.WebControls.RepeaterItem
            Container = CType(__ctrl1.BindingContainer, System.Web.UI.WebControls.RepeaterItem)

            __ctrl1.Value = Convert.ToString(Container.DataItem("Billed"), System.Globalization.CultureInfo.CurrentCulture)
        End Sub

    End Class
End Namespace
