Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Builds the LBRPocL5 text box and hands it back to the caller, which decides where it
    ''' appears. Because of the DebuggerNonUserCode attribute, a debugger using Just My Code steps
    ''' over this method, so a breakpoint inside it may not be hit unless that option is off.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL5() As System.Web.UI.HtmlControls.HtmlInputText
        ' The same instance goes into the page field and is returned, so the field always refers
        ' to the box that gets rendered.
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        ' The field is set before any property, so even if a later assignment threw, page code
        ' would still reach this instance.
        Me.LBRPocL5 = ctrl
        ' This renders type="text" as a plain attribute. The browser then shows a single-line box.
        ctrl.Attributes("type") = "text"
        ' The ID also drives the posted form field name, because HtmlInputText renders its name
        ' from UniqueID. Renaming it changes the key under which the typed value comes back on
        ' postback, and the ID any client script uses. It must stay unique among controls in the
        ' same naming container, or ASP.NET reports duplicate IDs.
        ctrl.ID = "LBRPocL5"
        ' This renders maxlength="3", so the browser lets the user type at most three characters:
        ' "12" or "1.5" fit, but "1000" cannot be entered.
        ctrl.MaxLength = 3
        ' At 20 pixels, a three-character value fills the box, so the rows of boxes line up in
        ' narrow table cells.
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRPocL6 with the same pattern and limits as LBRPocL5: a text box of at most three
    ''' characters, 20px wide, stored in its page field before being returned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL6() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        ' Page code reads what the user typed through this field after postback, so it must point
        ' at the instance added to the control tree.
        Me.LBRPocL6 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRPocL6"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRPocL7. In the divLowerBuccalRgt builder it is added third from the end of its run
    ''' of eight, between LBRPocL6 and LBRPocL8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL7() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRPocL7 = ctrl
        ctrl.Attributes("type") = "text"
        ' Keep this ID in step with the field name above. Postback data is matched to the control
        ' by its unique ID, not by the field.
        ctrl.ID = "LBRPocL7"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRPocL8, the last box of the first two runs of eight. The divLowerBuccalRgt builder
    ''' follows it with a resource literal chunk rather than a cell separator.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRPocL8() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRPocL8 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRPocL8"
        ' MaxLength is enforced by the browser only; the control does not shorten a value it
        ' receives on postback.
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR8, the first box of the second block of sixteen that the divLowerBuccalRgt
    ''' builder places, right after the resource chunk that starts at offset 124863.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR8() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        ' Stored in its page field first, so event handlers and load code can read its Value
        ' without searching the control tree.
        Me.LBRRecR8 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR8"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR7. The Rec builders share the settings of the Poc builders: type text, a
    ''' three-character limit and a 20px width.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR7() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR7 = ctrl
        ctrl.Attributes("type") = "text"
        ' A renamed ID must also be changed wherever page code or script looks the box up by this
        ' string.
        ctrl.ID = "LBRRecR7"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR6, the third box placed in the right-hand run of the Rec row, counting down
    ''' from R8.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR6() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR6 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR6"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR5. Like every builder here, it creates a fresh control on each call and
    ''' overwrites the page field with it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR5() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        ' If this builder ran twice, the field would end up pointing at the second instance, while
        ' the first could still be in the tree.
        Me.LBRRecR5 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR5"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR4, which the divLowerBuccalRgt builder adds between LBRRecR5 and LBRRecR3.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR4() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR4 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR4"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR3 with the same three-character, 20px setup as its neighbours, so the row
    ''' stays even.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR3() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR3 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR3"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR2, placed second to last in the right-hand run of eight.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR2() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR2 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR2"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecR1, the last right-hand Rec box. The divLowerBuccalRgt builder follows it with
    ''' the 329-character resource chunk at offset 125261 instead of a cell separator.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecR1() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecR1 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecR1"
        ' A limit of three lets values such as "10" or "2.5" be typed, but nothing longer.
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL1, the first box of the left-hand Rec run, which goes upward from L1 to L8,
    ''' the reverse of the right-hand run's order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL1() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL1 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL1"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL2, added directly after LBRRecL1 and its cell separator.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL2() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL2 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL2"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL3 with the shared text-box settings.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL3() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL3 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL3"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL4, the midpoint of the left-hand Rec run.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL4() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL4 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL4"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL5. Its position in the rendered table comes only from the order of calls in
    ''' the divLowerBuccalRgt builder, not from anything set here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL5() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL5 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL5"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL6 with the same field-then-configure-then-return sequence.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL6() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL6 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL6"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL7, placed just before the final box of the Rec row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL7() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL7 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "LBRRecL7"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds LBRRecL8, the last of the 32 inputs the divLowerBuccalRgt builder adds. It is
    ''' followed by the literal that closes the cell, row, table and div markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLBRRecL8() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.LBRRecL8 = ctrl
        ctrl.Attributes("type") = "text"
        ' The final box's ID follows the same scheme as the rest, so page code can handle all 32
        ' by name alike.
        ctrl.ID = "LBRRecL8"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the divLowerBuccalRgt container and fills it in render order. The children are an
    ''' image and four runs of eight text boxes: LBRPocR8 down to R1, LBRPocL1 up to L8, LBRRecR8
    ''' down to R1 and LBRRecL1 up to L8. Table markup comes from literal controls between the runs.
    ''' Each child is added once, in the order the markup must appear, so moving a call moves that
    ''' box to a different cell.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivLowerBuccalRgt() As System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ctrl = New System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' The page field gets the div before its children are built, so code that later walks
        ' divLowerBuccalRgt.Controls finds everything added below.
        Me.divLowerBuccalRgt = ctrl
        ctrl.ID = "divLowerBuccalRgt"
        ' The carriage return, line feed and indentation inside this style string come from the
        ' markup's line wrap. CSS treats them as whitespace, so the div still renders 49.5% wide,
        ' floated right, with a dotted gray border.
        ctrl.Attributes("style") = "background-color: beige; width: 49.5%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                float: right; border-color: gray; border-width: 1px; border-style: d" & _
            "otted;"
        ' These locals hold each child only long enough to add it; the builders also store every
        ' child in its own page field, which is what page code uses.
        Dim imgCtrl As System.Web.UI.HtmlControls.HtmlImage
        Dim pocL1, pocL2, pocL3, pocL4, pocL5, pocL6, pocL7, pocL8 As System.Web.UI.HtmlControls.HtmlInputText
        Dim pocR1, pocR2, pocR3, pocR4, pocR5, pocR6, pocR7, pocR8 As System.Web.UI.HtmlControls.HtmlInputText
        Dim recL1, recL2, recL3, recL4, recL5, recL6, recL7, recL8 As System.Web.UI.HtmlControls.HtmlInputText
        Dim recR1, recR2, recR3, recR4, recR5, recR6, recR7, recR8 As System.Web.UI.HtmlControls.HtmlInputText
        ' Children go in through IParserAccessor.AddParsedSubObject, the same entry point the page
        ' parser uses, and each one is appended to the div's Controls in call order.
        Dim parsedChild As System.Web.UI.IParserAccessor = CType(ctrl, System.Web.UI.IParserAccessor)

        ' CreateResourceBasedLiteralControl takes an offset, a length and an ASCII-only flag, and
        ' emits that slice of markup stored as a page resource. The slices are back to back:
        ' 120244 + 670 = 120914, where the next one starts.
        parsedChild.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(120244, 670, True))
        ' The image is inserted between the first two resource chunks, so it renders inside
        ' whatever markup the first chunk opens.
        imgCtrl = Me.__BuildControlimgLowerBuccalRgt()
        parsedChild.AddParsedSubObject(imgCtrl)
        ' 120914 + 3620 = 124534, the offset of the next chunk used after LBRPocR1, so the markup
        ' before the first input is the longest slice here.
        parsedChild.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(120914, 3620, True))

        ' From here each input is followed by a literal that closes its table cell and opens the
        ' next one, so every box lands in its own cell, left to right in call order.
        pocR8 = Me.__BuildControlLBRPocR8()
        parsedChild.AddParsedSubObject(pocR8)
        ' The embedded CR LF and leading spaces copy the markup's layout into the output. Browsers
        ' ignore them between table cells, so only the </td> and <td> tags matter.
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR7 = Me.__BuildControlLBRPocR7()
        parsedChild.AddParsedSubObject(pocR7)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR6 = Me.__BuildControlLBRPocR6()
        parsedChild.AddParsedSubObject(pocR6)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR5 = Me.__BuildControlLBRPocR5()
        parsedChild.AddParsedSubObject(pocR5)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR4 = Me.__BuildControlLBRPocR4()
        parsedChild.AddParsedSubObject(pocR4)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR3 = Me.__BuildControlLBRPocR3()
        parsedChild.AddParsedSubObject(pocR3)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR2 = Me.__BuildControlLBRPocR2()
        parsedChild.AddParsedSubObject(pocR2)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocR1 = Me.__BuildControlLBRPocR1()
        parsedChild.AddParsedSubObject(pocR1)
        ' After LBRPocR1 comes a 329-character resource chunk instead of a plain cell separator.
        ' It starts at 124534 and ends at 124863, which is where the chunk after LBRPocL8 begins.
        parsedChild.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(124534, 329, True))

        ' The left-hand run counts upward from L1, so the row reads R8 through R1 and then L1
        ' through L8.
        pocL1 = Me.__BuildControlLBRPocL1()
        parsedChild.AddParsedSubObject(pocL1)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL2 = Me.__BuildControlLBRPocL2()
        parsedChild.AddParsedSubObject(pocL2)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL3 = Me.__BuildControlLBRPocL3()
        parsedChild.AddParsedSubObject(pocL3)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL4 = Me.__BuildControlLBRPocL4()
        parsedChild.AddParsedSubObject(pocL4)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL5 = Me.__BuildControlLBRPocL5()
        parsedChild.AddParsedSubObject(pocL5)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL6 = Me.__BuildControlLBRPocL6()
        parsedChild.AddParsedSubObject(pocL6)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL7 = Me.__BuildControlLBRPocL7()
        parsedChild.AddParsedSubObject(pocL7)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        pocL8 = Me.__BuildControlLBRPocL8()
        parsedChild.AddParsedSubObject(pocL8)
        ' This chunk runs from 124863 for 398 characters, ending at 125261. It ends the first
        ' input row and leads into the LBRRec boxes.
        parsedChild.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(124863, 398, True))

        ' The Rec row repeats the first row's ordering: right side from 8 down to 1, with the same
        ' cell separators.
        recR8 = Me.__BuildControlLBRRecR8()
        parsedChild.AddParsedSubObject(recR8)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR7 = Me.__BuildControlLBRRecR7()
        parsedChild.AddParsedSubObject(recR7)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR6 = Me.__BuildControlLBRRecR6()
        parsedChild.AddParsedSubObject(recR6)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR5 = Me.__BuildControlLBRRecR5()
        parsedChild.AddParsedSubObject(recR5)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR4 = Me.__BuildControlLBRRecR4()
        parsedChild.AddParsedSubObject(recR4)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR3 = Me.__BuildControlLBRRecR3()
        parsedChild.AddParsedSubObject(recR3)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR2 = Me.__BuildControlLBRRecR2()
        parsedChild.AddParsedSubObject(recR2)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recR1 = Me.__BuildControlLBRRecR1()
        parsedChild.AddParsedSubObject(recR1)
        ' This chunk is also 329 characters long, starting at 125261 and ending at 125590. It
        ' separates the right-hand and left-hand Rec runs, as the chunk at 124534 does for the
        ' first row.
        parsedChild.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(125261, 329, True))

        ' Left-hand Rec boxes follow in ascending order, mirroring LBRPocL1 to LBRPocL8 above.
        recL1 = Me.__BuildControlLBRRecL1()
        parsedChild.AddParsedSubObject(recL1)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL2 = Me.__BuildControlLBRRecL2()
        parsedChild.AddParsedSubObject(recL2)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL3 = Me.__BuildControlLBRRecL3()
        parsedChild.AddParsedSubObject(recL3)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL4 = Me.__BuildControlLBRRecL4()
        parsedChild.AddParsedSubObject(recL4)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL5 = Me.__BuildControlLBRRecL5()
        parsedChild.AddParsedSubObject(recL5)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL6 = Me.__BuildControlLBRRecL6()
        parsedChild.AddParsedSubObject(recL6)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL7 = Me.__BuildControlLBRRecL7()
        parsedChild.AddParsedSubObject(recL7)
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                                "))

        recL8 = Me.__BuildControlLBRRecL8()
        parsedChild.AddParsedSubObject(recL8)
        ' No cell separator follows the last box. This literal closes its cell, the row, the table
        ' and the div markup opened in the resource chunks, so anything added after it would fall
        ' outside that table.
        parsedChild.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                            </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        </tr>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    </table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            "))
        ' The caller adds the returned div to its own parent. Until then, none of these children
        ' is part of the page.
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the imgUpperpalatalRgt image and stores it in its page field. It sets the CSS class,
    ''' an inline style, empty Src and data-url values, a data-tool value and an image-map
    ''' reference.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlimgUpperpalatalRgt() As System.Web.UI.HtmlControls.HtmlImage
        Dim ctrl As System.Web.UI.HtmlControls.HtmlImage
        ctrl = New System.Web.UI.HtmlControls.HtmlImage
        Me.imgUpperpalatalRgt = ctrl
        ' The class attribute is rendered as given, so any stylesheet rule or script that selects
        ' ImgEditor applies to this image.
        ctrl.Attributes("class") = "ImgEditor"
        ' The CR LF and spaces come from the markup's line wrap and are treated as whitespace.
        ' z-index 24 affects stacking only for positioned elements.
        ctrl.Attributes("style") = "width: 100%; margin-top: 50px; height: 100%;" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        z-index: 24;"
        ctrl.ID = "imgUpperpalatalRgt"
        ctrl.Src = ""
        ctrl.Attributes("data-url") = ""
        ' data-* attributes are passed through to the HTML verbatim. The server never reads them,
        ' so they only matter to client-side code or CSS.
        ctrl.Attributes("data-tool") = "ExmTrtDentPen"
        ' A usemap value starting with # refers by name to a map element, so the image's clickable
        ' regions come from a map named UpperpalatalMap on the rendered page.
        ctrl.Attributes("usemap") = "#UpperpalatalMap"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR8 with the same settings as the LBR boxes: type text, a three-character limit
    ''' and a 20px width, stored in its page field before return.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR8() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        ' Its page field gives code-behind direct access to this box's posted Value.
        Me.UPRPocR8 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR8"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR7. It differs from UPRPocR8 only in the field it fills and the ID it renders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR7() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR7 = ctrl
        ctrl.Attributes("type") = "text"
        ' The UPR prefix keeps these IDs apart from the LBR ones, so both sets can share one
        ' naming container without clashing.
        ctrl.ID = "UPRPocR7"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR6 with the shared text-box pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR6() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR6 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR6"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR5. The returned instance is the one stored in the field, so configuring either
    ''' affects the same box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR5() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR5 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR5"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR4 with the same three-character limit, so values like "4" or "12" fit.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR4() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR4 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR4"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR3, continuing the right-hand UPR series counting down.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR3() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR3 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR3"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR2 in the same way.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR2() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR2 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR2"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocR1, the last box of the right-hand UPR series.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocR1() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocR1 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocR1"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocL1, the first box of the left-hand UPR series, which counts upward from 1.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL1() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocL1 = ctrl
        ctrl.Attributes("type") = "text"
        ' A changed ID also changes the posted form key, because HtmlInputText renders its name
        ' attribute from UniqueID.
        ctrl.ID = "UPRPocL1"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocL2, with the same field, type, ID, limit and width steps.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL2() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocL2 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocL2"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocL3 following the shared pattern.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL3() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocL3 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocL3"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocL4. Each call creates a new instance and replaces whatever its field held
    ''' before.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL4() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocL4 = ctrl
        ctrl.Attributes("type") = "text"
        ctrl.ID = "UPRPocL4"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds UPRPocL5, the last builder here, with the same three-character, 20px text box setup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL5() As System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As System.Web.UI.HtmlControls.HtmlInputText
        ctrl = New System.Web.UI.HtmlControls.HtmlInputText
        Me.UPRPocL5 = ctrl
        ctrl.Attributes("type") = "text"
        ' The ID must stay unique within its naming container, like every other box here, or
        ' ASP.NET raises a duplicate-ID error.
        ctrl.ID = "UPRPocL5"
        ctrl.MaxLength = 3
        ctrl.Attributes("style") = "width: 20px;"
        Return ctrl
    End Function

End Class
End Namespace
