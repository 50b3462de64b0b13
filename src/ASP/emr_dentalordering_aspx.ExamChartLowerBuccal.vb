Option Strict On
Option Explicit On

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    '''<summary>
    '''__BuildControlLBRRecR8Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR8Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' Builds the first input of the Rec row in divLowerBuccalRgtExam. The div adds it right
        ' after the resource markup that follows LBRPocL8Exam. No value is set here, so the box
        ' renders empty unless a value is posted or assigned later.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ' The page field is set before any attribute. LBRRecR8Exam therefore refers to the same
        ' instance that ends up inside the div.
        Me.LBRRecR8Exam = ctrl

        ' Writing type through the attribute bag puts type="text" on the rendered tag.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR8Exam"
        ' MaxLength becomes maxlength="3" on the tag, and only the browser enforces it while
        ' typing. The posted text is not cut to three characters on the server.
        ctrl.MaxLength = 3
        ' The fixed 20px width keeps each box narrow. The div puts sixteen of them in one row:
        ' eight R boxes, then eight L boxes.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR7Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR7Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR7Exam is the second box in the descending R run of the Rec row (R8, R7, ... R1).
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        ' The field keeps a reference after this method returns. Without it, page code would have
        ' to search the div's children to reach this box.
        Me.LBRRecR7Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR7Exam"
        ' All sixteen Rec boxes are built with the same limit and width. Keeping them equal keeps
        ' the row's cells the same size.
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR6Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR6Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR6Exam is the third Rec box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR6Exam = ctrl

        ' No name attribute is set, so the posted field name comes from the control's UniqueID.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' Page code and FindControl use this ID. The rendered id can carry a prefix if the page
        ' sits inside another naming container.
        ctrl.ID = "LBRRecR6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR5Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR5Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR5Exam is the fourth Rec box. It is added after LBRRecR6Exam and separated from it
        ' by a plain cell-closing literal.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR5Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR4Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR4Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR4Exam is the fifth Rec box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR4Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR3Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR3Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR3Exam is the sixth Rec box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR3Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR2Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR2Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR2Exam is the seventh Rec box and the last one before R1.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR2Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecR1Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR1Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecR1Exam is the last R box of the Rec row. The div follows it with a block of
        ' resource markup instead of the plain cell separator, and only then adds LBRRecL1Exam.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecR1Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecR1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL1Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL1Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL1Exam is the first L box of the Rec row, added right after the resource block.
        ' The L numbering rises from here, L1 to L8, the reverse of the R run.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL1Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL2Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL2Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL2Exam is the second L box. It sits in its own cell after L1.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL2Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL3Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL3Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL3Exam is the third L box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL3Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL4Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL4Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL4Exam is the fourth L box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL4Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL5Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL5Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL5Exam is the fifth L box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL5Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL6Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL6Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL6Exam is the sixth L box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL6Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL7Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL7Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL7Exam is the seventh L box. It is followed by the plain separator, then L8.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL7Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlLBRRecL8Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL8Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' LBRRecL8Exam is the last Rec box. The div adds it just before the literal that closes
        ' the cell, row, table and inner div.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.LBRRecL8Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LBRRecL8Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControldivLowerBuccalRgtExam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivLowerBuccalRgtExam() As System.Web.UI.HtmlControls.HtmlGenericControl
        ' An HtmlGenericControl made with "div" renders its own opening and closing div tags
        ' around every child added below.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' The page field holds the panel, so page code can show, hide or restyle the whole block
        ' through one reference.
        Me.divLowerBuccalRgtExam = ctrl
        ctrl.ID = "divLowerBuccalRgtExam"
        ' The style value keeps a line break and indentation from the markup. Browsers treat them
        ' as whitespace inside the CSS. The 49.5% width with float: right places this panel on the
        ' right half of its parent.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                float: right; border-c" & _
                "olor: gray; border-width: 1px; border-style: dotted;")
        Dim __ctrl As System.Web.UI.IParserAccessor

        ' Children go in through IParserAccessor, the path the page parser itself uses, so they
        ' join the div's Controls in call order.
        __ctrl = ctrl
        ' The leading static markup comes from the page's resource data rather than an inline
        ' literal.
        __ctrl.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(144543, 674, True))

        Dim d__buildControlimgLowerBuccalRgtExam As System.Web.UI.HtmlControls.HtmlImage

        ' The image is added between the two resource blocks, so it renders above the input
        ' tables.
        d__buildControlimgLowerBuccalRgtExam = Me.__BuildControlimgLowerBuccalRgtExam

        __ctrl.AddParsedSubObject(d__buildControlimgLowerBuccalRgtExam)

        __ctrl.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(145217, 3632, True))

        Dim d__buildControlLBRPocR8Exam As System.Web.UI.HtmlControls.HtmlInputText

        ' The Poc row begins here with R8 and runs down to R1, then L1 up to L8, the same order
        ' the Rec row uses later.
        d__buildControlLBRPocR8Exam = Me.__BuildControlLBRPocR8Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR8Exam)

        ' This separator ends the current <td> and opens the next, so each input sits in its own
        ' cell. Removing one would put two boxes in the same cell.
        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR7Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR7Exam = Me.__BuildControlLBRPocR7Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR7Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR6Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR6Exam = Me.__BuildControlLBRPocR6Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR6Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR5Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR5Exam = Me.__BuildControlLBRPocR5Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR5Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR4Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR4Exam = Me.__BuildControlLBRPocR4Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR4Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR3Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR3Exam = Me.__BuildControlLBRPocR3Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR3Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR2Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR2Exam = Me.__BuildControlLBRPocR2Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR2Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocR1Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocR1Exam = Me.__BuildControlLBRPocR1Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocR1Exam)

        ' Between the R and L halves of the Poc row, resource markup takes the place of the plain
        ' cell separator.
        __ctrl.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(148849, 329, True))

        Dim d__buildControlLBRPocL1Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL1Exam = Me.__BuildControlLBRPocL1Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL1Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL2Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL2Exam = Me.__BuildControlLBRPocL2Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL2Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL3Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL3Exam = Me.__BuildControlLBRPocL3Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL3Exam)

        ' This literal renders the same text as the other separators. Only the wrap of the source
        ' lines differs.
        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              " & _
                "                              </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL4Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL4Exam = Me.__BuildControlLBRPocL4Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL4Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL5Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL5Exam = Me.__BuildControlLBRPocL5Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL5Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL6Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL6Exam = Me.__BuildControlLBRPocL6Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL6Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL7Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL7Exam = Me.__BuildControlLBRPocL7Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL7Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRPocL8Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRPocL8Exam = Me.__BuildControlLBRPocL8Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRPocL8Exam)

        ' Resource markup separates the Poc row from the Rec row. The Rec inputs follow in the
        ' same R8-to-R1, L1-to-L8 order.
        __ctrl.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(149178, 398, True))

        Dim d__buildControlLBRRecR8Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR8Exam = Me.__BuildControlLBRRecR8Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR8Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR7Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR7Exam = Me.__BuildControlLBRRecR7Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR7Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR6Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR6Exam = Me.__BuildControlLBRRecR6Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR6Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR5Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR5Exam = Me.__BuildControlLBRRecR5Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR5Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR4Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR4Exam = Me.__BuildControlLBRRecR4Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR4Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR3Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR3Exam = Me.__BuildControlLBRRecR3Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR3Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR2Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR2Exam = Me.__BuildControlLBRRecR2Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR2Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecR1Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecR1Exam = Me.__BuildControlLBRRecR1Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecR1Exam)

        ' As in the Poc row, resource markup rather than a plain separator splits the Rec row's R1
        ' from L1.
        __ctrl.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(149576, 329, True))

        Dim d__buildControlLBRRecL1Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL1Exam = Me.__BuildControlLBRRecL1Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL1Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL2Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL2Exam = Me.__BuildControlLBRRecL2Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL2Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL3Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL3Exam = Me.__BuildControlLBRRecL3Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL3Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL4Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL4Exam = Me.__BuildControlLBRRecL4Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL4Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL5Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL5Exam = Me.__BuildControlLBRRecL5Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL5Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL6Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL6Exam = Me.__BuildControlLBRRecL6Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL6Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL7Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL7Exam = Me.__BuildControlLBRRecL7Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL7Exam)

        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                               " & _
                "             <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        Dim d__buildControlLBRRecL8Exam As System.Web.UI.HtmlControls.HtmlInputText

        d__buildControlLBRRecL8Exam = Me.__BuildControlLBRRecL8Exam

        __ctrl.AddParsedSubObject(d__buildControlLBRRecL8Exam)

        ' The closing literal ends the cell, row and table, then writes a </div>. The control
        ' writes its own div tags, so this </div> has to pair with an opening tag inside the child
        ' markup before it.
        __ctrl.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                           " & _
                "             </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))

        ' Every child has been added by this point, so the caller receives the complete subtree in
        ' render order.
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlimgUpperpalatalRgtExam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgUpperpalatalRgtExam() As System.Web.UI.HtmlControls.HtmlImage
        ' Builds imgUpperpalatalRgtExam, an image that carries script-facing data attributes and
        ' an image-map link.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlImage
        ' The field is set first, as in the input builders, so page code can reach the image
        ' directly.
        Me.imgUpperpalatalRgtExam = ctrl
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "ImgEditor")
        ' This style also keeps an embedded line break from the markup. The z-index only takes
        ' effect if the image is positioned by other CSS.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; margin-top: 118px; height: 100%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        z-index: 24;")
        ctrl.ID = "imgUpperpalatalRgtExam"
        ' Src and data-url are blank here, so the image has no source until one is assigned.
        ctrl.Src = ""
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("data-url", "")
        ' Browsers do not act on data-* attributes. They matter only to scripts that read them,
        ' such as a lookup of data-tool.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("data-tool", "ExmTrtDentPen")
        ' usemap links the image to a map element whose name is UpperpalatalMapExam. The # prefix
        ' is required, and the hotspots only work if a map with that exact name is on the page.
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("usemap", "#UpperpalatalMapExam")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR8Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR8Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR8Exam is built the same way as the LBR boxes: page field first, then type, ID, a
        ' three-character browser limit and a 20px width.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR8Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR8Exam"
        ' Like the others, this maxlength is enforced only in the browser while typing.
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR7Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR7Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR7Exam is the second in the UPRPoc R series, which counts down from R8.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR7Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR6Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR6Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR6Exam is a UPRPoc box built with the same settings as its neighbours.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR6Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR5Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR5Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR5Exam is another UPRPoc box.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR5Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID must stay unique within the page's naming container, since these boxes are not
        ' inside a repeater.
        ctrl.ID = "UPRPocR5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR4Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR4Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR4Exam continues the UPRPoc R series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR4Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR3Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR3Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR3Exam continues the UPRPoc R series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR3Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR2Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR2Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR2Exam continues the UPRPoc R series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR2Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocR1Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR1Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocR1Exam ends the UPRPoc R series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocR1Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocR1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL1Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL1Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL1Exam starts the UPRPoc L series, which counts up from L1.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL1Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL1Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL2Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL2Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL2Exam continues the UPRPoc L series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL2Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL2Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL3Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL3Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL3Exam continues the UPRPoc L series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL3Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL3Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL4Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL4Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL4Exam continues the UPRPoc L series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL4Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL4Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL5Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL5Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL5Exam continues the UPRPoc L series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL5Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL6Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL6Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL6Exam continues the UPRPoc L series.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL6Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL6Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return ctrl

    End Function

    '''<summary>
    '''__BuildControlUPRPocL7Exam control.
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL7Exam() As System.Web.UI.HtmlControls.HtmlInputText
        ' UPRPocL7Exam is a UPRPoc L box with the same three-character limit and width as the
        ' rest.
        Dim ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.UPRPocL7Exam = ctrl

        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "UPRPocL7Exam"
        ctrl.MaxLength = 3
        CType(ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' The box is returned without a parent. It joins the page only when a container builder
        ' adds it with AddParsedSubObject.
        Return ctrl

    End Function

End Class
End Namespace
