Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds part of the server-side control tree for a dental ordering page: small HTML text
    ''' boxes, a dotted-border div that lays the upper boxes out in table rows, and an image element
    ''' with attributes for client script. Each input builder creates an HtmlInputText, stores it in
    ''' the page's matching field, gives it an ID, a three-character limit and a 20px width, and
    ''' returns it without attaching it anywhere. __BuildControldivUpperBuccalRgt calls the upper
    ''' builders in a fixed order and puts literal markup between their results, so that call order
    ''' is the order in which the boxes appear in the rendered table. Because each builder writes
    ''' its page field as it runs, those fields refer to these instances once the builders have run
    ''' while the tree is built.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRPocL4() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRPocL4 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL4"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Same shape as every other input builder here: the field is assigned before any property is
    ''' set, so it refers to the same object that the div builder adds as a child, and a change made
    ''' through either reference affects one and the same control.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRPocL5() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRPocL5 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID is the control's server-side name within its naming container, and the rendered
        ' id and the posted form key are based on it, so renaming it breaks any code or script
        ' that looks the box up by this string.
        ctrl.ID = "UBRPocL5"
        ' MaxLength is rendered as the HTML maxlength attribute, so the three-character cap is
        ' applied by the browser while typing; this line does not shorten a value that reaches the
        ' server some other way.
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L6 box of the Poc row; the div builder places it after L5 and before L7, with a
    ''' cell-closing literal on each side.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRPocL6() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRPocL6 = ctrl
        ' Setting type through IAttributeAccessor writes the value straight into the control's
        ' attribute collection, so it is emitted as given on the rendered input tag.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL6"
        ctrl.MaxLength = 3
        ' The width comes from an inline style string, and together with the three-character cap
        ' it keeps every box in the row equally narrow.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L7 box of the Poc row; it differs from its neighbours only in the field it fills
    ''' and its ID string, and the two must stay paired when this builder is copied.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRPocL7() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        ' If this assignment were removed, the box would still be returned and rendered, but the
        ' UBRPocL7 field would no longer refer to it, so page code reading that field would miss
        ' what the user typed.
        UBRPocL7 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL7"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the last box of the Poc row; the div builder adds it just before the resource-backed
    ''' block that ends the Poc row and opens the Rec row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRPocL8() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRPocL8 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRPocL8"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R8 box of the Rec row; where it appears on screen is set by the call order in the
    ''' div builder, not by where this function sits, and there the Rec row begins with R8 and
    ''' counts down to R1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR8() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR8 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' ID and field name match exactly; keep them matched, because ASP.NET rejects duplicate
        ' IDs within one naming container and a copied builder left with an old ID would clash.
        ctrl.ID = "UBRRecR8"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R7 box of the Rec row, which the div builder places right after R8, separated by
    ''' the repeated cell-closing literal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR7() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR7 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR7"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R6 box of the Rec row; it is the third right-side box, counting down from R8.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR6() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR6 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR6"
        ' A cap of three characters lets through entries such as 12 or 3.5 but stops 12.5 at its
        ' fourth character; the value stays a string, and nothing in these builders parses or
        ' checks it.
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R5 box of the Rec row, placed between R6 and R4 by the div builder.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR5() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR5 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR5"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R4 box of the Rec row; like every builder here, it returns the control and leaves
    ''' attaching it to the caller.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR4() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR4 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR4"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R3 box of the Rec row, the sixth right-side box counting down from R8.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR3() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR3 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR3"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R2 box of the Rec row, followed in the div by one more cell-closing literal and
    ''' then R1.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR2() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR2 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR2"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R1 box, the last right-side box of the Rec row; after it the div builder inserts
    ''' a resource block of size 329, the same size as the block between R1 and L1 in the Poc row.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecR1() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecR1 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR1"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L1 box, the first left-side box of the Rec row; the left half counts upward from
    ''' here to L8, while the right half counted down.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL1() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL1 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL1"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L2 box of the Rec row, placed after L1 by the div builder.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL2() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL2 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL2"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L3 box of the Rec row, the third left-side box.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL3() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL3 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL3"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L4 box of the Rec row; its ID, like every ID here, is set after the field
    ''' assignment, and the order between the two does not change the result.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL4() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL4 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL4"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L5 box of the Rec row, placed between L4 and L6.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL5() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL5 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL5"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L6 box of the Rec row, the sixth box of the left half.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL6() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL6 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL6"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L7 box of the Rec row, followed by one last cell-closing literal before L8.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL7() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL7 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL7"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L8 box, the last child input the div builder adds; the literal that follows it
    ''' closes its cell and the rest of the table markup.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlUBRRecL8() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        UBRRecL8 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL8"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the upper-right container div and its children in render order: resource markup, the
    ''' image, more resource markup, a Poc row of sixteen boxes, a separator, a Rec row of sixteen
    ''' boxes, then closing markup. Each row runs R8 down to R1, a resource separator, then L1 up to
    ''' L8. The resource blocks are read back to back: each offset is the previous offset plus the
    ''' previous size. Moving, adding or removing a call changes which box lands in which table
    ''' column.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControldivUpperBuccalRgt() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        ' An HtmlGenericControl created with the tag name div renders as a div element and can
        ' hold child controls, which lets the inputs and literals below nest inside it.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        divUpperBuccalRgt = ctrl
        ctrl.ID = "divUpperBuccalRgt"
        ' The style value carries a line break and indentation; browsers treat that whitespace
        ' inside an inline style as insignificant, so only the declarations matter.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: left; border-color: gray; border-width: 1px; border-style: dotted;")
        Dim imgCtrl As Global.System.Web.UI.HtmlControls.HtmlImage
        ' These locals only carry each built control from its builder to AddParsedSubObject; the
        ' page fields set inside the builders are what the rest of the page uses to reach the
        ' boxes.
        Dim pocL1Ctrl, pocL2Ctrl, pocL3Ctrl, pocL4Ctrl, pocL5Ctrl, pocL6Ctrl, pocL7Ctrl, pocL8Ctrl, recR8Ctrl, recR7Ctrl, pocR8Ctrl, recR6Ctrl, recR5Ctrl, recR4Ctrl, recR3Ctrl, recR2Ctrl, recR1Ctrl, recL1Ctrl, recL2Ctrl, recL3Ctrl, recL4Ctrl, pocR7Ctrl, recL5Ctrl, recL6Ctrl, recL7Ctrl, recL8Ctrl, pocR6Ctrl, pocR5Ctrl, pocR4Ctrl, pocR3Ctrl, pocR2Ctrl, pocR1Ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' Calls go through IParserAccessor, whose AddParsedSubObject on this control appends to
        ' its Controls collection, so each call below adds the next child in render order.
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        ' CreateResourceBasedLiteralControl takes an offset and a size into the page's string
        ' resource, with True marking the text as ASCII-only; this first block renders before the
        ' image.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(114873, 704, True))
        imgCtrl = __BuildControlimgUpperBuccalRgt()
        parser.AddParsedSubObject(imgCtrl)
        ' Offset 115577 equals 114873 + 704, the end of the previous block, and this block of size
        ' 3611 sits between the image and the first Poc box.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(115577, 3611, True))
        ' The Poc row starts at R8 and counts down to R1, then continues from L1 up to L8 after
        ' the separator block.
        pocR8Ctrl = __BuildControlUBRPocR8()
        parser.AddParsedSubObject(pocR8Ctrl)
        ' Each repeated literal closes the current cell and opens the next, so every box sits in
        ' its own td; dropping one would put two boxes in one cell and shift every later column by
        ' one.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR7Ctrl = __BuildControlUBRPocR7()
        parser.AddParsedSubObject(pocR7Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR6Ctrl = __BuildControlUBRPocR6()
        parser.AddParsedSubObject(pocR6Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR5Ctrl = __BuildControlUBRPocR5()
        parser.AddParsedSubObject(pocR5Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR4Ctrl = __BuildControlUBRPocR4()
        parser.AddParsedSubObject(pocR4Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR3Ctrl = __BuildControlUBRPocR3()
        parser.AddParsedSubObject(pocR3Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR2Ctrl = __BuildControlUBRPocR2()
        parser.AddParsedSubObject(pocR2Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR1Ctrl = __BuildControlUBRPocR1()
        parser.AddParsedSubObject(pocR1Ctrl)
        ' Offset 119188 equals 115577 + 3611, and this block of size 329 separates R1 from L1 in
        ' the Poc row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(119188, 329, True))
        ' The left half counts upward, L1 to L8, mirroring the downward count of the right half.
        pocL1Ctrl = __BuildControlUBRPocL1()
        parser.AddParsedSubObject(pocL1Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL2Ctrl = __BuildControlUBRPocL2()
        parser.AddParsedSubObject(pocL2Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL3Ctrl = __BuildControlUBRPocL3()
        parser.AddParsedSubObject(pocL3Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL4Ctrl = __BuildControlUBRPocL4()
        parser.AddParsedSubObject(pocL4Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL5Ctrl = __BuildControlUBRPocL5()
        parser.AddParsedSubObject(pocL5Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL6Ctrl = __BuildControlUBRPocL6()
        parser.AddParsedSubObject(pocL6Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL7Ctrl = __BuildControlUBRPocL7()
        parser.AddParsedSubObject(pocL7Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL8Ctrl = __BuildControlUBRPocL8()
        parser.AddParsedSubObject(pocL8Ctrl)
        ' Offset 119517 equals 119188 + 329; this block of size 398 ends the Poc row and leads
        ' into the Rec row before R8.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(119517, 398, True))
        ' The Rec row repeats the Poc layout exactly: R8 down to R1, a separator, then L1 up to
        ' L8.
        recR8Ctrl = __BuildControlUBRRecR8()
        parser.AddParsedSubObject(recR8Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR7Ctrl = __BuildControlUBRRecR7()
        parser.AddParsedSubObject(recR7Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR6Ctrl = __BuildControlUBRRecR6()
        parser.AddParsedSubObject(recR6Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR5Ctrl = __BuildControlUBRRecR5()
        parser.AddParsedSubObject(recR5Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR4Ctrl = __BuildControlUBRRecR4()
        parser.AddParsedSubObject(recR4Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR3Ctrl = __BuildControlUBRRecR3()
        parser.AddParsedSubObject(recR3Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR2Ctrl = __BuildControlUBRRecR2()
        parser.AddParsedSubObject(recR2Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR1Ctrl = __BuildControlUBRRecR1()
        parser.AddParsedSubObject(recR1Ctrl)
        ' Offset 119915 equals 119517 + 398, and its size, 329, matches the Poc row's middle
        ' separator.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(119915, 329, True))
        recL1Ctrl = __BuildControlUBRRecL1()
        parser.AddParsedSubObject(recL1Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL2Ctrl = __BuildControlUBRRecL2()
        parser.AddParsedSubObject(recL2Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL3Ctrl = __BuildControlUBRRecL3()
        parser.AddParsedSubObject(recL3Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL4Ctrl = __BuildControlUBRRecL4()
        parser.AddParsedSubObject(recL4Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL5Ctrl = __BuildControlUBRRecL5()
        parser.AddParsedSubObject(recL5Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL6Ctrl = __BuildControlUBRRecL6()
        parser.AddParsedSubObject(recL6Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL7Ctrl = __BuildControlUBRRecL7()
        parser.AddParsedSubObject(recL7Ctrl)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL8Ctrl = __BuildControlUBRRecL8()
        parser.AddParsedSubObject(recL8Ctrl)
        ' The closing literal ends the last cell, the row, the table and a div; the
        ' HtmlGenericControl writes its own end tag after its children, so every tag closed here
        ' must have been opened in the earlier resource blocks.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the lower-right image with plain attributes that are rendered for client script to
    ''' read; nothing in these builders reads them on the server.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlimgLowerBuccalRgt() As Global.System.Web.UI.HtmlControls.HtmlImage
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlImage = New Global.System.Web.UI.HtmlControls.HtmlImage()
        imgLowerBuccalRgt = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' Sizing and z-index are set inline, and the line break inside the string is only
        ' whitespace within the style.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 50px; height: 100%;" & vbCrLf & "                                        z-index: 24;")
        ctrl.ID = "imgLowerBuccalRgt"
        ' Src is an empty string here, and data-url is also set to an empty string just below, so
        ' the image has no source until something else assigns one.
        ctrl.Src = ""
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-url", "")
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        ' usemap links the image to the HTML map element named LowerBuccalMap, matched by the text
        ' after the hash, so renaming either side breaks the clickable regions.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("usemap", "#LowerBuccalMap")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R8 box of the lower Poc set, with the same construction as the upper boxes but
    ''' filling the LBR fields; like the others, it returns the control for a caller to attach.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR8() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR8 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID string must match the LBRPocR8 field pairing used for the upper boxes; keep the
        ' LBR and UBR prefixes distinct so that upper and lower IDs never clash.
        ctrl.ID = "LBRPocR8"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R7 box of the lower Poc set, with the same three-character cap and 20px width as
    ''' every input box here.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR7() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR7 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR7"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R6 box of the lower Poc set; only the field and the ID string change from its
    ''' neighbours.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR6() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR6 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR6"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R5 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR5() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR5 = ctrl
        ' The type attribute goes in through the attribute collection, so it is emitted as given,
        ' just as on the upper boxes.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR5"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R4 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR4() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR4 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR4"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R3 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR3() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR3 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR3"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R2 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR2() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR2 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR2"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the R1 box, the last right-side box of the lower Poc set by its naming.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocR1() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocR1 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR1"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L1 box of the lower Poc set, the first of its left-side boxes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocL1() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocL1 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL1"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L2 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocL2() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocL2 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL2"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L3 box of the lower Poc set.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocL3() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocL3 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL3"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the L4 box of the lower Poc set; as with every builder here, the field is set before
    ''' the control is configured and returned.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Private Function __BuildControlLBRPocL4() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LBRPocL4 = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL4"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

End Class
End Namespace
