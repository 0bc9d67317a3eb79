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

    ''' <summary>
    ''' The draw schedule from data/schedule.txt: one draw a line, "name,source,linked from,updated";
    ''' the file's "#" lines are notes and are not sent.
    ''' </summary>
    Private Function Schedule() As String
        Dim lines As IEnumerable(Of String) = File.ReadAllLines(data & "/schedule.txt").Where(Function(l) Not l.StartsWith("#") AndAlso l.Trim() <> "")
        Return String.Join(vbLf, lines) & vbLf
    End Function
End Module
