Option Strict On
Option Explicit On


Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    '''<summary>
    '''updPanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents updPanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''divProcedures control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divProcedures As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtcashier control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtcashier As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''hdnOpnKey control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnOpnKey As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtunbilledamt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtunbilledamt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtTotalSchemeAmount control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTotalSchemeAmount As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtbilledamt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtbilledamt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''divDentalOrderSummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divDentalOrderSummary As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divPreviousDentalOrders control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divPreviousDentalOrders As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel5 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''tab_1_contents control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tab_1_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''TxtTreatmentplan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents TxtTreatmentplan As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtPreviousTreatmentPlan control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPreviousTreatmentPlan As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''imgUpperBuccalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperBuccalRgt As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''UBRPocR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperBuccalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperBuccalRgt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgLowerBuccalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgLowerBuccalRgt As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''LBRPocR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class
