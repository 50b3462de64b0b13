Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    '''<summary>
    '''UPRMobR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UPRMobL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UPRMobL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperpalatalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperpalatalRgtExam As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''imgUpperLingualRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperLingualRgtExam As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''LLRPocR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRPocL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRPocL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperLingualRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperLingualRgtExam As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divExmEntrySummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divExmEntrySummary As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divPreviousExamEntries control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divPreviousExamEntries As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''btnLoadPreviousData control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnLoadPreviousData As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''hdnPrevExmLoadCounter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnPrevExmLoadCounter As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnPrevTrtPlanLoadCounter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnPrevTrtPlanLoadCounter As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''hdnPrevOrderLoadCounter control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hdnPrevOrderLoadCounter As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''UpdatePanel3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel3 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''ExamEntryContent control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExamEntryContent As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tab_3_contents control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tab_3_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tab_4_contents control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tab_4_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divDiagRadType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divDiagRadType As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''Label1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents Label1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''opnDiagDentType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents opnDiagDentType As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''hidopnDiagDentType control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidopnDiagDentType As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''btnDiagFav control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnDiagFav As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''btnDaigMark control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnDaigMark As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''hidDiagFav control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidDiagFav As Global.System.Web.UI.HtmlControls.HtmlInputHidden

End Class
