' Stand-in for the lobby's web server (the ASP pages under rbr/), a game's server that is not
' rebuilt here: it keeps the rooms in memory and answers, in GB2312, the replies the lobby parses.
' Usage: LobbyServer.exe PORT (listens on 127.0.0.1). The four notice texts and the referee list
' come from lobby.txt beside it.
Imports System.IO
Imports System.Net
Imports System.Text

Public Module Server
    Private Class Room
        Public Id, Number, Name, Port, Roomer, Version, SetPass, Pass, Intro, PNum, WhatServer, Ip, Start As String
        Public Online As Integer
    End Class

    Private ReadOnly rooms As New List(Of Room)
    Private ReadOnly drivers As New HashSet(Of String)
    Private ReadOnly random As New Random
    Private nextId As Integer = 1
    ''' <summary>Uploaded result lines (u1 to u12), as the referees sent them.</summary>
    Public ReadOnly Results As New List(Of String)

    Public Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("lobby server stand-in on http://127.0.0.1:" & args(0) & "/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim reply As String
            SyncLock rooms
                reply = Answer(context.Request)
            End SyncLock
            Dim bytes() As Byte = Encoding.GetEncoding("GB2312").GetBytes(reply)
            context.Response.ContentType = "text/html; charset=gb2312"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(ByVal request As HttpListenerRequest) As String
        Dim q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair As String In request.Url.Query.TrimStart("?"c).Split("&"c)
            Dim kv() As String = pair.Split(New Char() {"="c}, 2)
            If kv.Length = 2 AndAlso Not q.ContainsKey(kv(0)) Then q(kv(0)) = Uri.UnescapeDataString(kv(1).Replace("+", " "))
        Next
        Dim value = Function(key As String) If(q.ContainsKey(key), q(key), "")
        If value("nickname") <> "" Then drivers.Add(value("nickname"))
        Dim settings() As String = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "lobby.txt"))
        Dim referees As String = settings.First(Function(l) l.StartsWith("adminlist:")).Substring(10)
        Dim room As Room = rooms.FirstOrDefault(Function(r) r.Id = value("roomid"))
        Dim page As String = Path.GetFileName(request.Url.AbsolutePath).ToLowerInvariant()

        Select Case page
            Case "alllow.asp"
                If value("menu") = "killroom" AndAlso room IsNot Nothing Then rooms.Remove(room)
                Return String.Join("||", settings.Take(4)) & "||howallonline:" & drivers.Count & "||howallserver:" & rooms.Count & "||adminlist:" & referees & "||"
            Case "room_add.asp"
                room = New Room With {.Id = CStr(nextId), .Number = CStr(random.Next(100, 1000)), .Name = value("roomname"), .Port = value("pcport"),
                    .Roomer = value("nickname"), .Version = value("rbrver"), .SetPass = value("rbrsetpass"), .Pass = value("roompass"), .Intro = value("roomintro"),
                    .PNum = value("pnum"), .WhatServer = value("whatserver"), .Ip = request.RemoteEndPoint.Address.ToString(), .Start = Now.ToString("HH:mm"), .Online = 1}
                nextId += 1
                rooms.Add(room)
                Return "roomid:" & room.Id & "||room:" & room.Number & "||ip:" & room.Ip & "||"
            Case "gamelist.asp"
                Dim pageNumber As Integer = If(IsNumeric(value("page")), CInt(value("page")), 1)
                Dim list As New StringBuilder("server:" & rooms.Count & "///")
                For Each r As Room In rooms.Skip((pageNumber - 1) * 8).Take(8)
                    list.Append("roomid:" & r.Id & "||whatserver:" & r.WhatServer & "||roompass:" & r.Pass & "||room:" & r.Number & "||rbrver:" & r.Version &
                        "||roomname:" & r.Name & "||howonline:" & r.Online & "||pnum:" & r.PNum & "||starttime:" & r.Start & "||now2time:" & Now.ToString("HH:mm") &
                        "||roomer:" & r.Roomer & "||roomintro:" & r.Intro & "||///")
                Next
                Return list.ToString()
            Case "room.asp"
                If value("menu") = "sys" Then
                    If room Is Nothing Then Return "error:该房间已关闭||"
                    Dim full As Boolean = room.Online >= If(IsNumeric(room.PNum), CInt(room.PNum), 12)
                    If Not full Then room.Online += 1
                    Return "roomip:" & room.Ip & "||rbrver:" & room.Version & "||pcport:" & room.Port & "||rbrsetpass:" & room.SetPass & "||error:" & If(full, "房间已满员", "") & "||"
                End If
            Case "uprace.asp"
                If Not ("/" & referees & "/").Contains("/" & value("nickname1") & "/") Then Return "error:只有裁判能上传成绩||"
                For i As Integer = 1 To 12
                    If value("u" & i) <> "" Then Results.Add(value("u" & i))
                Next
                Return "ok"
        End Select
        Return "<html><body>" & page & " - " & value("nickname") & "</body></html>"
    End Function
End Module
