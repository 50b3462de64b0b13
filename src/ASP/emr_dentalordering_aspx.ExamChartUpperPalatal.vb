Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Namespace ASP
Partial Public Class emr_dentalordering_aspx
    Inherits Global.EMR_DentalOrdering

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this builder unless a breakpoint is placed
    ''' inside it. The same attribute marks each builder below.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRPocL8Exam() As HtmlInputText
        ' A new input is created on every call. If a builder ran twice, the page field would point
        ' at the second instance, and the first would no longer be reachable through it.
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' The field is assigned before any property is set. Code that reads UPRPocL8Exam therefore
        ' holds the same object the caller receives, with every setting below already applied to
        ' it.
        Me.UPRPocL8Exam = inputControl
        ' IAttributeAccessor.SetAttribute writes into the control's attribute collection, so the
        ' type is emitted as a literal attribute when the input renders.
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        ' The ID is what the page uses to find this control and to build its client-side name, so
        ' it must stay unique among its sibling controls.
        inputControl.ID = "UPRPocL8Exam"
        ' MaxLength is rendered as the maxlength attribute. With 3, a user can type "7", "12" or
        ' "123", and the browser refuses a fourth keystroke. The server-side Value holds whatever
        ' text was posted.
        inputControl.MaxLength = 3
        ' The width is set as raw style text in pixels. It does not depend on MaxLength, so this
        ' input is as wide as the one-character inputs built further down.
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' The configured control is handed back to the caller, which must place it in the control
        ' tree. Nothing in this builder adds it to the page.
        Return inputControl
    End Function

    ''' <summary>
    ''' The UPRRec builders start here, sixteen in all. They run from R8 down to R1, then from L1 up
    ''' to L8. Each differs from its neighbours only in the field and ID string it sets.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR8Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' As with UPRPocL8Exam, the field is set first. Server code reading UPRRecR8Exam.Value
        ' after a postback works on the same instance that was returned and rendered.
        Me.UPRRecR8Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        ' Each ID matches its field name exactly. If you rename one, rename the other, so that
        ' code searching by ID and code using the field still reach the same input.
        inputControl.ID = "UPRRecR8Exam"
        ' This uses the same three-character limit as UPRPocL8Exam, so a value such as "45" fits
        ' and "456" fills the input.
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR7Exam() As HtmlInputText
        ' The R series keeps the same four-step shape: create, bind to the field, set attributes
        ' and ID, then return. Edit all of them together so they stay consistent.
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecR7Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR7Exam"
        ' MaxLength is assigned through its property rather than SetAttribute. Either path ends up
        ' as a maxlength attribute in the rendered markup.
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR6Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecR6Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR6Exam"
        inputControl.MaxLength = 3
        ' The style string is replaced as a whole, not merged. Any later style change on these
        ' inputs must be made after this point to survive.
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR5Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' Binding the field before configuring it means that, even if a later setter threw, the
        ' field would already refer to this partly configured input.
        Me.UPRRecR5Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR5Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR4Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' The attribute name "type" is written as lowercase text. The value "text" matches the
        ' input kind the HtmlInputText constructor creates.
        Me.UPRRecR4Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR4Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR3Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecR3Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR3Exam"
        ' Every UPRRec input gets the value 3 here, so all sixteen accept up to three characters.
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR2Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' R2 and R1 are the last two builders of the R series. The ordering of builders has no
        ' effect on behaviour, because each one touches only its own field.
        Me.UPRRecR2Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR2Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecR1Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' UPRRecR1Exam ends the R run. The builder after it starts the L run with the same
        ' settings.
        Me.UPRRecR1Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecR1Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    ''' <summary>
    ''' The UPRRec L series begins with L1 and climbs to L8, mirroring the R8-to-R1 order above.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL1Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL1Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL1Exam"
        ' As in the R series, three characters are allowed. Input longer than that can only arrive
        ' through posted data, not by typing.
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL2Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL2Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL2Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL3Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' No validation or default value is attached here. Whatever the user types up to the limit
        ' is what the page receives.
        Me.UPRRecL3Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL3Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL4Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL4Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL4Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    ''' <summary>
    ''' L5 through L8 repeat the pattern unchanged, including the 20px width and the three-character
    ''' limit.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL5Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL5Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL5Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL6Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL6Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL6Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL7Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL7Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL7Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRRecL8Exam() As HtmlInputText
        ' UPRRecL8Exam is the last three-character input. UPRPocL8Exam at the top of the file uses
        ' the same settings.
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRRecL8Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRRecL8Exam"
        inputControl.MaxLength = 3
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' This returns the final UPRRec input. From here on, only the character limit changes.
        Return inputControl
    End Function

    ''' <summary>
    ''' The sixteen UPRMob builders start here, in the same R8-to-R1 then L1-to-L8 order. They
    ''' differ from the UPRRec builders only in MaxLength.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR8Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR8Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR8Exam"
        ' MaxLength 1 allows a single character. After typing "2", a second keystroke is refused,
        ' so a value like "23" cannot be entered by typing.
        inputControl.MaxLength = 1
        ' The 20px width matches the three-character inputs, so one-character and three-character
        ' inputs line up in the same column width.
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR7Exam() As HtmlInputText
        ' Each UPRMob builder owns exactly one field, so rebuilding one input does not disturb its
        ' neighbours.
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR7Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR7Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR6Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR6Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR6Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR5Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR5Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR5Exam"
        ' The one-character limit holds for every UPRMob field, R and L alike.
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR4Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR4Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR4Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR3Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR3Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR3Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR2Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobR2Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR2Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobR1Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' UPRMobR1Exam closes the R run of one-character inputs.
        Me.UPRMobR1Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobR1Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL1Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' The UPRMob L run starts at L1. Its settings are identical to the R run apart from the ID
        ' and field.
        Me.UPRMobL1Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL1Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL2Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL2Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL2Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL3Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL3Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL3Exam"
        ' A value such as "3" fits. An empty value is also possible, since nothing here requires
        ' input.
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL4Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL4Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL4Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL5Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL5Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL5Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL6Exam() As HtmlInputText
        ' L6 through L8 finish the UPRMob series with the same single-character limit.
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL6Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL6Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL7Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        Me.UPRMobL7Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL7Exam"
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        Return inputControl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlUPRMobL8Exam() As HtmlInputText
        Dim inputControl As HtmlInputText = New HtmlInputText()
        ' This binds the last field in the file. After this builder runs, all thirty-three inputs
        ' built here have their page fields set.
        Me.UPRMobL8Exam = inputControl
        Call CType(inputControl, IAttributeAccessor).SetAttribute("type", "text")
        inputControl.ID = "UPRMobL8Exam"
        ' UPRMobL8Exam keeps the one-character limit, like every other UPRMob input.
        inputControl.MaxLength = 1
        Call CType(inputControl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' This returns the final input to its caller, which is responsible for adding it to the
        ' page.
        Return inputControl
    End Function

End Class
End Namespace
