Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds the UBRRecR7Exam text box. The divUpperBuccalRgtExam builder below places it in the
    ''' second cell of its Rec row, right after R8. The box is stored in its page field, capped at 3
    ''' characters, set to 20px wide and returned.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR7Exam() As HtmlInputText
        ' result always ends up holding the same reference as ctrl, so the value returned is the
        ' object just stored in the field.
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR7Exam = ctrl
        ' For a reference type, CType performs the same interface conversion as DirectCast.
        ' HtmlInputText implements IAttributeAccessor, so SetAttribute writes the attribute for
        ' rendering.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR7Exam"
        ' The browser stops input at 3 characters, so "12" or "123" can be typed but "1234"
        ' cannot. This method applies no check to the posted value.
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR6Exam builder, which fills the third Rec cell. It uses the same steps as R7, with its
    ''' own field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR6Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR6Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR5Exam builder, which fills the fourth Rec cell. Its field and ID are set before the
    ''' div builder adds it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR5Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR5Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR4Exam builder, which fills the fifth Rec cell. The field and ID share the same text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR4Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR4Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR3Exam builder, which fills the sixth Rec cell, with the same cap and width as its
    ''' neighbours.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR3Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR3Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR2Exam builder, which fills the seventh Rec cell. The cell separator literal follows
    ''' it in the div.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR2Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR2Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecR1Exam builder, which fills the eighth Rec cell and is the last of the right half. The
    ''' 329-length split block follows it instead of the short separator.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecR1Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecR1Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecR1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL1Exam builder, which fills the ninth Rec cell, the first one after the split block.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL1Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL1Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL2Exam builder, which fills the tenth Rec cell. Its ID must stay unique among the 32
    ''' boxes in this panel.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL2Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL2Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL3Exam builder, which fills the eleventh Rec cell, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL3Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL3Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL4Exam builder, which fills the twelfth Rec cell. Posted values come back through the
    ''' UniqueID derived from its ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL4Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL4Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL5Exam builder, which fills the thirteenth Rec cell, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL5Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL5Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL6Exam builder, which fills the fourteenth Rec cell, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL6Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL6Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL7Exam builder, which fills the fifteenth Rec cell, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL7Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL7Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' UBRRecL8Exam builder, which fills the sixteenth and last Rec cell. The closing literal that
    ''' ends the table comes right after it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUBRRecL8Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        UBRRecL8Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UBRRecL8Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the upper-buccal div with the same dotted, floated, 49.5%-wide style as
    ''' divUpperpalatalRgtExam. It fills the div with literal markup, one image and 32 text inputs
    ''' in two rows of 16, Poc then Rec, with no Mob row. Each input comes from a per-box builder
    ''' that also sets its page field. The order of the AddParsedSubObject calls fixes each box's
    ''' cell: R8 down to R1, a split block, then L1 up to L8.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControldivUpperBuccalRgtExam() As HtmlGenericControl
        Dim result As HtmlGenericControl
        Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
        ' The field is set first, so page code can use divUpperBuccalRgtExam directly instead of
        ' searching the control tree.
        divUpperBuccalRgtExam = ctrl
        ctrl.ID = "divUpperBuccalRgtExam"
        ' This is the same style string as the other panel; if both share a parent, their 49.5%
        ' widths add up to 99% and leave room for their borders.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: left; border-color: gray; border-width: 1px; border-style: dotted;")
        Dim imgUpperBuccal As HtmlImage
        ' These locals are declared in no particular order. Only the order of the
        ' AddParsedSubObject calls below affects the output.
        Dim txtPocL1, txtPocL2, txtPocL3, txtPocL4, txtPocL5, txtPocL6, txtPocL7, txtPocL8, txtRecR8, txtRecR7, txtPocR8, txtRecR6, txtRecR5, txtRecR4, txtRecR3, txtRecR2, txtRecR1, txtRecL1, txtRecL2, txtRecL3, txtRecL4, txtPocR7, txtRecL5, txtRecL6, txtRecL7, txtRecL8, txtPocR6, txtPocR5, txtPocR4, txtPocR3, txtPocR2, txtPocR1 As HtmlInputText
        ' Adding through IParserAccessor appends to the div's Controls collection in call order.
        Dim parser As IParserAccessor = ctrl
        ' The resource blocks are back to back: 139070 + 791 = 139861, which is the offset of the
        ' next block.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(139070, 791, True))
        ' The image returned here sits between the first two resource blocks.
        imgUpperBuccal = __BuildControlimgUpperBuccalRgtExam()
        parser.AddParsedSubObject(imgUpperBuccal)
        ' This block runs from 139861 to 139861 + 3626 = 143487 and comes just before the first
        ' Poc input.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(139861, 3626, True))
        ' The Poc row starts with its right half, going from R8 down to R1.
        txtPocR8 = __BuildControlUBRPocR8Exam()
        parser.AddParsedSubObject(txtPocR8)
        ' This literal closes one table cell and opens the next, so every input gets its own cell.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR7 = __BuildControlUBRPocR7Exam()
        parser.AddParsedSubObject(txtPocR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR6 = __BuildControlUBRPocR6Exam()
        parser.AddParsedSubObject(txtPocR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR5 = __BuildControlUBRPocR5Exam()
        parser.AddParsedSubObject(txtPocR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR4 = __BuildControlUBRPocR4Exam()
        parser.AddParsedSubObject(txtPocR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR3 = __BuildControlUBRPocR3Exam()
        parser.AddParsedSubObject(txtPocR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR2 = __BuildControlUBRPocR2Exam()
        parser.AddParsedSubObject(txtPocR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR1 = __BuildControlUBRPocR1Exam()
        parser.AddParsedSubObject(txtPocR1)
        ' A split block of length 329, running from 143487 to 143816, sits between R1 and L1.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(143487, 329, True))
        ' The left half of the Poc row runs from L1 up to L8.
        txtPocL1 = __BuildControlUBRPocL1Exam()
        parser.AddParsedSubObject(txtPocL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL2 = __BuildControlUBRPocL2Exam()
        parser.AddParsedSubObject(txtPocL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL3 = __BuildControlUBRPocL3Exam()
        parser.AddParsedSubObject(txtPocL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL4 = __BuildControlUBRPocL4Exam()
        parser.AddParsedSubObject(txtPocL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL5 = __BuildControlUBRPocL5Exam()
        parser.AddParsedSubObject(txtPocL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL6 = __BuildControlUBRPocL6Exam()
        parser.AddParsedSubObject(txtPocL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL7 = __BuildControlUBRPocL7Exam()
        parser.AddParsedSubObject(txtPocL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL8 = __BuildControlUBRPocL8Exam()
        parser.AddParsedSubObject(txtPocL8)
        ' A block of length 398, running from 143816 to 144214, ends the Poc row and leads into
        ' the Rec row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(143816, 398, True))
        ' The Rec row uses the same order as the Poc row, so boxes with the same suffix share a
        ' column.
        txtRecR8 = __BuildControlUBRRecR8Exam()
        parser.AddParsedSubObject(txtRecR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR7 = __BuildControlUBRRecR7Exam()
        parser.AddParsedSubObject(txtRecR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR6 = __BuildControlUBRRecR6Exam()
        parser.AddParsedSubObject(txtRecR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR5 = __BuildControlUBRRecR5Exam()
        parser.AddParsedSubObject(txtRecR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR4 = __BuildControlUBRRecR4Exam()
        parser.AddParsedSubObject(txtRecR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR3 = __BuildControlUBRRecR3Exam()
        parser.AddParsedSubObject(txtRecR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR2 = __BuildControlUBRRecR2Exam()
        parser.AddParsedSubObject(txtRecR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR1 = __BuildControlUBRRecR1Exam()
        parser.AddParsedSubObject(txtRecR1)
        ' Split block for the Rec row, running from 144214 to 144214 + 329 = 144543.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(144214, 329, True))
        txtRecL1 = __BuildControlUBRRecL1Exam()
        parser.AddParsedSubObject(txtRecL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL2 = __BuildControlUBRRecL2Exam()
        parser.AddParsedSubObject(txtRecL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL3 = __BuildControlUBRRecL3Exam()
        parser.AddParsedSubObject(txtRecL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL4 = __BuildControlUBRRecL4Exam()
        parser.AddParsedSubObject(txtRecL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL5 = __BuildControlUBRRecL5Exam()
        parser.AddParsedSubObject(txtRecL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL6 = __BuildControlUBRRecL6Exam()
        parser.AddParsedSubObject(txtRecL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL7 = __BuildControlUBRRecL7Exam()
        parser.AddParsedSubObject(txtRecL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL8 = __BuildControlUBRRecL8Exam()
        parser.AddParsedSubObject(txtRecL8)
        ' This literal closes the last cell, the row, the table and an inner div, so the panel
        ' ends after two rows.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        ' The finished div, with all children in place, is returned for the caller to attach.
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds imgLowerBuccalRgtExam with the same class, style and data-tool as the upper-lingual
    ''' image. Only the field, the ID and the usemap target (#LowerBuccalMapExam) differ.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlimgLowerBuccalRgtExam() As HtmlImage
        Dim result As HtmlImage
        Dim ctrl As HtmlImage = New HtmlImage()
        imgLowerBuccalRgtExam = ctrl
        ' The ImgEditor class ties this image to the same CSS rules and script selectors as other
        ' images carrying that class.
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' margin-top 118px pushes the image down. z-index applies only if the image is positioned
        ' or is a flex or grid item.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 118px; height: 100%;" & vbCrLf & "                                        z-index: 24;")
        ctrl.ID = "imgLowerBuccalRgtExam"
        ctrl.Src = ""
        CType(ctrl, IAttributeAccessor).SetAttribute("data-url", "")
        ' The data-tool value is passed to the browser unchanged and has effect only through
        ' script that reads it.
        CType(ctrl, IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        ' The name after '#' must match a map element on the page; otherwise the image has no
        ' clickable areas.
        CType(ctrl, IAttributeAccessor).SetAttribute("usemap", "#LowerBuccalMapExam")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LBRPocR8Exam text box: it stores the box in the page field, sets type text, sets
    ''' the ID, caps the length at 3 and sets a 20px width, then returns it through result.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR8Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR8Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR8Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR7Exam builder, with the same steps; the field and ID share the same text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR7Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR7Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR6Exam builder. The ID set here is the basis of the form-field name that fills Value
    ''' on postback.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR6Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR6Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR5Exam builder, following the same pattern with its own field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR5Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR5Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR4Exam builder. A duplicate ID within one naming container raises an error in ASP.NET,
    ''' so each builder keeps its own ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR4Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR4Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR3Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR3Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR3Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR2Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR2Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR2Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocR1Exam builder, the last of the R half of the LBR Poc series by name.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocR1Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocR1Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocR1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL1Exam builder, the first of the L half by name. It differs from the R builders only
    ''' in field and ID.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL1Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL1Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL2Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL2Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL2Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL3Exam builder. The inline 20px width overrides stylesheet input widths unless a rule
    ''' uses !important.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL3Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL3Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL4Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL4Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL4Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL5Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL5Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL5Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL6Exam builder. It starts with no Value, so on first load the box renders empty.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL6Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL6Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL7Exam builder, following the same pattern.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL7Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL7Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' LBRPocL8Exam builder, the last of the LBR Poc series by name, with the same 3-character cap
    ''' and 20px width as the rest.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL8Exam() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        LBRPocL8Exam = ctrl
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRPocL8Exam"
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

End Class
End Namespace
