Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' Creates the text box that the page field LLRRecL3Exam refers to and returns it without
    ''' placing it anywhere. The caller adds it to the upper-lingual div, so the caller decides
    ''' where it renders. The field is assigned before any property is set, so page code reads the
    ''' box's posted Value through that field. DebuggerNonUserCode makes the debugger step over this
    ''' method when Just My Code is on.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL3Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' A new instance on every call, so calling this builder twice would leave LLRRecL3Exam
        ' pointing at the second box only.
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL3Exam = ctrl
        ' SetAttribute through IAttributeAccessor writes straight into the Attributes collection,
        ' so "type" is rendered exactly as given and is not checked by the control.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID feeds the rendered id and name, and the posted value is matched back to the box
        ' by that name. It must therefore stay unique within its naming container and be the same
        ' on every request.
        ctrl.ID = "LLRRecL3Exam"
        ' The browser stops typing after three characters, e.g. "120" fits but a fourth digit is
        ' refused. The limit exists only as the rendered maxlength attribute, so the server
        ' receives whatever value was posted.
        ctrl.MaxLength = 3
        ' Setting "style" this way replaces the whole attribute rather than merging. The 20px
        ' width keeps the box narrow enough for one table cell.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' result only mirrors ctrl, so the returned object is the same instance the field now
        ' holds.
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRRecL4Exam box the same way as the L3 builder; only the field and the ID
    ''' differ. A layout change meant for the whole Rec row has to be repeated in every one of these
    ''' builders.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL4Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL4Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL4Exam"
        ' Same three-character cap as the rest of the Rec boxes, in contrast to the
        ' single-character Mob boxes further down.
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box held in LLRRecL5Exam. The upper-lingual div builder adds it as the fifth cell
    ''' after the stored markup that splits the Rec row into its R and L halves.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL5Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL5Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The field, the ID and the builder name all use "LLRRecL5Exam". Renaming one of them
        ' without the others would leave page code and rendered markup out of step.
        ctrl.ID = "LLRRecL5Exam"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box for LLRRecL6Exam. It has one caller, in the upper-lingual div builder, and it
    ''' is called once per build of that div.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL6Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL6Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL6Exam"
        ' MaxLength becomes the rendered maxlength attribute, set here to 3 like its Rec
        ' neighbours.
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box for LLRRecL7Exam. It is configured the same way as the other Rec boxes, so
    ''' the row renders as evenly sized cells.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL7Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL7Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL7Exam"
        ' A value like "7" or "10" fits within the three-character limit; "1000" cannot be typed
        ' past "100".
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds LLRRecL8Exam, the last Rec box. In the caller it is followed by stored markup rather
    ''' than a cell separator, and that markup leads into the Mob boxes.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRRecL8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRRecL8Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRRecL8Exam"
        ctrl.MaxLength = 3
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box for LLRMobR8Exam, the first of the sixteen Mob boxes. They are created here
    ''' in the order R8 down to R1, then L1 up to L8, which is also the order the caller adds them
    ''' across the row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR8Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR8Exam"
        ' The Mob boxes accept a single character, e.g. "2" but not "12". This differs from the
        ' three characters allowed in the Rec boxes.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box for LLRMobR7Exam. It is identical to the R8 builder apart from the field and
    ''' ID it sets.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR7Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR7Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID here is what the rendered input's id and posted name are built from, so page code
        ' and any markup referring to it depend on this exact text.
        ctrl.ID = "LLRMobR7Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box held in LLRMobR6Exam, placed third in the Mob row by the caller.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR6Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR6Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR6Exam"
        ' Only one character fits, and only the browser enforces that, through the maxlength
        ' attribute.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the box for LLRMobR5Exam. Assigning the page field first is what lets page code reach
    ''' the box later, because the caller keeps it only in a local variable.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR5Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR5Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' Must stay unique among the boxes in the same naming container, or posted values could
        ' not be told apart.
        ctrl.ID = "LLRMobR5Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobR4Exam box. It has the same fixed width as every other box in the div, so
    ''' changing the style here alone would make one column wider than the rest.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR4Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR4Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' Renaming the ID changes the posted field name as well as the client id.
        ctrl.ID = "LLRMobR4Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobR3Exam box. Its structure matches the other Mob builders and it has no
    ''' dependency on them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR3Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR3Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobR3Exam"
        ' Single-character limit, the same as in every Mob builder.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobR2Exam box, the second-to-last cell of the right half of the Mob row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR2Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR2Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' Keep this ID in step with the field name LLRMobR2Exam that page code uses.
        ctrl.ID = "LLRMobR2Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobR1Exam box. In the caller it is followed by stored markup instead of a
    ''' plain cell separator, marking the boundary between the R and L halves.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobR1Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobR1Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The ID ends with R1, and the next builder starts the L side with L1, which matches the
        ' caller's order.
        ctrl.ID = "LLRMobR1Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL1Exam box, the first box after the stored markup that splits the Mob row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL1Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL1Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL1Exam"
        ' Changing this ID would break any lookup of the box by "LLRMobL1Exam".
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL2Exam box. The configuration is the same as L1 except for the field and
    ''' the ID.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL2Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL2Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL2Exam"
        ' One character only, e.g. "0" or "3".
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL3Exam box. Each call creates a fresh input and points the page field at
    ''' it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL3Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL3Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' The client-side id and the posted name come from this value.
        ctrl.ID = "LLRMobL3Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL4Exam box, the fourth cell on the L side of the Mob row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL4Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL4Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL4Exam"
        ' The width of 20px and the one-character limit together keep the cells uniform and
        ' compact.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL5Exam box, which the caller places between L4 and L6 with cell separators
    ''' on both sides.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL5Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL5Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ' This ID has to match the naming pattern of its neighbours L4 and L6.
        ctrl.ID = "LLRMobL5Exam"
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL6Exam box. Like every builder here, it returns the control so the caller
    ''' can insert it in order.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL6Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL6Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL6Exam"
        ' One character fits.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL7Exam box, the next-to-last input in the Mob row.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL7Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL7Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL7Exam"
        ' Renders as maxlength="1".
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the LLRMobL8Exam box, the last input the upper-lingual div contains. The caller
    ''' follows it only with the closing markup.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlLLRMobL8Exam() As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputText
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputText = New Global.System.Web.UI.HtmlControls.HtmlInputText()
        LLRMobL8Exam = ctrl
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "LLRMobL8Exam"
        ' The limit matches the other fifteen Mob boxes.
        ctrl.MaxLength = 1
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 20px;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the right half of the upper-lingual section and fills it with an image and 48 text
    ''' boxes in three rows of 16 (Poc, Rec, Mob). Each row runs R8 down to R1, then a stored markup
    ''' block, then L1 up to L8. AddParsedSubObject appends children in call order, and that order
    ''' is the render order, so the sequence of literals and boxes below is the HTML output exactly.
    ''' Each builder call also sets the matching page field, which is how page code reaches the
    ''' boxes afterwards.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivUpperLingualRgtExam() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' The page field gets the div before it is filled, so page code can later toggle or style
        ' the whole half through divUpperLingualRgtExam.
        divUpperLingualRgtExam = ctrl
        ctrl.ID = "divUpperLingualRgtExam"
        ' The style string carries a line break and indentation. Browsers treat that whitespace as
        ' separators between declarations, so it renders the same as a single line. The 49.5%
        ' width with float right places this half beside a matching left half.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "background-color: beige; width: 49.5%;" & vbCrLf & "                                float: right; border-color: gray; border-width: 1px; border-style: dotted;")
        Dim imgExam As Global.System.Web.UI.HtmlControls.HtmlImage
        ' These locals hold each control only long enough to add it. The lasting references are
        ' the page fields that the builders assign.
        Dim txtPocL1, txtPocL2, txtPocL3, txtPocL4, txtPocL5, txtPocL6, txtPocL7, txtPocL8, txtRecR8, txtRecR7, txtPocR8, txtRecR6, txtRecR5, txtRecR4, txtRecR3, txtRecR2, txtRecR1, txtRecL1, txtRecL2, txtRecL3, txtRecL4, txtPocR7, txtRecL5, txtRecL6, txtRecL7, txtRecL8, txtMobR8, txtMobR7, txtMobR6, txtMobR5, txtMobR4, txtMobR3, txtPocR6, txtMobR2, txtMobR1, txtMobL1, txtMobL2, txtMobL3, txtMobL4, txtMobL5, txtMobL6, txtMobL7, txtMobL8, txtPocR5, txtPocR4, txtPocR3, txtPocR2, txtPocR1 As Global.System.Web.UI.HtmlControls.HtmlInputText
        ' The cast exposes AddParsedSubObject, which adds each child to the div's Controls
        ' collection in the order it is called.
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        ' The opening markup is read from the page's resource data by
        ' CreateResourceBasedLiteralControl instead of being built as a string here. The numbers
        ' only locate that markup and must stay paired with the same resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(156141, 703, True))
        ' The image is built by its own builder, and adding it between the two stored blocks fixes
        ' where it renders.
        imgExam = __BuildControlimgUpperLingualRgtExam()
        parser.AddParsedSubObject(imgExam)
        ' This stored block must leave a table cell open, because the literal added after the
        ' first box begins by closing one with "</td>".
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(156844, 3635, True))
        ' First box of the Poc row, R8, is added directly after the stored markup.
        txtPocR8 = __BuildControlLLRPocR8Exam()
        parser.AddParsedSubObject(txtPocR8)
        ' The separator closes the current cell and opens the next. Every box except the last in
        ' each half is followed by one, so adding or removing a box also needs its separator, or
        ' the row ends up with an unbalanced cell.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR7 = __BuildControlLLRPocR7Exam()
        parser.AddParsedSubObject(txtPocR7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR6 = __BuildControlLLRPocR6Exam()
        parser.AddParsedSubObject(txtPocR6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR5 = __BuildControlLLRPocR5Exam()
        parser.AddParsedSubObject(txtPocR5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR4 = __BuildControlLLRPocR4Exam()
        parser.AddParsedSubObject(txtPocR4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR3 = __BuildControlLLRPocR3Exam()
        parser.AddParsedSubObject(txtPocR3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR2 = __BuildControlLLRPocR2Exam()
        parser.AddParsedSubObject(txtPocR2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocR1 = __BuildControlLLRPocR1Exam()
        parser.AddParsedSubObject(txtPocR1)
        ' Stored markup takes the place of the usual separator between PocR1 and PocL1. Whatever
        ' divides the R half of the row from the L half is in that block.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(160479, 329, True))
        ' The L half of the Poc row starts here and climbs from L1 to L8.
        txtPocL1 = __BuildControlLLRPocL1Exam()
        parser.AddParsedSubObject(txtPocL1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL2 = __BuildControlLLRPocL2Exam()
        parser.AddParsedSubObject(txtPocL2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL3 = __BuildControlLLRPocL3Exam()
        parser.AddParsedSubObject(txtPocL3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL4 = __BuildControlLLRPocL4Exam()
        parser.AddParsedSubObject(txtPocL4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL5 = __BuildControlLLRPocL5Exam()
        parser.AddParsedSubObject(txtPocL5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL6 = __BuildControlLLRPocL6Exam()
        parser.AddParsedSubObject(txtPocL6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL7 = __BuildControlLLRPocL7Exam()
        parser.AddParsedSubObject(txtPocL7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtPocL8 = __BuildControlLLRPocL8Exam()
        parser.AddParsedSubObject(txtPocL8)
        ' A stored block sits between PocL8 and RecR8, so this is where the Poc run ends and the
        ' Rec run begins.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(160808, 398, True))
        ' The Rec run repeats the same R8-to-R1, then L1-to-L8 order, so equal positions line up
        ' column by column with the Poc row above.
        txtRecR8 = __BuildControlLLRRecR8Exam()
        parser.AddParsedSubObject(txtRecR8)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR7 = __BuildControlLLRRecR7Exam()
        parser.AddParsedSubObject(txtRecR7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR6 = __BuildControlLLRRecR6Exam()
        parser.AddParsedSubObject(txtRecR6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR5 = __BuildControlLLRRecR5Exam()
        parser.AddParsedSubObject(txtRecR5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR4 = __BuildControlLLRRecR4Exam()
        parser.AddParsedSubObject(txtRecR4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR3 = __BuildControlLLRRecR3Exam()
        parser.AddParsedSubObject(txtRecR3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR2 = __BuildControlLLRRecR2Exam()
        parser.AddParsedSubObject(txtRecR2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecR1 = __BuildControlLLRRecR1Exam()
        parser.AddParsedSubObject(txtRecR1)
        ' Same role as the block between PocR1 and PocL1, here splitting the Rec boxes into their
        ' two halves.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(161206, 329, True))
        txtRecL1 = __BuildControlLLRRecL1Exam()
        parser.AddParsedSubObject(txtRecL1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL2 = __BuildControlLLRRecL2Exam()
        parser.AddParsedSubObject(txtRecL2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL3 = __BuildControlLLRRecL3Exam()
        parser.AddParsedSubObject(txtRecL3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL4 = __BuildControlLLRRecL4Exam()
        parser.AddParsedSubObject(txtRecL4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL5 = __BuildControlLLRRecL5Exam()
        parser.AddParsedSubObject(txtRecL5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL6 = __BuildControlLLRRecL6Exam()
        parser.AddParsedSubObject(txtRecL6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL7 = __BuildControlLLRRecL7Exam()
        parser.AddParsedSubObject(txtRecL7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtRecL8 = __BuildControlLLRRecL8Exam()
        parser.AddParsedSubObject(txtRecL8)
        ' A stored block between RecL8 and MobR8 ends the Rec run and starts the Mob run.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(161535, 398, True))
        ' The Mob boxes follow with the same ordering, so column positions match the two rows
        ' above.
        txtMobR8 = __BuildControlLLRMobR8Exam()
        parser.AddParsedSubObject(txtMobR8)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR7 = __BuildControlLLRMobR7Exam()
        parser.AddParsedSubObject(txtMobR7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR6 = __BuildControlLLRMobR6Exam()
        parser.AddParsedSubObject(txtMobR6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR5 = __BuildControlLLRMobR5Exam()
        parser.AddParsedSubObject(txtMobR5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR4 = __BuildControlLLRMobR4Exam()
        parser.AddParsedSubObject(txtMobR4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR3 = __BuildControlLLRMobR3Exam()
        parser.AddParsedSubObject(txtMobR3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR2 = __BuildControlLLRMobR2Exam()
        parser.AddParsedSubObject(txtMobR2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobR1 = __BuildControlLLRMobR1Exam()
        parser.AddParsedSubObject(txtMobR1)
        ' Splits the Mob run between R1 and L1, in the same way as the middle blocks of the other
        ' two rows.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(161933, 329, True))
        txtMobL1 = __BuildControlLLRMobL1Exam()
        parser.AddParsedSubObject(txtMobL1)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL2 = __BuildControlLLRMobL2Exam()
        parser.AddParsedSubObject(txtMobL2)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL3 = __BuildControlLLRMobL3Exam()
        parser.AddParsedSubObject(txtMobL3)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL4 = __BuildControlLLRMobL4Exam()
        parser.AddParsedSubObject(txtMobL4)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL5 = __BuildControlLLRMobL5Exam()
        parser.AddParsedSubObject(txtMobL5)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL6 = __BuildControlLLRMobL6Exam()
        parser.AddParsedSubObject(txtMobL6)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL7 = __BuildControlLLRMobL7Exam()
        parser.AddParsedSubObject(txtMobL7)
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
        txtMobL8 = __BuildControlLLRMobL8Exam()
        parser.AddParsedSubObject(txtMobL8)
        ' The final literal closes the last cell and then the row, the table and a div opened in
        ' earlier markup. Nothing is added after it, so MobL8 is the last input in this div.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                        </tr>" & vbCrLf & "                                    </table>" & vbCrLf & "                                </div>" & vbCrLf & "                            "))
        ' The caller receives the filled div and decides where it goes in the page tree.
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the summary div, which starts with only whitespace inside. white-space:pre-wrap keeps
    ''' any line breaks and runs of spaces in text placed into it, and word-wrap:break-word splits
    ''' long unbroken words so they stay within the box.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivExmEntrySummary() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        ' Page code reaches the div through this field, for example to fill it or to change
        ' Visible.
        divExmEntrySummary = ctrl
        ctrl.ID = "divExmEntrySummary"
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "white-space:pre-wrap; word-wrap:break-word; padding: 10px;")
        ' With Visible set to False the server renders nothing for this div, not even its tag,
        ' until something sets Visible to True.
        ctrl.Visible = False
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        ' The only child is a whitespace literal, so any visible summary text has to be added
        ' later through the field.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl(vbCrLf & "                                   "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the framed container for previous exam entries: stored opening markup, then the
    ''' summary div, then a closing literal. The container is visible from the start while the
    ''' summary inside it is hidden, so the frame and its stored markup render even when there is no
    ''' summary to show.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControldivPreviousExamEntries() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim result As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlGenericControl = New Global.System.Web.UI.HtmlControls.HtmlGenericControl("div")
        divPreviousExamEntries = ctrl
        ' Links the div to this page as its containing template, which framework features that
        ' look up the owning template rely on.
        ctrl.TemplateControl = Me
        ctrl.ID = "divPreviousExamEntries"
        ' The class attribute is split on whitespace, so the double space between the names has no
        ' effect.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "TSDashBoard  LGBorder LGShadow")
        ctrl.Visible = True
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "width: 100%; margin-bottom: 10px; margin-top:10px;")
        Dim summaryDiv As Global.System.Web.UI.HtmlControls.HtmlGenericControl
        Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
        ' The literal added after the summary contains "</div>", so this stored block opens an
        ' inner element that the summary renders inside.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(162262, 412, True))
        ' The summary is built only here, as a child of this container, so hiding this container
        ' also hides the summary.
        summaryDiv = __BuildControldivExmEntrySummary()
        parser.AddParsedSubObject(summaryDiv)
        ' Closes the inner element opened by the stored block above; removing it would leave that
        ' element unclosed in the output.
        parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("  " & vbCrLf & "                               </div>" & vbCrLf & "                           "))
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden button. type "button" means a click does not submit the form by itself.
    ''' display:none hides it on screen, but unlike Visible=False it is still rendered in the HTML,
    ''' so client script can find it and call its click.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlbtnLoadPreviousData() As Global.System.Web.UI.HtmlControls.HtmlInputButton
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputButton
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputButton = New Global.System.Web.UI.HtmlControls.HtmlInputButton()
        btnLoadPreviousData = ctrl
        ' Links the button to this page as its containing template, in the same way as the
        ' previous-entries container.
        ctrl.TemplateControl = Me
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")
        ctrl.ID = "btnLoadPreviousData"
        ' Only CSS hides the button, so it is still part of the page's markup and its control
        ' tree.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("style", "display: none;")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a hidden input whose Value travels with every form post and is restored into the
    ''' control on postback. This is how a count can carry over between requests without being
    ''' shown.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Private Function __BuildControlhdnPrevExmLoadCounter() As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim result As Global.System.Web.UI.HtmlControls.HtmlInputHidden
        Dim ctrl As Global.System.Web.UI.HtmlControls.HtmlInputHidden = New Global.System.Web.UI.HtmlControls.HtmlInputHidden()
        hdnPrevExmLoadCounter = ctrl
        ctrl.TemplateControl = Me
        ' No value is set here, so the field posts an empty string until something assigns its
        ' Value.
        CType(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")
        ctrl.ID = "hdnPrevExmLoadCounter"
        ' Returned to the caller for placement; the page field hdnPrevExmLoadCounter keeps the
        ' reference used to read and write the value.
        result = ctrl
        Return result
    End Function
End Class
End Namespace
