Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds a beige, dotted-bordered div that holds one image and forty-eight small text inputs,
    ''' and also defines a builder for a second image and one builder per LLR input. The div builder
    ''' calls a per-input builder for each field. Each builder creates its HtmlInputText, stores it
    ''' in the page field of the same name and returns it. The div then attaches it as a child.
    ''' Because children are attached in call order, the sequence of AddParsedSubObject calls below
    ''' is exactly the sequence of rendered HTML, with literal markup between inputs. The page
    ''' fields assigned by every builder are the shared state through which other page code reaches
    ''' these controls after construction.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivUpperpalatalRgt() As HtmlGenericControl
        ' Holds the value handed back to the caller; it is set only after every child has been
        ' attached, so the caller never sees a partly filled div.
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        ' Storing the div in the page field before its children are added lets other page code
        ' reach this element through divUpperpalatalRgt; the field and the ID set next must stay
        ' paired.
        divUpperpalatalRgt = ctrl
        ctrl.ID = "divUpperpalatalRgt"
        ' The style is written as one raw attribute string, so the embedded vbCrLf and indentation
        ' go into the rendered style value, where CSS ignores them. At 49.5% width and float left,
        ' two such panels would take 99% of a row, leaving 1% for the 1px dotted borders.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: left; border-color: gray; border-width: 1px; border-style: dotted;")
        Dim ctrlImgUpperpalatalRgt As HtmlImage
        ' Three groups, Poc, Rec and Mob, of sixteen inputs each, declared in no useful order.
        ' What fixes the rendered order is the call sequence below, where each group runs R8 down
        ' to R1 and then L1 up to L8.
        Dim ctrlPocL1, ctrlPocL2, ctrlPocL3, ctrlPocL4, ctrlPocL5, ctrlPocL6, ctrlPocL7, ctrlPocL8, ctrlRecR8, ctrlRecR7, ctrlPocR8, ctrlRecR6, ctrlRecR5, ctrlRecR4, ctrlRecR3, ctrlRecR2, ctrlRecR1, ctrlRecL1, ctrlRecL2, ctrlRecL3, ctrlRecL4, ctrlPocR7, ctrlRecL5, ctrlRecL6, ctrlRecL7, ctrlRecL8, ctrlMobR8, ctrlMobR7, ctrlMobR6, ctrlMobR5, ctrlMobR4, ctrlMobR3, ctrlPocR6, ctrlMobR2, ctrlMobR1, ctrlMobL1, ctrlMobL2, ctrlMobL3, ctrlMobL4, ctrlMobL5, ctrlMobL6, ctrlMobL7, ctrlMobL8, ctrlPocR5, ctrlPocR4, ctrlPocR3, ctrlPocR2, ctrlPocR1 As HtmlInputText
        ' Children go in through IParserAccessor.AddParsedSubObject, the same path the page parser
        ' uses for markup, which appends each one to the div's Controls collection in the order of
        ' the calls.
        Dim parser As IParserAccessor = ctrl
        ' CreateResourceBasedLiteralControl returns a literal whose text is a slice of the page's
        ' resource string at the given offset and length; True marks the slice as ASCII-only. The
        ' slices here are contiguous: 125590 + 745 = 126335, exactly where the next slice starts.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(125590, 745, True))
        ' The image is built and attached between the first and second resource slices, so it
        ' renders after the leading markup and before the first input.
        ctrlImgUpperpalatalRgt = __BuildControlimgUpperpalatalRgt()
        parser.AddParsedSubObject(ctrlImgUpperpalatalRgt)
        ' This slice runs from 126335 to 126335 + 3661 = 129996, which is where the slice
        ' following the R1 input of this group begins, so the resource text is consumed without
        ' gaps even though inputs sit between the slices.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(126335, 3661, True))
        ' The first group starts at R8. Each input is followed by a plain literal that closes its
        ' cell and opens the next one, except after R1 and L8, where a resource slice is used
        ' instead.
        ctrlPocR8 = __BuildControlUPRPocR8()
        parser.AddParsedSubObject(ctrlPocR8)
        ' This literal is repeated verbatim between neighbouring inputs. Its indentation only
        ' affects how the HTML looks, but the </td> and <td> pair must stay balanced, or every
        ' later input shifts into the wrong cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR7 = __BuildControlUPRPocR7()
        parser.AddParsedSubObject(ctrlPocR7)
        ' Each plain break creates a fresh LiteralControl, so all forty-two of these breaks are
        ' separate child controls and not one shared instance.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR6 = __BuildControlUPRPocR6()
        parser.AddParsedSubObject(ctrlPocR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR5 = __BuildControlUPRPocR5()
        parser.AddParsedSubObject(ctrlPocR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR4 = __BuildControlUPRPocR4()
        parser.AddParsedSubObject(ctrlPocR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR3 = __BuildControlUPRPocR3()
        parser.AddParsedSubObject(ctrlPocR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR2 = __BuildControlUPRPocR2()
        parser.AddParsedSubObject(ctrlPocR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocR1 = __BuildControlUPRPocR1()
        parser.AddParsedSubObject(ctrlPocR1)
        ' Between R1 and L1 a 329-character slice, from 129996 to 130325, takes the place of the
        ' plain cell break. The same length of 329 recurs at 130723 and 131450 at the same point
        ' in the Rec and Mob groups.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(129996, 329, True))
        ' The left half counts upward from L1 to L8, mirroring the right half, which counted down
        ' from R8 to R1.
        ctrlPocL1 = __BuildControlUPRPocL1()
        parser.AddParsedSubObject(ctrlPocL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL2 = __BuildControlUPRPocL2()
        parser.AddParsedSubObject(ctrlPocL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL3 = __BuildControlUPRPocL3()
        parser.AddParsedSubObject(ctrlPocL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL4 = __BuildControlUPRPocL4()
        parser.AddParsedSubObject(ctrlPocL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL5 = __BuildControlUPRPocL5()
        parser.AddParsedSubObject(ctrlPocL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL6 = __BuildControlUPRPocL6()
        parser.AddParsedSubObject(ctrlPocL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL7 = __BuildControlUPRPocL7()
        parser.AddParsedSubObject(ctrlPocL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlPocL8 = __BuildControlUPRPocL8()
        parser.AddParsedSubObject(ctrlPocL8)
        ' After L8 a 398-character slice, from 130325 to 130723, separates the Poc group from the
        ' Rec group. The same length of 398 recurs at 131052, before the Mob group.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(130325, 398, True))
        ' The Rec group repeats the Poc layout exactly: R8 to R1, a 329-character slice, then L1
        ' to L8, each input in its own cell.
        ctrlRecR8 = __BuildControlUPRRecR8()
        parser.AddParsedSubObject(ctrlRecR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR7 = __BuildControlUPRRecR7()
        parser.AddParsedSubObject(ctrlRecR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR6 = __BuildControlUPRRecR6()
        parser.AddParsedSubObject(ctrlRecR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR5 = __BuildControlUPRRecR5()
        parser.AddParsedSubObject(ctrlRecR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR4 = __BuildControlUPRRecR4()
        parser.AddParsedSubObject(ctrlRecR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR3 = __BuildControlUPRRecR3()
        parser.AddParsedSubObject(ctrlRecR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR2 = __BuildControlUPRRecR2()
        parser.AddParsedSubObject(ctrlRecR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecR1 = __BuildControlUPRRecR1()
        parser.AddParsedSubObject(ctrlRecR1)
        ' 130325 + 398 = 130723, so this slice again starts where the previous one ended and runs
        ' to 130723 + 329 = 131052.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(130723, 329, True))
        ctrlRecL1 = __BuildControlUPRRecL1()
        parser.AddParsedSubObject(ctrlRecL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL2 = __BuildControlUPRRecL2()
        parser.AddParsedSubObject(ctrlRecL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL3 = __BuildControlUPRRecL3()
        parser.AddParsedSubObject(ctrlRecL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL4 = __BuildControlUPRRecL4()
        parser.AddParsedSubObject(ctrlRecL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL5 = __BuildControlUPRRecL5()
        parser.AddParsedSubObject(ctrlRecL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL6 = __BuildControlUPRRecL6()
        parser.AddParsedSubObject(ctrlRecL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL7 = __BuildControlUPRRecL7()
        parser.AddParsedSubObject(ctrlRecL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlRecL8 = __BuildControlUPRRecL8()
        parser.AddParsedSubObject(ctrlRecL8)
        ' 131052 + 398 = 131450, the offset of the mid-group slice in the Mob group that follows.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(131052, 398, True))
        ' The Mob group is the third and last group, laid out the same way as the two before it.
        ctrlMobR8 = __BuildControlUPRMobR8()
        parser.AddParsedSubObject(ctrlMobR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR7 = __BuildControlUPRMobR7()
        parser.AddParsedSubObject(ctrlMobR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR6 = __BuildControlUPRMobR6()
        parser.AddParsedSubObject(ctrlMobR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR5 = __BuildControlUPRMobR5()
        parser.AddParsedSubObject(ctrlMobR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR4 = __BuildControlUPRMobR4()
        parser.AddParsedSubObject(ctrlMobR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR3 = __BuildControlUPRMobR3()
        parser.AddParsedSubObject(ctrlMobR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR2 = __BuildControlUPRMobR2()
        parser.AddParsedSubObject(ctrlMobR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobR1 = __BuildControlUPRMobR1()
        parser.AddParsedSubObject(ctrlMobR1)
        ' This is the last resource slice, from 131450 to 131450 + 329 = 131779; everything after
        ' L8 in this group is plain literal text.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(131450, 329, True))
        ctrlMobL1 = __BuildControlUPRMobL1()
        parser.AddParsedSubObject(ctrlMobL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL2 = __BuildControlUPRMobL2()
        parser.AddParsedSubObject(ctrlMobL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL3 = __BuildControlUPRMobL3()
        parser.AddParsedSubObject(ctrlMobL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL4 = __BuildControlUPRMobL4()
        parser.AddParsedSubObject(ctrlMobL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL5 = __BuildControlUPRMobL5()
        parser.AddParsedSubObject(ctrlMobL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL6 = __BuildControlUPRMobL6()
        parser.AddParsedSubObject(ctrlMobL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL7 = __BuildControlUPRMobL7()
        parser.AddParsedSubObject(ctrlMobL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        ctrlMobL8 = __BuildControlUPRMobL8()
        parser.AddParsedSubObject(ctrlMobL8)
        ' The closing literal ends the final cell, row and table, plus an inner div. The outer div
        ' itself is rendered by this HtmlGenericControl, so it is not closed here.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        ' Returned only once the image, all forty-eight inputs and every literal between them are
        ' attached.
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the imgUpperLingualRgt image on its own; it is a separate builder from the image used
    ''' inside the div above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlimgUpperLingualRgt() As HtmlImage
        Dim result As HtmlImage
        Dim ctrl As HtmlImage = New HtmlImage()
        ' Assigning the page field first keeps imgUpperLingualRgt pointing at this exact instance
        ' for any later page code.
        imgUpperLingualRgt = ctrl
        ' Attributes go through IAttributeAccessor and are rendered as written. ImgEditor is a
        ' class name for stylesheets or scripts to match; nothing shown here uses it.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' Width and height of 100% are relative to the containing element, and the 50px top margin
        ' pushes the image down inside it. As with the div, the vbCrLf and spaces end up in the
        ' rendered style value.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 50px; height: 100%;" & vbCrLf & "                                        z-index: 24;")
        ctrl.ID = "imgUpperLingualRgt"
        ' The image is built with an empty source and an empty data-url, so nothing here decides
        ' what picture it shows.
        ctrl.Src = ""
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-url", "")
        ' data-tool and data-url are custom data attributes copied onto the rendered img tag
        ' unchanged.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        ' A usemap value starting with '#' refers to an HTML map element whose name is
        ' UpperLingualMap. If that map's name changes, its areas no longer attach to this image.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("usemap", "#UpperLingualMap")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' First of the LLR builders. Every one of them has the same body and differs only in the page
    ''' field it assigns and the ID it sets.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR8() As HtmlInputText
        Dim result As HtmlInputText
        ' A new control is created on each call, so calling a builder twice would replace the page
        ' field with a second instance.
        Dim ctrl As HtmlInputText = New HtmlInputText()
        ' Whatever page code reads LLRPocR8 gets this instance, so the field must be assigned
        ' before the control is returned.
        LLRPocR8 = ctrl
        ' Setting type to text as an attribute repeats what the parameterless HtmlInputText
        ' constructor already uses.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' The ID matches the field name. The posted form key comes from this ID through the
        ' control's UniqueID, so renaming one without the other breaks the link between the input
        ' and its field.
        ctrl.ID = "LLRPocR8"
        ' MaxLength renders as the maxlength attribute, a browser-side cap of three characters:
        ' "7", "12" and "100" fit, while a fourth character cannot be typed.
        ctrl.MaxLength = 3
        ' At 20px wide, the box shows roughly the three characters MaxLength allows.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same pattern as the R8 builder, for R7, the next cell in the right-hand Poc run.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR7 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' The ID and the field name both read LLRPocR7; keep them in step if either changes.
        ctrl.ID = "LLRPocR7"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R6; only the field and the ID differ from its neighbours.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR6 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR6"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R5, with the same three-character cap and 20px width as every LLR input.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR5 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR5"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R4; the new control is stored in LLRPocR4 before it is returned.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR4 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR4"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R3; it returns a fresh, unattached control that its caller must add to a parent
    ''' for it to render.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R2, identical in settings to the other Poc builders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for R1, the last of the right-hand Poc inputs, which count down from R8.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocR1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L1, which starts the left-hand Poc inputs; these count upward to L8.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ' The ID LLRPocL1 is the server ID; the rendered client ID may gain a prefix from
        ' enclosing naming containers.
        ctrl.ID = "LLRPocL1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L2; it differs only in its field and its ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L3, with the same MaxLength of 3 and 20px width.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L4; the assignment to LLRPocL4 happens before any attribute is set.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL4 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL4"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L5, following the same five steps as the others: create, store, set type, set ID
    ''' and MaxLength, set style.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL5 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL5"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L6.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL6 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL6"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L7.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL7 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL7"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builder for L8, the last Poc builder; the Rec builders that follow repeat the same
    ''' right-then-left order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRPocL8 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL8"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' First Rec builder, R8; its body is the same as the Poc builders apart from the LLRRec field
    ''' and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR8() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR8 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR8"
        ' The same three-character cap applies to the Rec inputs, so values such as "10" fit.
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R7.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR7() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR7 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR7"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R6.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR6() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR6 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR6"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R5; the new control is stored in LLRRecR5 before it is returned.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR5() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR5 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR5"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R4.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR4() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR4 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR4"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R3.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for R1, the end of the right-hand Rec run.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecR1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for L1, the start of the left-hand Rec run, which counts upward.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL1() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL1 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL1"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for L2; it differs from L1 only in its field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL2() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL2 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL2"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Rec builder for L3, the last builder here; it has the same type, three-character cap and
    ''' 20px width as every other LLR input.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL3() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LLRRecL3 = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL3"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' The control goes back with no parent; it renders only once the caller attaches it.
        result = ctrl
        Return result
    End Function

End Class
End Namespace
