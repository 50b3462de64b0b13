Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    '''<summary>
    '''LBRRecL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divLowerBuccalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divLowerBuccalRgt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgUpperpalatalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperpalatalRgt As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''UPRPocR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperpalatalRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperpalatalRgt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgUpperLingualRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperLingualRgt As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''LLRPocR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class
