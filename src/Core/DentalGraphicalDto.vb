Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>One dental order line (procedure on a tooth) to save.</summary>
    Public Class DentalGraphicalDto
        ''' <summary>
        ''' Only the date part is stored in POD_DATE.
        ''' </summary>
        Public Property pod_date As Date
        Public Property pt_no As String
        Public Property vsc_slno As String
        Public Property do_code As String
        Public Property lb_CODE As String
        Public Property po_slno As String
        ''' <summary>
        ''' Blank or Nothing is stored as NULL through NULLIF, while a saved line keeps its own
        ''' value.
        ''' </summary>
        Public Property pr_slno As String
        Public Property inc_slno As String
        Public Property poc_pdcode As String
        ''' <summary>
        ''' A value of 0 is stored as an empty string.
        ''' </summary>
        Public Property pd_slno As Double
        Public Property pd_code As String
        Public Property pon_qty As Double
        Public Property poc_Remarks As String
        Public Property Approvalrequired As String
        Public Property AppReqrequest As String
        Public Property ApprovalStatus As String
        Public Property ToothNo As String
        Public Property Surfaces As String
        ''' <summary>
        ''' Empty groups are dropped on save: "1,2x,x,3,4x,x," is stored as "1,2x,x,3,4".
        ''' </summary>
        Public Property Coords As String
        ''' <summary>
        ''' Saved in the AMT column.
        ''' </summary>
        Public Property Rate As Double
        Public Property PdnOrder As Integer
    End Class
End Namespace
