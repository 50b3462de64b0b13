Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds a dotted-bordered div and fills it, in a fixed order, with literal markup blocks, one
    ''' image and 48 text inputs in three rows of 16: Poc, Rec and Mob. Each input comes from its
    ''' own builder, which also stores it in the matching page field. The div's child list and the
    ''' page fields therefore refer to the same objects. The order of the calls below is the render
    ''' order, so moving one call moves that box into another table cell or row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivUpperpalatalRgtExam() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        ' The page field is set before anything else, so page code can reach this div directly
        ' instead of searching the control tree with FindControl.
        divUpperpalatalRgtExam = ctrl
        ' ASP.NET requires IDs to be unique within a naming container. The rendered client id can
        ' differ from this value when a naming container wraps the page content, so script should
        ' not assume they are equal.
        ctrl.ID = "divUpperpalatalRgtExam"
        ' A raw attribute is rendered as written, so the line break and spaces inside the value
        ' are only CSS whitespace. At 49.5% width and floated left, two such panels fit on one
        ' line: 2 × 49.5% = 99%, which leaves 1% for the 1px dotted borders.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: left; border-color: gray; border-width: 1px; border-style: dotted;")
        Dim img As HtmlImage
        ' In a VB Dim list, one As clause types every name, so all sixteen locals are
        ' HtmlInputText, as are those in the next two lines. They only carry each control from its
        ' builder to AddParsedSubObject and hold no lasting state.
        Dim pocR8, pocR7, pocR6, pocR5, pocR4, pocR3, pocR2, pocR1, pocL1, pocL2, pocL3, pocL4, pocL5, pocL6, pocL7, pocL8 As HtmlInputText
        Dim recR8, recR7, recR6, recR5, recR4, recR3, recR2, recR1, recL1, recL2, recL3, recL4, recL5, recL6, recL7, recL8 As HtmlInputText
        Dim mobR8, mobR7, mobR6, mobR5, mobR4, mobR3, mobR2, mobR1, mobL1, mobL2, mobL3, mobL4, mobL5, mobL6, mobL7, mobL8 As HtmlInputText
        ' Adding through IParserAccessor appends to the div's Controls collection in call order,
        ' the same way nested markup is added when the page is parsed.
        Dim parser As IParserAccessor = ctrl
        ' CreateResourceBasedLiteralControl takes static markup from the page's literal resource
        ' by offset and length. The blocks used here are back to back: 149905 + 780 = 150685,
        ' which is exactly the offset of the next block.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(149905, 780, True))
        ' The image goes between the first two resource blocks, so it renders inside whatever
        ' markup the first block opens.
        img = __BuildControlimgUpperpalatalRgtExam()
        parser.AddParsedSubObject(img)
        ' This block runs from 150685 to 150685 + 3673 = 154358 and comes just before the first
        ' input of the Poc row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(150685, 3673, True))
        ' Cells in each row go right half first, R8 down to R1, then left half, L1 up to L8.
        ' Keeping this order the same in all three rows keeps boxes with the same suffix in the
        ' same table column.
        pocR8 = __BuildControlUPRPocR8Exam()
        parser.AddParsedSubObject(pocR8)
        ' This literal closes one table cell and opens the next, so every input gets its own cell.
        ' The same string recurs between neighbours within each half of a row.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR7 = __BuildControlUPRPocR7Exam()
        parser.AddParsedSubObject(pocR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR6 = __BuildControlUPRPocR6Exam()
        parser.AddParsedSubObject(pocR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR5 = __BuildControlUPRPocR5Exam()
        parser.AddParsedSubObject(pocR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR4 = __BuildControlUPRPocR4Exam()
        parser.AddParsedSubObject(pocR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR3 = __BuildControlUPRPocR3Exam()
        parser.AddParsedSubObject(pocR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR2 = __BuildControlUPRPocR2Exam()
        parser.AddParsedSubObject(pocR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocR1 = __BuildControlUPRPocR1Exam()
        parser.AddParsedSubObject(pocR1)
        ' Between R1 and L1, a resource block of length 329 (154358 to 154687) takes the place of
        ' the short cell separator, so the markup changes at the boundary between the R and L
        ' halves.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(154358, 329, True))
        pocL1 = __BuildControlUPRPocL1Exam()
        parser.AddParsedSubObject(pocL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL2 = __BuildControlUPRPocL2Exam()
        parser.AddParsedSubObject(pocL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL3 = __BuildControlUPRPocL3Exam()
        parser.AddParsedSubObject(pocL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL4 = __BuildControlUPRPocL4Exam()
        parser.AddParsedSubObject(pocL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL5 = __BuildControlUPRPocL5Exam()
        parser.AddParsedSubObject(pocL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL6 = __BuildControlUPRPocL6Exam()
        parser.AddParsedSubObject(pocL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL7 = __BuildControlUPRPocL7Exam()
        parser.AddParsedSubObject(pocL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        pocL8 = __BuildControlUPRPocL8Exam()
        parser.AddParsedSubObject(pocL8)
        ' A block of length 398 (154687 to 155085) follows the last Poc cell and leads into the
        ' Rec row. A block of the same length later leads into the Mob row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(154687, 398, True))
        ' The Rec row starts here with R8 and uses the same cell order as the Poc row.
        recR8 = __BuildControlUPRRecR8Exam()
        parser.AddParsedSubObject(recR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR7 = __BuildControlUPRRecR7Exam()
        parser.AddParsedSubObject(recR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR6 = __BuildControlUPRRecR6Exam()
        parser.AddParsedSubObject(recR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR5 = __BuildControlUPRRecR5Exam()
        parser.AddParsedSubObject(recR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR4 = __BuildControlUPRRecR4Exam()
        parser.AddParsedSubObject(recR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR3 = __BuildControlUPRRecR3Exam()
        parser.AddParsedSubObject(recR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR2 = __BuildControlUPRRecR2Exam()
        parser.AddParsedSubObject(recR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recR1 = __BuildControlUPRRecR1Exam()
        parser.AddParsedSubObject(recR1)
        ' This is the same 329-length split block as in the Poc row, here running from 155085 to
        ' 155414.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(155085, 329, True))
        recL1 = __BuildControlUPRRecL1Exam()
        parser.AddParsedSubObject(recL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL2 = __BuildControlUPRRecL2Exam()
        parser.AddParsedSubObject(recL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL3 = __BuildControlUPRRecL3Exam()
        parser.AddParsedSubObject(recL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL4 = __BuildControlUPRRecL4Exam()
        parser.AddParsedSubObject(recL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL5 = __BuildControlUPRRecL5Exam()
        parser.AddParsedSubObject(recL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL6 = __BuildControlUPRRecL6Exam()
        parser.AddParsedSubObject(recL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL7 = __BuildControlUPRRecL7Exam()
        parser.AddParsedSubObject(recL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        recL8 = __BuildControlUPRRecL8Exam()
        parser.AddParsedSubObject(recL8)
        ' This is the second row break of length 398, running from 155414 to 155812, and it leads
        ' into the Mob row.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(155414, 398, True))
        ' The Mob row is the third and last row of this div, filled in the same R8-to-R1, L1-to-L8
        ' order.
        mobR8 = __BuildControlUPRMobR8Exam()
        parser.AddParsedSubObject(mobR8)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR7 = __BuildControlUPRMobR7Exam()
        parser.AddParsedSubObject(mobR7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR6 = __BuildControlUPRMobR6Exam()
        parser.AddParsedSubObject(mobR6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR5 = __BuildControlUPRMobR5Exam()
        parser.AddParsedSubObject(mobR5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR4 = __BuildControlUPRMobR4Exam()
        parser.AddParsedSubObject(mobR4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR3 = __BuildControlUPRMobR3Exam()
        parser.AddParsedSubObject(mobR3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR2 = __BuildControlUPRMobR2Exam()
        parser.AddParsedSubObject(mobR2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobR1 = __BuildControlUPRMobR1Exam()
        parser.AddParsedSubObject(mobR1)
        ' Split block for the Mob row, running from 155812 to 155812 + 329 = 156141.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(155812, 329, True))
        mobL1 = __BuildControlUPRMobL1Exam()
        parser.AddParsedSubObject(mobL1)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL2 = __BuildControlUPRMobL2Exam()
        parser.AddParsedSubObject(mobL2)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL3 = __BuildControlUPRMobL3Exam()
        parser.AddParsedSubObject(mobL3)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL4 = __BuildControlUPRMobL4Exam()
        parser.AddParsedSubObject(mobL4)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL5 = __BuildControlUPRMobL5Exam()
        parser.AddParsedSubObject(mobL5)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL6 = __BuildControlUPRMobL6Exam()
        parser.AddParsedSubObject(mobL6)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL7 = __BuildControlUPRMobL7Exam()
        parser.AddParsedSubObject(mobL7)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        mobL8 = __BuildControlUPRMobL8Exam()
        parser.AddParsedSubObject(mobL8)
        ' This last literal closes the final cell, the row, the table and an inner div. Any
        ' control added after this call would land outside the table.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        ' The div is returned complete, with all of its children in place, for the caller to
        ' attach to its own parent.
        Return ctrl
    End Function

    ''' <summary>
    ''' Creates an image, stores it in imgUpperLingualRgtExam and tags it with a CSS class, a
    ''' data-tool value and an image-map reference. The server sets these attributes, but nothing in
    ''' this method reads them back. Their effect comes from stylesheet rules and browser script
    ''' that match on them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgUpperLingualRgtExam() As HtmlImage
        Dim ctrl As New HtmlImage()
        imgUpperLingualRgtExam = ctrl
        ' class="ImgEditor" is a hook for CSS rules and script selectors. Renaming it detaches the
        ' image from anything that targets that class.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' margin-top 118px shifts the image down within its container. Under CSS rules, z-index
        ' takes effect only if the image is positioned or is a flex or grid item.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 118px; height: 100%;" & vbCrLf & "                                        z-index: 24;")
        ctrl.ID = "imgUpperLingualRgtExam"
        ctrl.Src = ""
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-url", "")
        ' data-* attributes reach the browser unchanged. "ExmTrtDentPen" has meaning only to
        ' script that reads data-tool.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        ' The usemap value must start with '#' and match the name of a map element on the page.
        ' Without a match, the image shows with no clickable areas.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("usemap", "#UpperLingualMapExam")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the LLRPocR8Exam text box with five steps: store it in the page field, set its type,
    ''' set its ID, cap its length at 3 and fix its width at 20px. Every input builder in this class
    ''' repeats these steps for its own box. A change in size or limit therefore has to be made in
    ''' each builder to keep the grid uniform.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR8Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        ' Because the field is assigned inside the builder, it is set as soon as the control
        ' exists, before any parent adds it.
        LLRPocR8Exam = ctrl
        ' Setting type explicitly keeps the rendered tag as type="text".
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR8Exam"
        ' MaxLength renders as the maxlength attribute, so a browser accepts "123" but not a
        ' fourth character. Only the browser applies this limit; nothing here re-checks the posted
        ' value.
        ctrl.MaxLength = 3
        ' An inline width overrides stylesheet widths for inputs, unless a stylesheet rule uses
        ' !important.
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR7Exam builder, identical to the R8 one except for field and ID. The field name and ID
    ''' use the same text, so server code using the field and script using the ID address the same
    ''' box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR7Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR7Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR7Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR6Exam builder. After a postback, the framework fills Value from the form field named
    ''' by the control's UniqueID, which is derived from the ID set here. Changing the ID therefore
    ''' changes which posted field feeds this box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR6Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR6Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR6Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR5Exam builder. ASP.NET raises an error for duplicate IDs within one naming container,
    ''' so a copied builder needs both a new field and a new ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR5Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR5Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR5Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR4Exam builder. It returns the same object it stored, so the caller that adds it to a
    ''' parent and page code that reads the field both work on one instance.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR4Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR4Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR4Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR3Exam builder. The 3-character cap and 20px width match every other box built in this
    ''' class.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR3Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR3Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR3Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR2Exam builder. With Just My Code enabled, DebuggerNonUserCode makes the debugger step
    ''' over it, so breakpoints are better placed in page code that reads the field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR2Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR2Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR2Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocR1Exam builder, the last of the R half by name. Where the box appears on screen is
    ''' decided by the method that adds it to a parent, not by this builder.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocR1Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocR1Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocR1Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL1Exam builder, the first of the L half by name. It differs from the R builders only
    ''' in its field and ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL1Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL1Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL1Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL2Exam builder. The ID is set before the control is added to any parent, so the
    ''' control joins its container already named.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL2Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL2Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL2Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL3Exam builder, with the same five steps and its own field and ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL3Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL3Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL3Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL4Exam builder. Value is a plain string; this method limits it only to three
    ''' characters in the browser and does not restrict it to any character set.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL4Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL4Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL4Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL5Exam builder, with the same steps and its own field and ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL5Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL5Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL5Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL6Exam builder. The control starts with no Value set, so on first load the box renders
    ''' empty until a postback or page code fills it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL6Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL6Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL6Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL7Exam builder, following the same pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL7Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL7Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL7Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRPocL8Exam builder, the last of the LLR Poc series by name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRPocL8Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRPocL8Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRPocL8Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR8Exam builder, the first of the LLR Rec series. Rec boxes use the same length cap and
    ''' width as the Poc boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR8Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR8Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR8Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR7Exam builder, with the same steps and its own field and ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR7Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR7Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR7Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR6Exam builder. Outside the control tree, the field holds the only lasting reference,
    ''' so page code should read the box through it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR6Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR6Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR6Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR5Exam builder, following the same pattern; only the field and ID differ.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR5Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR5Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR5Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR4Exam builder, following the same pattern; only the field and ID differ.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR4Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR4Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR4Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR3Exam builder, following the same pattern; only the field and ID differ.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR3Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR3Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR3Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR2Exam builder, following the same pattern; only the field and ID differ.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR2Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR2Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR2Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecR1Exam builder, the last of the R half of the Rec series by name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecR1Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecR1Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecR1Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecL1Exam builder, the first of the L half of the Rec series by name.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL1Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecL1Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL1Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' LLRRecL2Exam builder, with the same five steps and its own field and ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL2Exam() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        LLRRecL2Exam = ctrl
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL2Exam"
        ctrl.MaxLength = 3
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl
    End Function
End Class
End Namespace
