Imports 工程1

''' <summary>The lobby's work, each part driven through Form1's own handlers as the program wires them.</summary>
Public Class LobbyTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

    Private Shared Function Rooms() As String
        Return Page("rbr/gamelist.asp?page=1")
    End Function

    ''' <summary>Opens the room settings panel from the lobby, as b62 and PictureBox2 do.</summary>
    Private Shared Sub OpenSettings(ByVal f As Form1, ByVal roomName As String)
        Raise(f.b62, "OnClick")
        Raise(f.PictureBox2, "OnMouseDown")
        Ui(Sub() f.TextBox3.Text = roomName)
    End Sub

    ''' <summary>Starts the game stand-in and waits until the lobby can see it.</summary>
    Private Shared Function StartGame() As Process
        StartGame = Process.Start(Path.Combine(Folder, "game/RichardBurnsRally_SSE.exe"))
        WaitFor(Function() Running("RichardBurnsRally_SSE"))
    End Function

    Private Shared Sub OpenRoomList(ByVal f As Form1)
        Raise(f.b62, "OnClick")
        Raise(f.PictureBox1, "OnMouseDown")
        WaitFor(Function() f.j13.Visible)
    End Sub

    <Fact>
    Public Sub LoadReadsConfigAndServerCounts()
        Dim f As Form1 = Start()
        Dim counts As String = Page("rbr/alllow.asp")
        Ui(Sub()
               Assert.Equal("driver1", f.TextBox2.Text)
               Assert.Equal("当前:" & f.mypcip, f.NowipToolStripMenuItem.Text)
               Assert.Equal("USER:" & Between(counts, "howallonline:", "||"), f.Label11.Text)
               Assert.Equal("SERVER:0", f.Label12.Text)
               Assert.Equal("driver1/referee2", Global.工程1.My.MyProject.Forms.upracedate.Label8.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub FirstTickRemovesTheCoverAndEnablesTheMenus()
        Dim f As Form1 = Start()
        WaitFor(Function() Not f.Timer1.Enabled)
        Ui(Sub()
               Assert.False(f.Command1.Visible)
               Assert.True(f.mainmenu.Enabled And f.homepage.Enabled And f.RunmeToolStripMenuItem.Enabled And f.help.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub TopRowCoversDoTheirButtonsJobs()
        Dim f As Form1 = Start()
        Ui(Sub() f.WebBrowser1.Visible = False)
        Raise(f.b31, "OnClick")
        Ui(Sub() Assert.True(f.WebBrowser1.Visible))
        Dim log As String = Path.Combine(Folder, "path/iexplore.log")
        File.Delete(log)
        Raise(f.b21, "OnClick")
        Assert.Equal("http://www.rally-club.example/rbr/gobbs.asp?comeform=soft", WaitFor(Function() If(File.Exists(log), File.ReadAllText(log).Trim(), Nothing)))
    End Sub

    <Fact>
    Public Sub OnlineUpdateOpensTheDownloadPage()
        Dim f As Form1 = Start()
        Ui(Sub()
               f.WebBrowser1.Visible = False
               f.b81.Visible = False
           End Sub)
        Raise(f.updatesoft, "OnClick")
        Ui(Sub() Assert.True(f.WebBrowser1.Visible And f.b81.Visible))
    End Sub

    <Fact>
    Public Sub DriverDialogStoresIdAndNameAndRefusesAnEmptyOne()
        Dim f As Form1 = Start()
        Dim dialog As Form2 = Opens(Sub() Raise(f.inputuid, "OnClick"))
        Ui(Sub()
               Assert.Equal("driver1", dialog.TextBox2.Text)
               dialog.TextBox1.Text = ""
               dialog.TextBox2.Text = "newname"
           End Sub)
        Assert.Contains("不能为空值", Closes(Opens(Sub() Raise(dialog.Button1, "OnClick"))))
        Ui(Sub()
               Assert.True(dialog.Visible)
               dialog.TextBox1.Text = "u7"
           End Sub)
        Raise(dialog.Button1, "OnClick")
        Finished()
        Ui(Sub() Assert.Equal({"u7", "newname", "newname"}, {f.uid, f.nickname, f.TextBox2.Text}))
    End Sub

    <Fact>
    Public Sub RefereeStartsAndStopsTheResultsSync()
        Dim f As Form1 = Start()
        Raise(f.UpracedateToolStripMenuItem, "OnClick")
        Dim sync As upracedate = Ui(Function() Global.工程1.My.MyProject.Forms.upracedate)
        Ui(Sub() Assert.True(sync.Visible And sync.Button1.Enabled))
        Raise(sync.Button1, "OnClick")
        Ui(Sub() Assert.True(f.uprace.Enabled And sync.Button2.Enabled And Not sync.Button1.Enabled))
        Raise(sync.Button2, "OnClick")
        Ui(Sub() Assert.False(f.uprace.Enabled Or sync.Button2.Enabled))
    End Sub

    <Fact>
    Public Sub ResultsSyncUploadsADumpOnce()
        Dim f As Form1 = Start()
        File.WriteAllText(Path.Combine(Folder, "1.htm"), "Race #1<tr>" & String.Concat(Enumerable.Range(1, 16).Select(Function(i) "<td><font size=2>&nbsp;" & If(i = 9, "2.25,5-R3", "c" & i) & "</font></td>")))
        Dim uploaded As Integer = LobbyServer.Server.Results.Count
        ' The server takes results from referees only: a refused upload is tried again on the next tick.
        Ui(Sub() f.nickname = "guest")
        Raise(f.uprace, "OnTick")
        Assert.Equal(uploaded, LobbyServer.Server.Results.Count)
        Ui(Sub() f.nickname = "driver1")
        Raise(f.uprace, "OnTick")
        Assert.Equal(uploaded + 1, LobbyServer.Server.Results.Count)
        ' A split time of 2.25 does not make a 3.0 dump a 2.2 one.
        Assert.StartsWith("c8|2.25,5-R3|c10|c11|c12|c13|c14|c15|c16|3.0|", LobbyServer.Server.Results.Last())
        Raise(f.uprace, "OnTick")
        File.Delete(Path.Combine(Folder, "1.htm"))
        Assert.Equal(uploaded + 1, LobbyServer.Server.Results.Count)
        Ui(Sub() Assert.Contains("相同成绩未被重复上传", Global.工程1.My.MyProject.Forms.upracedate.Label2.Text))
    End Sub

    <Fact>
    Public Sub PicturePressesOpenTheirViews()
        Dim f As Form1 = Start()
        Page("rbr/room_add.asp?roomname=other&nickname=someone&rbrver=RBRnet%203.0%20Server&whatserver=0")
        Raise(f.b62, "OnClick")
        Raise(f.PictureBox2, "OnMouseDown")
        Ui(Sub()
               Dim panel() As Control = {f.Label13, f.Label14, f.Label15, f.Label16, f.Label17, f.Label18, f.Label19, f.Label20, f.Label21, f.Label22, f.TextBox1, f.TextBox2, f.TextBox3, f.TextBox4, f.TextBox5, f.CheckBox1, f.CheckBox2, f.CheckBox3, f.ComboBox1, f.ListBox1, f.Button1}
               Assert.All(panel, Sub(c) Assert.True(c.Visible))
               Assert.Empty(From a In panel From b In panel Where a IsNot b AndAlso a.Bounds.IntersectsWith(b.Bounds))
           End Sub)
        Raise(f.PictureBox3, "OnMouseDown")
        Ui(Sub() Assert.True(f.Button8.Visible And f.s719.Visible And f.sall.Visible And f.w0.Visible And f.d3.Visible And Not f.Button1.Visible))
        Raise(f.PictureBox1, "OnMouseDown")
        Ui(Sub() Assert.True(f.listpage.Text = "1" And f.listpage.Visible And f.pagego.Visible And f.Timer8.Enabled And Not f.Button8.Visible))
        Assert.Contains("other", WaitFor(Function() If(f.j16.Visible, f.j16.Text, Nothing)))
    End Sub

    <Fact>
    Public Sub TracksBuildADedicatedServer()
        Dim f As Form1 = Start(settings:="dedpass:s3cret" & vbCrLf)
        Raise(f.b62, "OnClick")
        Raise(f.PictureBox3, "OnMouseDown")
        Ui(Sub()
               f.s101.Checked = True
               f.s102.Checked = True
           End Sub)
        Raise(f.Button8, "OnClick")
        Ui(Sub()
               Assert.True(f.Button1.Visible And Not f.Button8.Visible)
               Assert.Equal(2, f.Count)
               f.TextBox3.Text = "ded"
           End Sub)
        Raise(f.Button1, "OnClick")
        Dim ded As String = File.ReadAllText(Path.Combine(Folder, "RBRnet-ded.ini"))
        Assert.Contains("[MAPS]" & vbCrLf & "Count=2" & vbCrLf & "[MAP0]", ded)
        Assert.Contains("PASSWORD=s3cret" & vbCrLf, ded)
        Assert.Contains("roomname:ded||", Rooms())
        Assert.NotNull(WaitFor(Function() Running("RBRnet-ded")))
        Dim ini As String = Path.Combine(Folder, "RBRnet.ini")
        Raise(f.Button6, "OnClick")
        Assert.Contains("GNAME=RBRnet 2.2 Server", File.ReadAllText(ini))
        Assert.NotNull(WaitFor(Function() Running("RBRnet22")))
        ' Any other version has no client settings: none are written and nothing starts.
        File.Delete(ini)
        Ui(Sub() f.rbrver = "RBRnet 3.0 Server")
        Raise(f.Button6, "OnClick")
        Assert.False(File.Exists(ini))
    End Sub

    <Fact>
    Public Sub CreatingARoomWritesRBRnetIniAndStartsTheAddOn()
        Dim f As Form1 = Start()
        OpenSettings(f, "房间一 & 二 #1")
        Ui(Sub()
               f.TextBox2.Text = "Tom&Jerry"
               f.TextBox5.Text = "p&w#1"
           End Sub)
        Raise(f.Button1, "OnClick")
        Assert.Contains("roomname:房间一 & 二 #1||", Rooms())
        Assert.Contains("roompass:p&w#1||", Rooms())
        Assert.Contains("roomer:Tom&Jerry||", Rooms())
        Dim ini As String = File.ReadAllText(Path.Combine(Folder, "RBRnet.ini"))
        Assert.Contains("GNAME=RBRnet 3.0 Server" & vbCrLf & "NAME=Tom&Jerry" & vbCrLf & "PORT=2005", ini)
        Assert.NotNull(WaitFor(Function() Running("RBRnet")))
        Ui(Sub() f.ComboBox1.Text = "RBRnet 2.2 Server")
        Raise(f.Button1, "OnClick")
        Assert.Contains("GNAME=RBRnet 2.2 Server", File.ReadAllText(Path.Combine(Folder, "RBRnet.ini")))
        Assert.NotNull(WaitFor(Function() Running("RBRnet22")))
    End Sub

    <Fact>
    Public Sub WrongRoomSettingsAreRefusedWithoutARequest()
        Dim f As Form1 = Start()
        OpenSettings(f, "")
        Assert.Contains("房间名不能为空", Closes(Opens(Sub() Raise(f.Button1, "OnClick"))))
        Ui(Sub()
               f.TextBox3.Text = "old"
               f.ComboBox1.Text = "RBRnet 2.0 Server"
           End Sub)
        Assert.Contains("RBRnet版本错误", Closes(Opens(Sub() Raise(f.Button1, "OnClick"))))
        Assert.DoesNotContain("roomid:", Rooms())
    End Sub

    <Fact>
    Public Sub RoomListShowsLockAndFullAndTurnsPages()
        Dim f As Form1 = Start()
        OpenSettings(f, "locked")
        Ui(Sub()
               f.TextBox5.Text = "pw"
               f.ListBox1.SelectedItem = "1"
           End Sub)
        Raise(f.Button1, "OnClick")
        For i As Integer = 2 To 9
            Page("rbr/room_add.asp?roomname=r" & i & "&rbrver=RBRnet%203.0%20Server&whatserver=0")
        Next
        OpenRoomList(f)
        Ui(Sub()
               Assert.True(f.j14.Visible And f.j26.Visible And f.pagego.Enabled)
               Assert.Contains("locked", f.j16.Text)
               Assert.Contains("满员", f.j16.Text)
           End Sub)
        Raise(f.pagego, "OnClick")
        Assert.Contains("r9", WaitFor(Function() If(f.listpage.Text = "2" And Not f.j26.Visible, f.j16.Text, Nothing)))
    End Sub

    <Fact>
    Public Sub JoiningAClosedOrFullRoomShowsWhy()
        Dim f As Form1 = Start()
        Dim id As String = Between(Page("rbr/room_add.asp?roomname=gone&rbrver=RBRnet%203.0%20Server&whatserver=0"), "roomid:", "||")
        OpenRoomList(f)
        Page("rbr/alllow.asp?menu=killroom&roomid=" & id)
        Assert.Contains("该房间已关闭", Closes(Opens(Sub() Raise(f.j13, "OnClick"))))
        Ui(Sub() Assert.True(f.j13.Enabled And Not f.ProgressBar1.Visible And f.Timer8.Enabled))
        Page("rbr/room_add.asp?roomname=full&rbrver=RBRnet%203.0%20Server&whatserver=0&pnum=1")
        Raise(f.Timer8, "OnTick")
        WaitFor(Function() f.j16.Text.Contains("full"))
        Dim full As Form = Opens(Sub() Raise(f.j13, "OnClick"))
        ' Timergoroom shows this box on every tick until the room has space; the next tick is put
        ' beyond the test while this box holds the tick, or a box would be left open at Stop.
        Ui(Sub() f.Timergoroom.Interval = Integer.MaxValue)
        Assert.Contains("房间已满员", Closes(full))
    End Sub

    <Fact>
    Public Sub JoiningEndsAnOlderRBRnetAndStartsANewOne()
        Dim f As Form1 = Start()
        Page("rbr/room_add.asp?roomname=open&pcport=2010&rbrver=RBRnet%203.0%20Server&whatserver=0")
        OpenRoomList(f)
        Dim older As Process = Process.Start(Path.Combine(Folder, "RBRnet.exe"))
        Raise(f.j13, "OnClick")
        WaitFor(Function() older.HasExited)
        Assert.NotEqual(older.Id, WaitFor(Function() Running("RBRnet")).Id)
        Assert.Contains("CHOST=127.0.0.1" & vbCrLf & "CPORT=2010", File.ReadAllText(Path.Combine(Folder, "RBRnet.ini")))
    End Sub

    <Fact>
    Public Sub LeavingARoomClosesItAndGoesHome()
        Dim f As Form1 = Start()
        OpenSettings(f, "leave")
        Raise(f.Button1, "OnClick")
        WaitFor(Function() Running("RBRnet"))
        Raise(f.Button4, "OnClick")
        Assert.DoesNotContain("roomid:", Rooms())
        Ui(Sub() Assert.True(f.WebBrowser1.Visible And f.inputuid.Enabled And f.roomid = ""))
        WaitFor(Function() Running("RBRnet") Is Nothing)
    End Sub

    <Fact>
    Public Sub ProcessWatchEndsAGameRunningWithoutRBRnet()
        Dim f As Form1 = Start()
        Dim game As Process = StartGame()
        Raise(f.Timer6, "OnTick")
        Assert.True(game.WaitForExit(5000))
        Process.Start(Path.Combine(Folder, "RBRnet.exe"))
        game = StartGame()
        WaitFor(Function() Running("RBRnet"))
        Raise(f.Timer6, "OnTick")
        Assert.False(game.WaitForExit(1000))
    End Sub

    <Fact>
    Public Sub QuitGameEndsTheGame()
        Dim f As Form1 = Start()
        Dim game As Process = StartGame()
        Raise(f.Button5, "OnClick")
        Assert.True(game.WaitForExit(5000))
    End Sub

    <Fact>
    Public Sub CountdownHandsShutdownToCmd()
        Dim lobby As Form1 = Start()
        Dim log As String = Path.Combine(Folder, "path/cmd.log")
        Dim countdown = Function(choose As Action(Of Form3)) As String
                            Dim f As Form3 = Opens(Sub() Raise(lobby.RestartToolStripMenuItem, "OnClick"))
                            Ui(Sub() choose(f))
                            Raise(f.Button1, "OnClick")
                            Finished()
                            Return File.ReadAllLines(log).Last()
                        End Function
        File.Delete(log)
        Assert.Equal("Shutdown -s -t 3750", countdown(Sub(f)
                                                           f.TextBox1.Text = "1"
                                                           f.TextBox2.Text = "2"
                                                           f.TextBox3.Text = "30"
                                                           f.RadioButton1.Checked = True
                                                       End Sub))
        Assert.Equal("shutdown -a", countdown(Sub(f) f.RadioButton3.Checked = True))
    End Sub

    <Fact>
    Public Sub RunMenuStartsRBRnetThroughTheShell()
        Dim f As Form1 = Start()
        Raise(f.RBRnet3ToolStripMenuItem, "OnClick")
        Assert.NotNull(WaitFor(Function() Running("RBRnet")))
    End Sub

    <Fact>
    Public Sub ZalvirioDriverGetsTheAutomaticDedicatedServer()
        Dim f As Form1 = Start("zalvirio1")
        Assert.NotNull(WaitFor(Function() Running("RBRnet-ded")))
        Ui(Sub()
               Assert.True(f.iamser)
               Assert.Equal("2005", f.TextBox1.Text)
               Assert.Contains("roomname:" & f.TextBox3.Text & "||", Rooms())
           End Sub)
    End Sub

    <Fact>
    Public Sub HoveringARoomCaptionStartsOnlyItsRowTimer()
        Dim f As Form1 = Start()
        Dim timers() As Timer = Ui(Function() New Timer() {f.Timer11, f.Timer12, f.Timer13, f.Timer14, f.Timer15, f.Timer16, f.Timer17, f.Timer18})
        Raise(f.Label16, "OnMouseMove")
        Ui(Sub() Assert.DoesNotContain(timers, Function(t) t.Enabled))
        Raise(f.j36, "OnMouseMove")
        Ui(Sub() Assert.Equal({f.Timer13}, timers.Where(Function(t) t.Enabled)))
    End Sub
End Class
