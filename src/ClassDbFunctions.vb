''' <summary>Helpers for values read from the database.</summary>
Public Class ClassDbFunctions
    ''' <summary>Formats a date value; Nothing, DBNull or blank give "".</summary>
    Public Function GetDateString(ByVal value As Object, ByVal format As String) As String
        If value Is Nothing OrElse IsDBNull(value) OrElse value.ToString().Trim() = "" Then Return ""
        Return Convert.ToDateTime(value, System.Globalization.CultureInfo.InvariantCulture).ToString(format, System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
