Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRPocL6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL6"
        ' Rendered as maxlength="3". The browser accepts "7", "45" or "123" but refuses a fourth
        ' character while the user types.
        ctrl.MaxLength = 3
        ' The style is one raw attribute string. Every box built in these files gets the same 20px
        ' width, so a box limited to three characters is drawn no wider than one limited to a
        ' single character.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        ' The box comes back with no parent. Where it appears in the page depends entirely on the
        ' container a caller adds it to.
        Return result
    End Function

    ''' <summary>
    ''' Same steps as the UPRPocL6 builder; only the field and the ID differ. They have to be
    ''' changed together so that a control found by its ID is the one the field holds.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ' Assigning UPRPocL7 here is what lets page code read this box's Value. Without this line
        ' the field would not refer to the box that gets rendered.
        UPRPocL7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL7"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' This is the last of the UPRPoc builders in this file, and it keeps the three-character limit
    ''' used by every UPRPoc and UPRRec box shown here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRPocL8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' An ID such as UPRPocL8 only has to be unique within the naming container the box ends up
        ' in, not across the whole page.
        ctrl.ID = "UPRPocL8"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' The UPRRec builders repeat the pattern with the same limit of 3. They are declared R8 down
    ''' to R1, then L1 up to L8. Declaration order has no effect, though: only the order in which a
    ''' parent adds the returned boxes decides where they render.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ' Each builder writes only its own field, so the sixteen UPRRec boxes can be built in any
        ' order without one overwriting another.
        UPRRecR8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR8"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR7"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR6"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' No Value is assigned here, so the box starts empty unless page code or posted form data
    ''' fills it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR5"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR4"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR3() As HtmlInputText
        Dim result As HtmlInputText
        ' The width and limit are repeated literally in each builder and nothing shares them. A
        ' change to either must be made in every builder of the set.
        Dim ctrl As New HtmlInputText()
        UPRRecR3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR3"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR2"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Only the ID and field name tell an R box from an L box; attributes and limits are identical
    ''' on both sides.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecR1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecR1"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' The UPRRecL1 builder starts the left-hand half of the UPRRec declarations, which then run
    ''' upward to L8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL1"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL2"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL3"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL4"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL5"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL6"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL7"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' This builder closes the UPRRec set; from the next builder on, the limit drops to one
    ''' character.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRRecL8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRRecL8"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' The UPRMob builders differ from the others only in MaxLength, which is 1 instead of 3. They
    ''' follow the same R8-to-R1, L1-to-L8 declaration order and the same field-equals-ID rule.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR8"
        ' maxlength="1" lets the browser take a single character such as "2". A second keystroke
        ' is refused, so trying to enter 12 leaves just 1 in the box.
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR7"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR6"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR5 = ctrl
        ' The order of these setters has no bearing on what the browser does with the rendered
        ' tag; type, ID, limit and style could be applied in any sequence.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR5"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR4"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR3"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR2"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobR1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobR1"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' This is the left-side counterpart of UPRMobR1, identical apart from its name. The width
    ''' stays at 20px even though only one character fits.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL1"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL2"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL3"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL4"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL5"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL6"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL7"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' This last builder in the file closes the UPRMob left run at L8. Like the rest, it is private
    ''' and is reached only through calls from within the class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As New HtmlInputText()
        UPRMobL8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRMobL8"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

End Class
End Namespace
