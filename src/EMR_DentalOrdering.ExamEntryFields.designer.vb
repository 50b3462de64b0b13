Partial Public Class EMR_DentalOrdering
    Inherits System.Web.UI.Page

    '''<summary>
    '''LLRRecL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRRecL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRRecL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobR1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobR1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL1 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL1 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL2 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL3 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL3 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL4 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL5 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL5 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL6 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL6 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL7 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL7 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''LLRMobL8 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents LLRMobL8 As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''divUpperLingualRgt control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divUpperLingualRgt As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divTreatmentSummary control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divTreatmentSummary As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''divPreviousTreatmentEntries control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents divPreviousTreatmentEntries As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel4 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''ExamChrtContent control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ExamChrtContent As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''tab_2_contents control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tab_2_contents As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''txtExamination control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtExamination As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''ddlReferenceHospital control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ddlReferenceHospital As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''txtPreviousExamination control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPreviousExamination As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkSymmmetries control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSymmmetries As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkSwelling control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSwelling As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkPain control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPain As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtLymOth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLymOth As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtGST control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtGST As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtExmColor control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtExmColor As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtMargins control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMargins As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtPapillae control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPapillae As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtConsistency control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtConsistency As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtArchitecture control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtArchitecture As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtLips control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtLips As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtCheeks control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtCheeks As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtTongue control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtTongue As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtPharynx control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtPharynx As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtFOM control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtFOM As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''txtIntraOralOth control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtIntraOralOth As Global.System.Web.UI.HtmlControls.HtmlTextArea

    '''<summary>
    '''chkBleeding control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkBleeding As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkSupression control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSupression As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkPocketing control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPocketing As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''imgUpperBuccalRgtExam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents imgUpperBuccalRgtExam As Global.System.Web.UI.HtmlControls.HtmlImage

    '''<summary>
    '''UBRPocR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRPocL8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRPocL8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR8Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR8Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR7Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR7Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecR1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecR1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL1Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL1Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL2Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL2Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL3Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL3Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL4Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL4Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL5Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL5Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''UBRRecL6Exam control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UBRRecL6Exam As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class
