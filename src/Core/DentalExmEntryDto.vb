Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>The dental examination entry (lymph nodes, intra-oral, periodontal findings).</summary>
    Public Class DentalExmEntryDto
        ''' <summary>
        ''' Skipped on save, so a value set here is not saved; GI_SLNO comes from the consultation's
        ''' DentalGI row instead.
        ''' </summary>
        Public Property GISlno As Double
        ''' <summary>
        ''' This and every following property are written by reflection to the DentalExamEntry
        ''' column of the same name, so renaming one changes the SQL; text has doubled quotes
        ''' collapsed and Nothing stored as an empty string.
        ''' </summary>
        Public Property LYM_SYMM As String
        Public Property LYM_SWEL As String
        Public Property LYM_PAIN As String
        Public Property LYM_OTH As String
        Public Property IO_LIPS As String
        Public Property IO_CHEEKS As String
        Public Property IO_TONQUE As String
        Public Property IO_PHARYNX As String
        Public Property IO_FOM As String
        Public Property IO_OTHERS As String
        Public Property GST_ENTRY As String
        Public Property PS_COLOR As String
        Public Property PS_MARGINS As String
        Public Property PS_PAPILLAE As String
        Public Property PS_CONSISTANCY As String
        Public Property PS_ARCHI As String
        Public Property P_BLEEDING As String
        Public Property P_SUPRESSION As String
        Public Property P_POCKETING As String
        Public Property PCC_EXAMMINATION As String
        Public Property PCC_PREVEXAMINREMARKS As String
        Public Property RH_CODE As String
    End Class
End Namespace
