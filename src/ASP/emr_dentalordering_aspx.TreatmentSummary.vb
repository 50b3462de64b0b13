Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebParts
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds the LLRRecL4 box with the same type, ID, three-character limit and 20px style as the
    ''' UPRRec builders. It returns ctrl directly, without a separate result variable, so the object
    ''' handed back is the one the field holds.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL4() As HtmlInputText
        ' Each call makes a new box. Since __BuildControldivUpperLingualRgt calls every one of
        ' these builders once, each run of it replaces all the fields they set with fresh
        ' controls.
        Dim ctrl As HtmlInputText = New HtmlInputText()
        ' The LLR builders keep the field-equals-ID rule, so the LLRRecL4 field and the control
        ' with ID LLRRecL4 are one object.
        LLRRecL4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL4"
        ' The limit is 3, as for all LLRRec boxes shown here; the browser refuses a fourth
        ' character.
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL5() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL5"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL6() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL6"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL7() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL7"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL8() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL8"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' The LLRMob builders are identical to the LLRRec ones except for MaxLength 1. They are
    ''' declared R8 down to R1 and then L1 up to L8, the same order in which the div builder adds
    ''' them.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR8() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR8"
        ' Only one character fits: entering "3" works, and any second keystroke is refused by the
        ' browser.
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR7() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR7"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR6() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR6"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR5() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR5"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR4() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR4"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR3() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR3"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR2() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR2"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR1() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobR1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR1"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL1() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL1 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL1"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL2() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL2 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL2"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL3() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL3 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL3"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL4() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL4 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL4"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL5() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL5 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL5"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL6() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL6 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL6"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL7() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL7 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL7"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' This is the last of the LLRMob builders. Its box is the final input added to
    ''' divUpperLingualRgt, just before the literal that closes the table.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL8() As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRMobL8 = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL8"
        ctrl.MaxLength = 1
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds divUpperLingualRgt and fills it, in render order, with static markup, an image and
    ''' forty-eight text boxes. These are the LLRPoc, LLRRec and LLRMob sets of sixteen, each added
    ''' R8 down to R1 and then L1 up to L8. Static pieces between the boxes supply the table cells
    ''' around them, so the order of the AddParsedSubObject calls is the layout: moving one call
    ''' moves that box into another cell.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivUpperLingualRgt() As HtmlGenericControl
        ' HtmlGenericControl("div") renders its own opening and closing div tags around whatever
        ' children are added below.
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        divUpperLingualRgt = ctrl
        ctrl.ID = "divUpperLingualRgt"
        ' This single style attribute floats the div right at 49.5% of its container's width, with
        ' a dotted 1px gray border. The line break and indentation inside the string fall between
        ' declarations, where CSS ignores whitespace.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: right; border-color: gray; border-width: 1px; border-style: dotted;")
        ' AddParsedSubObject appends children one at a time, so each call below places its control
        ' after all earlier ones in the rendered output.
        Dim parser As IParserAccessor = ctrl
        ' CreateResourceBasedLiteralControl takes static markup from the page's compiled string
        ' resource by offset and length; here the chunk starts at 131779 with length 771. 131779 +
        ' 771 = 132550, which is the offset used two calls later, so the chunks are read back to
        ' back.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(131779, 771, True))
        ' The image is the only non-input control in the div, and it sits between the first two
        ' static chunks.
        Dim img As HtmlImage = __BuildControlimgUpperLingualRgt()
        parser.AddParsedSubObject(img)
        ' Offset 132550 continues the sequence, and length 3623 ends at 136173, exactly where the
        ' chunk after LLRPocR1 starts. Editing one offset or length without the ones after it
        ' would slice the wrong markup into the page.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(132550, 3623, True))
        ' Only the returned box and its position matter here; whatever settings the LLRPoc builder
        ' applies stay inside that builder.
        Dim pocR8 As HtmlInputText = __BuildControlLLRPocR8()
        parser.AddParsedSubObject(pocR8)
        ' Each of these literals closes the cell holding the box just added and opens the next
        ' cell, so the calls must alternate box, separator, box. Dropping one separator would put
        ' two boxes in one cell and shift every later box one cell earlier.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR7 As HtmlInputText = __BuildControlLLRPocR7()
        parser.AddParsedSubObject(pocR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR6 As HtmlInputText = __BuildControlLLRPocR6()
        parser.AddParsedSubObject(pocR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR5 As HtmlInputText = __BuildControlLLRPocR5()
        parser.AddParsedSubObject(pocR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR4 As HtmlInputText = __BuildControlLLRPocR4()
        parser.AddParsedSubObject(pocR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR3 As HtmlInputText = __BuildControlLLRPocR3()
        parser.AddParsedSubObject(pocR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR2 As HtmlInputText = __BuildControlLLRPocR2()
        parser.AddParsedSubObject(pocR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocR1 As HtmlInputText = __BuildControlLLRPocR1()
        parser.AddParsedSubObject(pocR1)
        ' In place of the usual cell separator, a static chunk of length 329 follows R1. The same
        ' length recurs after LLRRecR1 and LLRMobR1, and a length of 398 follows LLRPocL8 and
        ' LLRRecL8. So the R-to-L boundary and the boundary after L8 each carry their own repeated
        ' markup.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(136173, 329, True))
        ' The L boxes start at L1 right after R1, so in markup order the cells run R8 through R1
        ' and then L1 through L8.
        Dim pocL1 As HtmlInputText = __BuildControlLLRPocL1()
        parser.AddParsedSubObject(pocL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL2 As HtmlInputText = __BuildControlLLRPocL2()
        parser.AddParsedSubObject(pocL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL3 As HtmlInputText = __BuildControlLLRPocL3()
        parser.AddParsedSubObject(pocL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL4 As HtmlInputText = __BuildControlLLRPocL4()
        parser.AddParsedSubObject(pocL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL5 As HtmlInputText = __BuildControlLLRPocL5()
        parser.AddParsedSubObject(pocL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL6 As HtmlInputText = __BuildControlLLRPocL6()
        parser.AddParsedSubObject(pocL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL7 As HtmlInputText = __BuildControlLLRPocL7()
        parser.AddParsedSubObject(pocL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim pocL8 As HtmlInputText = __BuildControlLLRPocL8()
        parser.AddParsedSubObject(pocL8)
        ' 136173 + 329 = 136502, so this chunk also starts where the previous one ended. It closes
        ' the LLRPoc run and leads into the LLRRec run.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(136502, 398, True))
        ' The LLRRec run repeats the same sixteen-box sequence from R8 to L8, this time with
        ' three-character boxes.
        Dim recR8 As HtmlInputText = __BuildControlLLRRecR8()
        parser.AddParsedSubObject(recR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR7 As HtmlInputText = __BuildControlLLRRecR7()
        parser.AddParsedSubObject(recR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR6 As HtmlInputText = __BuildControlLLRRecR6()
        parser.AddParsedSubObject(recR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR5 As HtmlInputText = __BuildControlLLRRecR5()
        parser.AddParsedSubObject(recR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR4 As HtmlInputText = __BuildControlLLRRecR4()
        parser.AddParsedSubObject(recR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR3 As HtmlInputText = __BuildControlLLRRecR3()
        parser.AddParsedSubObject(recR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR2 As HtmlInputText = __BuildControlLLRRecR2()
        parser.AddParsedSubObject(recR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recR1 As HtmlInputText = __BuildControlLLRRecR1()
        parser.AddParsedSubObject(recR1)
        ' 136502 + 398 = 136900, so the chunks stay contiguous here too.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(136900, 329, True))
        Dim recL1 As HtmlInputText = __BuildControlLLRRecL1()
        parser.AddParsedSubObject(recL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL2 As HtmlInputText = __BuildControlLLRRecL2()
        parser.AddParsedSubObject(recL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL3 As HtmlInputText = __BuildControlLLRRecL3()
        parser.AddParsedSubObject(recL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL4 As HtmlInputText = __BuildControlLLRRecL4()
        parser.AddParsedSubObject(recL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL5 As HtmlInputText = __BuildControlLLRRecL5()
        parser.AddParsedSubObject(recL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL6 As HtmlInputText = __BuildControlLLRRecL6()
        parser.AddParsedSubObject(recL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL7 As HtmlInputText = __BuildControlLLRRecL7()
        parser.AddParsedSubObject(recL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim recL8 As HtmlInputText = __BuildControlLLRRecL8()
        parser.AddParsedSubObject(recL8)
        ' 136900 + 329 = 137229. After this chunk, the one-character LLRMob boxes begin.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(137229, 398, True))
        Dim mobR8 As HtmlInputText = __BuildControlLLRMobR8()
        parser.AddParsedSubObject(mobR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR7 As HtmlInputText = __BuildControlLLRMobR7()
        parser.AddParsedSubObject(mobR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR6 As HtmlInputText = __BuildControlLLRMobR6()
        parser.AddParsedSubObject(mobR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR5 As HtmlInputText = __BuildControlLLRMobR5()
        parser.AddParsedSubObject(mobR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR4 As HtmlInputText = __BuildControlLLRMobR4()
        parser.AddParsedSubObject(mobR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR3 As HtmlInputText = __BuildControlLLRMobR3()
        parser.AddParsedSubObject(mobR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR2 As HtmlInputText = __BuildControlLLRMobR2()
        parser.AddParsedSubObject(mobR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobR1 As HtmlInputText = __BuildControlLLRMobR1()
        parser.AddParsedSubObject(mobR1)
        ' 137229 + 398 = 137627. This is the last resource chunk in the div, and 137627 + 329 =
        ' 137956 is where the next chunk, in divPreviousTreatmentEntries, starts.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(137627, 329, True))
        Dim mobL1 As HtmlInputText = __BuildControlLLRMobL1()
        parser.AddParsedSubObject(mobL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL2 As HtmlInputText = __BuildControlLLRMobL2()
        parser.AddParsedSubObject(mobL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL3 As HtmlInputText = __BuildControlLLRMobL3()
        parser.AddParsedSubObject(mobL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL4 As HtmlInputText = __BuildControlLLRMobL4()
        parser.AddParsedSubObject(mobL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL5 As HtmlInputText = __BuildControlLLRMobL5()
        parser.AddParsedSubObject(mobL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL6 As HtmlInputText = __BuildControlLLRMobL6()
        parser.AddParsedSubObject(mobL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL7 As HtmlInputText = __BuildControlLLRMobL7()
        parser.AddParsedSubObject(mobL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        Dim mobL8 As HtmlInputText = __BuildControlLLRMobL8()
        parser.AddParsedSubObject(mobL8)
        ' Closes the last cell, the row and the table that were opened in the static markup. The
        ' </div> here ends an element that was also opened in that markup, because the generated
        ' div writes its own closing tag after its children; adding another would unbalance the
        ' page.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        ' The div comes back with all its children attached but no parent of its own.
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds divTreatmentSummary, a div that starts hidden and holds only a whitespace literal, so
    ''' any content has to be added to it after it is built.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivTreatmentSummary() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        divTreatmentSummary = ctrl
        ctrl.ID = "divTreatmentSummary"
        ' pre-wrap keeps line breaks and runs of spaces in any text placed in the div. break-word
        ' lets long unbroken words wrap instead of running past the 10px padding.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "white-space:pre-wrap; word-wrap:break-word; padding: 10px;")
        ' With Visible set to False, neither the div nor its children are rendered, so the browser
        ' has no element with this ID until code sets Visible to True.
        ctrl.Visible = False
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                   "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the visible box that wraps static markup and the hidden summary div; its only caller
    ''' is the template method for UpdatePanel4.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivPreviousTreatmentEntries() As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        divPreviousTreatmentEntries = ctrl
        ' Records this page as the template control that contains the div; neither of the other
        ' divs built in this file sets it.
        ctrl.TemplateControl = Me
        ctrl.ID = "divPreviousTreatmentEntries"
        ' The class value contains a double space, which browsers treat like a single separator
        ' between the three class names.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "TSDashBoard  LGBorder LGShadow")
        ' Visible True is already the default. The effect is that this outer box renders while the
        ' summary inside it, built with Visible False, renders nothing, leaving only the static
        ' markup and the closing text.
        ctrl.Visible = True
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-bottom: 10px; margin-top:10px;")
        Dim parser As IParserAccessor = ctrl
        ' This chunk has length 420 and starts at 137956, directly after the last chunk used in
        ' divUpperLingualRgt.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(137956, 420, True))
        ' Adding the summary after the static chunk places it inside the element that chunk opens,
        ' which the next literal closes.
        Dim summary As HtmlGenericControl = __BuildControldivTreatmentSummary()
        parser.AddParsedSubObject(summary)
        ' This </div> closes an element from the static chunk above, not
        ' divPreviousTreatmentEntries itself, whose own end tag is rendered after its children.
        parser.AddParsedSubObject(New LiteralControl("  " & vbCrLf & "                               </div>" & vbCrLf & "                           "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Template build method for UpdatePanel4. When the panel instantiates its ContentTemplate, it
    ''' calls this method with the container control, and the content built here goes into that
    ''' container. Each call builds a new divPreviousTreatmentEntries and divTreatmentSummary and
    ''' rebinds both fields, so those fields refer to rendered controls only after the template has
    ''' been instantiated.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control91(ByVal __ctrl As Control)
        Dim parser As IParserAccessor = __ctrl
        ' Whitespace literals around the div only reproduce the markup's indentation and add no
        ' elements of their own.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                           "))
        Dim entries As HtmlGenericControl = __BuildControldivPreviousTreatmentEntries()
        parser.AddParsedSubObject(entries)
        parser.AddParsedSubObject(New LiteralControl("                                " & vbCrLf & "                           "))
    End Sub

    ''' <summary>
    ''' Creates the trigger that ties UpdatePanel4 to the ServerClick event of the control whose ID
    ''' is btnLoadPreviousData. The trigger stores only that ID string, so a control with that ID
    ''' must exist where the panel can find it, or the trigger cannot be resolved.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control93() As AsyncPostBackTrigger
        Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
        trigger.ControlID = "btnLoadPreviousData"
        ' The event is named as a string and must match an event the button actually exposes. A
        ' click raising ServerClick on btnLoadPreviousData then posts back asynchronously and
        ' refreshes UpdatePanel4.
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    ''' <summary>
    ''' Fills the collection passed in rather than returning one, so the trigger lands directly in
    ''' UpdatePanel4's own Triggers.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control92(ByVal __ctrl As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control93()
        __ctrl.Add(trigger)
    End Sub

    ''' <summary>
    ''' Builds UpdatePanel4 with a deferred content template and one trigger; the panel's children
    ''' come from __BuildControl__control91, not from this method.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel4() As UpdatePanel
        Dim ctrl As UpdatePanel = New UpdatePanel()
        UpdatePanel4 = ctrl
        ' Wrapping __BuildControl__control91 in a CompiledTemplateBuilder stores how to build the
        ' content; nothing inside the panel exists yet when this line runs.
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control91))
        ctrl.ID = "UpdatePanel4"
        ' In Conditional mode, the panel is refreshed on a partial postback only in three cases:
        ' one of its triggers fires, a control inside it posts back (ChildrenAsTriggers defaults
        ' to True), or Update is called. For example, a click on btnLoadPreviousData refreshes it,
        ' while an asynchronous postback from an unrelated panel leaves its content as it was.
        ctrl.UpdateMode = UpdatePanelUpdateMode.Conditional
        ' The Triggers collection is filled after the template and ID are set. Since the trigger
        ' holds only an ID string, btnLoadPreviousData does not need to exist yet.
        __BuildControl__control92(ctrl.Triggers)
        Return ctrl
    End Function
End Class
End Namespace
