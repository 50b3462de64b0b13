Namespace Cylaza.Mediware.CAS.Domain
    Public Class GraphicalRadiologyBLL
        ''' <summary>Unbilled radiology orders of the visit with the doctor dated from the visit date on.</summary>
        Public Function GetSavedData(ByVal ptNo As String, ByVal visitSlNo As String, ByVal doCode As String, ByVal visitDate As Date) As DataTable
            Return DentalDb.Table("SELECT x.ORD_CODE, x.ORD_DATE, x.AMT AS Amt, x.SCHEME AS Scheme, x.EXCLUDE_LIMIT AS ExcludeCreditLimit " &
                "FROM OtherOrder x JOIN OpConsult o ON o.OPN_KEY = x.OPN_KEY WHERE x.ORD_TYPE = 'R' AND o.PT_NO = @p0 AND o.VSC_SLNO = @p1 " &
                "AND o.DO_CODE = @p2 AND date(x.ORD_DATE) >= date(@p3) AND x.BILLED = 'N'", ptNo, visitSlNo, doCode, visitDate)
        End Function
    End Class
End Namespace
