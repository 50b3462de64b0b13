Option Strict On
Option Explicit On


Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    '''<summary>
    '''UBRRecL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperBuccalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperBuccalRgtExam As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgLowerBuccalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgLowerBuccalRgtExam As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''LBRPocR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRPocL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRPocL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LBRRecL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LBRRecL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divLowerBuccalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divLowerBuccalRgtExam As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgUpperpalatalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperpalatalRgtExam As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''UPRPocR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRPocL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRPocL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRRecL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRRecL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class
