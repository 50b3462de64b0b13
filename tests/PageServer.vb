Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Web
Imports Mono.Data.Sqlite

''' <summary>
''' Starts the program as the README does (run.sh) on free loopback ports in a fresh folder,
''' and drives the page as its client does: a GET, then postbacks of the rendered form.
''' </summary>
Public Class PageServer
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets its own temp folder, named by a GUID in "N" format (32 hex digits, no
    ''' dashes), so parallel or leftover runs never share files.
    ''' </summary>
    Public ReadOnly RunDir As String = Path.Combine(Path.GetTempPath(), "dental-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly BaseUrl As String
    Private ReadOnly _process As Process
    ''' <summary>
    ''' Every Send uses this one container, so cookies the server sets on the first GET (such as a
    ''' session) are sent back with later postbacks.
    ''' </summary>
    Private ReadOnly _cookies As New CookieContainer()

    Public Sub New()
        ' Walks up from the test binary's folder to the first ancestor holding run.sh; TrimEnd
        ' drops a trailing slash so GetDirectoryName returns the parent rather than the same
        ' folder.
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "run.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' Only its owner may enter the run folder, as with a clone in a home folder.
        Directory.CreateDirectory(RunDir)
        Process.Start("chmod", "700 " & RunDir).WaitForExit()
        ' Port 0 makes the OS pick an unused loopback port; each of the three ports passed to
        ' run.sh comes from a separate call.
        Dim httpPort As Integer = FreePort()
        BaseUrl = "http://127.0.0.1:" & httpPort
        Dim info As New ProcessStartInfo("bash", Path.Combine(root, "run.sh")) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("RUN_DIR") = RunDir
        info.EnvironmentVariables("HTTP_PORT") = httpPort.ToString()
        info.EnvironmentVariables("FCGI_PORT") = FreePort().ToString()
        info.EnvironmentVariables("FTP_PORT") = FreePort().ToString()
        _process = Process.Start(info)
        ' Skips run.sh output until a line starting "Serving: "; ReadLine returns Nothing once the
        ' script's output ends.
        Dim line As String = _process.StandardOutput.ReadLine()
        Do Until line Is Nothing OrElse line.StartsWith("Serving: ")
            line = _process.StandardOutput.ReadLine()
        Loop
        If line Is Nothing Then Throw New Exception("run.sh ended before serving")
        Dim started As DateTime = DateTime.Now
        ' The port may accept requests later than the "Serving: " line appears, so the first GET
        ' is retried every 500 ms.
        Do
            Try
                Send(BaseUrl & "/EMR/DentalOrdering.aspx", Nothing)
                Exit Do
            Catch ex As WebException When DateTime.Now - started < TimeSpan.FromSeconds(90)
                Threading.Thread.Sleep(500)
            End Try
        Loop
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ' Assigning to the function name sets the return value; the listener is stopped so run.sh
        ' can bind the port.
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Public Function PageUrl(Optional query As String = "") As String
        ' The query is appended as is, so callers pass it starting with "&".
        Return BaseUrl & "/EMR/DentalOrdering.aspx?pt_no=P0001&VisitNo=V0002&DoCode=D01&VisitDate=" & VisitDate & query
    End Function

    Public Const VisitDate As String = "03/02/2025"

    ''' <summary>GET (body Nothing) or form POST; an error page fails the test.</summary>
    Public Function Send(url As String, body As String) As String
        Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
        request.CookieContainer = _cookies
        ' 120000 ms, so one slow request fails after two minutes.
        request.Timeout = 120000
        If body IsNot Nothing Then
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(body)
            Using stream As Stream = request.GetRequestStream()
                stream.Write(bytes, 0, bytes.Length)
            End Using
        End If
        ' GetResponse throws WebException on an error status, which is what the constructor's
        ' retry catches.
        Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
            Dim html As String = reader.ReadToEnd()
            Assert.DoesNotContain("Server Error", html)
            Return html
        End Using
    End Function

    ''' <summary>The fields the rendered form would post: inputs, selected options, text areas.</summary>
    Public Shared Function FormFields(html As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(html, "<input\b[^>]*>", RegexOptions.IgnoreCase)
            ' An input with no type attribute counts as "text", as a browser treats it.
            Dim name As String = Attr(tag.Value, "name"), type As String = If(Attr(tag.Value, "type"), "text").ToLower()
            If name Is Nothing OrElse type = "submit" OrElse type = "image" OrElse type = "button" Then Continue For
            ' Unchecked checkboxes and radios are left out, as browsers omit them from the post.
            If (type = "checkbox" OrElse type = "radio") AndAlso Not Regex.IsMatch(tag.Value, "\bchecked\b") Then Continue For
            ' A checked checkbox with no value attribute posts "on"; a later input with the same
            ' name overwrites an earlier one.
            fields(name) = HttpUtility.HtmlDecode(If(Attr(tag.Value, "value"), If(type = "checkbox", "on", "")))
        Next
        For Each sel As Match In Regex.Matches(html, "<select\b[^>]*>(.*?)</select>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim options As MatchCollection = Regex.Matches(sel.Groups(1).Value, "<option\b[^>]*>", RegexOptions.IgnoreCase)
            Dim chosen As Match = options.Cast(Of Match)().FirstOrDefault(Function(o) o.Value.Contains("selected"))
            ' With no option marked selected, the first option is posted, e.g. the first of three
            ' options when none is marked.
            If chosen Is Nothing AndAlso options.Count > 0 Then chosen = options(0)
            If chosen IsNot Nothing Then fields(Attr(sel.Value, "name")) = HttpUtility.HtmlDecode(Attr(chosen.Value, "value"))
        Next
        For Each area As Match In Regex.Matches(html, "<textarea\b[^>]*>(.*?)</textarea>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            ' A newline right after the opening textarea tag is dropped, matching how HTML parsing
            ' reads textarea content.
            fields(Attr(area.Value, "name")) = HttpUtility.HtmlDecode(area.Groups(1).Value.TrimStart(ControlChars.Lf, ControlChars.Cr))
        Next
        Return fields
    End Function

    Public Shared Function Attr(tag As String, name As String) As String
        ' Matches only quoted values preceded by whitespace; group 2 holds a double-quoted value,
        ' group 3 a single-quoted one. An unquoted value yields Nothing.
        Dim m As Match = Regex.Match(tag, "\s" & name & "\s*=\s*(""([^""]*)""|'([^']*)')", RegexOptions.IgnoreCase)
        If Not m.Success Then Return Nothing
        Return If(m.Groups(2).Success, m.Groups(2).Value, m.Groups(3).Value)
    End Function

    ''' <summary>Posts the page back as a click on target would, with the given fields changed.</summary>
    Public Function PostBack(url As String, html As String, target As String, Optional changes As Dictionary(Of String, String) = Nothing) As String
        Dim fields As Dictionary(Of String, String) = FormFields(html)
        If changes IsNot Nothing Then
            For Each change In changes
                ' A change with a Nothing value removes that field; any other value replaces it or
                ' adds it.
                If change.Value Is Nothing Then fields.Remove(change.Key) Else fields(change.Key) = change.Value
            Next
        End If
        ' ASP.NET WebForms reads __EVENTTARGET to find which control raised the postback; an empty
        ' target names none.
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = ""
        ' Keys and values are URL-encoded and joined with "&", e.g. {a: "x y"} becomes "a=x+y".
        Return Send(url, String.Join("&", fields.Select(Function(f) HttpUtility.UrlEncode(f.Key) & "=" & HttpUtility.UrlEncode(f.Value))))
    End Function

    ''' <summary>Reads the served database.</summary>
    Public Function Query(sql As String) As DataTable
        ' Opens dental.db under the run folder's www/App_Data, so queries see what the running
        ' server has written.
        Using connection As New SqliteConnection("Data Source=" & Path.Combine(RunDir, "www", "App_Data", "dental.db"))
            Dim table As New DataTable()
            Using adapter As New SqliteDataAdapter(sql, connection)
                adapter.Fill(table)
            End Using
            Return table
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Sends SIGTERM to run.sh, then waits up to 20 s for it to exit before the run folder is
        ' deleted.
        Process.Start("kill", "-TERM " & _process.Id).WaitForExit()
        _process.WaitForExit(20000)
        Directory.Delete(RunDir, True)
    End Sub
End Class
