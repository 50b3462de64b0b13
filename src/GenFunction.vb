''' <summary>General helpers the page uses: error log, date parsing and client scripts.</summary>
Public Class GenFunction
    Private Shared ReadOnly LogLock As New Object()

    ''' <summary>Appends a line to the log file named by appSettings "LogFile" (relative to the site folder). Never throws.</summary>
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal details As String)
        Try
            Dim logFile As String = System.Configuration.ConfigurationManager.AppSettings("LogFile")
            If String.IsNullOrEmpty(logFile) Then Return
            Dim path As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, logFile)
            Dim line As String = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message
            If Not String.IsNullOrEmpty(source) Then line &= " " & source
            If Not String.IsNullOrEmpty(details) Then line &= " " & details
            If ex IsNot Nothing Then line &= " " & ex.ToString()
            SyncLock LogLock
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
                System.IO.File.AppendAllText(path, line & Environment.NewLine)
            End SyncLock
        Catch
        End Try
    End Sub

    ''' <summary>Parses text in the exact format (invariant culture); False when it does not match.</summary>
    Public Function ConvertToDate(ByVal text As String, ByRef result As Date, ByVal format As String) As Boolean
        Return Date.TryParseExact(text, format, System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, result)
    End Function

    ''' <summary>Registers a script block on the page; addScriptTag wraps it in $(document).ready.</summary>
    Public Sub RunScript(ByVal page As System.Web.UI.Page, ByVal script As String, ByVal addScriptTag As Boolean)
        If addScriptTag = True Then
            script = "$(document).ready(function() {   " & script & "});"
        End If
        System.Web.UI.ScriptManager.RegisterClientScriptBlock(page, page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), script, True)
    End Sub
End Class
