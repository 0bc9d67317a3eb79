' A stand-in for Ixtazo's server, so that the program can be run and tested here: it answers the
' addresses the program asks, on 127.0.0.1, from the files in its data folder.
'   mono ServerStandIn.exe [port (8642)] [data folder (data)]
Imports System.IO
Imports System.Net

Module Server
    Private data As String

    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "8642")
        data = If(args.Length > 1, args(1), "data")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Server stand-in on http://127.0.0.1:" & port & "/ with " & Path.GetFullPath(data))
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Reply(context, ex.Message, 500)
            End Try
        End While
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim query As Specialized.NameValueCollection = context.Request.QueryString
        Select Case context.Request.Url.AbsolutePath.ToLowerInvariant()
            Case "/scratchoffs.aspx"
                If query("lastdraw") IsNot Nothing Then
                    Reply(context, CStr(LastDraw()))
                Else
                    Reply(context, DrawList(context, CInt(query("id")), query("lastknowndraws")))
                End If
            Case "/draw.aspx"
                Reply(context, File.ReadAllText(DrawFolder(CInt(query("category"))) & "/" & CStr(CInt(query("id"))) & ".txt"))
            Case "/login.aspx"
                Dim bonds As String = SignIn(Posted(context))
                If bonds Is Nothing Then Reply(context, "Wrong mobile number or password.", 403) Else Reply(context, bonds)
            Case "/register.aspx"
                Reply(context, "Registration refused: this stand-in registers no licence.", 403)
            Case "/contact.aspx"
                File.AppendAllText(data & "/messages.txt", Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & vbLf & Posted(context)("message") & vbLf & vbLf)
                Reply(context, "Message received.")
            Case "/version.aspx"
                Reply(context, File.ReadAllText(data & "/version.txt").Trim())
            Case "/schedule.aspx"
                Reply(context, Schedule())
            Case Else
                Reply(context, "Not found", 404)
        End Select
    End Sub

    Private Sub Reply(context As HttpListenerContext, body As String, Optional status As Integer = 200)
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(body)
        context.Response.StatusCode = status
        context.Response.ContentType = "text/plain; charset=utf-8"
        context.Response.OutputStream.Write(bytes, 0, bytes.Length)
        context.Response.Close()
    End Sub

    Private Function DrawFolder(category As Integer) As String
        Return data & "/draws/" & CStr(category)
    End Function

    ''' <summary>The draw numbers of a category that the data holds.</summary>
    Private Function Draws(category As Integer) As IEnumerable(Of Integer)
        If Not Directory.Exists(DrawFolder(category)) Then Return New Integer() {}
        Return Directory.GetFiles(DrawFolder(category), "*.txt").Select(Function(f) CInt(Path.GetFileNameWithoutExtension(f)))
    End Function

    ''' <summary>The highest draw number of all categories.</summary>
    Private Function LastDraw() As Integer
        Return Enumerable.Range(1, 8).SelectMany(AddressOf Draws).DefaultIfEmpty(0).Max()
    End Function

    ''' <summary>A page linking each draw of the category that is not among the known ones.</summary>
    Private Function DrawList(context As HttpListenerContext, category As Integer, known As String) As String
        Dim knownDraws() As String = If(known, "").Split(","c)
        Dim root As String = context.Request.Url.GetLeftPart(UriPartial.Authority)
        Dim page As New Text.StringBuilder("<html><body>" & vbLf)
        For Each draw As Integer In Draws(category).OrderBy(Function(d) d)
            If Not knownDraws.Contains(CStr(draw)) Then
                page.Append("<a href=""" & root & "/draw.aspx?id=" & CStr(draw) & "&amp;category=" & CStr(category) & """>Draw " & CStr(draw) & "</a><br>" & vbLf)
            End If
        Next
        Return page.Append("</body></html>").ToString()
    End Function

    ''' <summary>The fields of the form posted to the page.</summary>
    Private Function Posted(context As HttpListenerContext) As Dictionary(Of String, String)
        Dim body As String = New StreamReader(context.Request.InputStream).ReadToEnd()
        Return body.Split("&"c).Select(Function(pair) pair.Split("="c)).Where(Function(p) p.Length = 2).ToDictionary(Function(p) WebUtility.UrlDecode(p(0)), Function(p) WebUtility.UrlDecode(p(1)))
    End Function

    ''' <summary>
    ''' The bonds of the old version's account (data/accounts/&lt;mobile&gt;.txt: its password, then
    ''' one bond a line) whose mobile number and password were posted; Nothing when none matches.
    ''' </summary>
    Private Function SignIn(form As Dictionary(Of String, String)) As String
        Dim account As String = data & "/accounts/" & form("mobile") & ".txt"
        If Not form("mobile").All(AddressOf Char.IsDigit) OrElse Not File.Exists(account) Then Return Nothing
        Dim lines() As String = File.ReadAllLines(account)
        If lines(0) <> form("password") Then Return Nothing
        Return String.Join(vbLf, lines.Skip(1))
    End Function

    ''' <summary>
    ''' The draw schedule from data/schedule.txt: one draw a line, "name,source,linked from,updated";
    ''' the file's "#" lines are notes and are not sent.
    ''' </summary>
    Private Function Schedule() As String
        Dim lines As IEnumerable(Of String) = File.ReadAllLines(data & "/schedule.txt").Where(Function(l) Not l.StartsWith("#") AndAlso l.Trim() <> "")
        Return String.Join(vbLf, lines) & vbLf
    End Function
End Module
