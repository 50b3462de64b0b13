Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>One diagnosis (ICD code) of a tooth to save.</summary>
    Public Class DiagnosisDto
        ''' <summary>
        ''' Together with ToothNo and ToothSurface, this picks the saved row that a save deletes
        ''' before it writes this one.
        ''' </summary>
        Public Property ICD_Code As String
        Public Property ICD_Version As String
        Public Property Type As Integer
        Public Property Level As Integer
        Public Property ToothNo As String
        Public Property ToothSurface As String
        Public Property ToothSlno As String
        ''' <summary>
        ''' Empty groups are dropped on save, as with the order lines.
        ''' </summary>
        Public Property Coords As String
        Public Property Do_Code As String
        Public Property UserCode As String
        Public Property MultiHospitalCode As String
        Public Property ToothPdcode As String
        ''' <summary>
        ''' True deletes the matching saved row and writes nothing in its place.
        ''' </summary>
        Public Property Removed As Boolean
    End Class
End Namespace
