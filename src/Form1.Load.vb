Imports System.Net
Imports Microsoft.VisualBasic.Compatibility

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs once when the form first loads, before it is shown. It either ends the program (screen
    ''' too narrow, or another lobby process running) or fills the shared fields from defaults, then
    ''' config.txt, then the server's reply. Only after that does it build URLs from those fields,
    ''' so a step moved ahead of the config loop would send default values.
    ''' </summary>
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim config As String
        SoftVer1 = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        softweb = "http://www.zalvirio.example/"
        adminlogin.Enabled = False
        ' Bounds is the full primary screen with the taskbar included, not its working area,
        ' whatever the variable name says.
        Dim workingArea As System.Drawing.Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        ' At 96 DPI a pixel is 15 twips, so a 1024-pixel-wide screen gives 15360 and passes, while
        ' 800 pixels gives 12000 and stops. At 120 DPI a pixel is 12 twips, so the width must
        ' reach 1250 pixels. Only the width is tested, not the height.
        If VB6.PixelsToTwipsX(workingArea.Width) < 15000 Then
            ' End right after the message stops the program at once, so the rest of this handler
            ' and the form's closing events never run.
            MsgBox("系统提示：程序要求系统显示分辨率至少达到1024 X 768，否则无法启动 ...", MsgBoxStyle.OkOnly, "系统错误 ...")
            End
        End If
        slistmus = 0
        ProgressBar1.Visible = False
        ' ReDim makes eleven elements, indexes 0 through 10, and the lines below set each one to 0
        ' explicitly.
        ReDim racehtm(10)
        racehtm(0) = 0
        racehtm(1) = 0
        racehtm(2) = 0
        racehtm(3) = 0
        racehtm(4) = 0
        racehtm(5) = 0
        racehtm(6) = 0
        racehtm(7) = 0
        racehtm(8) = 0
        racehtm(9) = 0
        racehtm(10) = 0
        l11i = 0
        ' CTRANS starts at 1 and is replaced only when config.txt has a CTRANS: line.
        CTRANS = 1
        Count = 0
        Maps = ""
        wserver = ""
        shou = 0
        smin = 0
        ssec = 30
        damage = 0
        weather = 0
        iamroomer = False
        iamser = False
        rbrnetisrun = False
        rbrisrun = False
        Dim rbr2 As Integer = 0
        ' Counts every process whose lowercased name contains "lobby", this one included when its
        ' own process name does. A count above 1 means another such process is running, and End
        ' quits before any state or network work. Unrelated programs with "lobby" in their name
        ' also count.
        For Each p As Process In Process.GetProcesses()
            If InStr(LCase(p.ProcessName), "lobby") Then
                rbr2 += 1
            End If
        Next
        If rbr2 > 1 Then End

        Me.Text = "理查德·伯恩斯拉力赛(RBR)游戏大厅 - RBR LOBBY v" & SoftVer1 & " - Power by DORVONO"
        metext = Me.Text
        mypcname = My.Computer.Name
        ' Spaces in the computer name become underscores, so "MY PC" is sent as "MY_PC". Commas
        ' are cut further down, just before the first request.
        If InStr(mypcname, " ") Then
            mypcname = Replace(mypcname, " ", "_")
        End If
        isadmin = 0
        ' The browser starts on a blank page and stays blank if the server reply below is not
        ' accepted.
        WebBrowser1.Navigate(New System.Uri("about:blank"))
        ' The sizes are in twips and converted at the current DPI, so at 96 DPI the browser is
        ' about 842 by 518 pixels (12625/15 and 7775/15).
        WebBrowser1.Width = VB6.TwipsToPixelsX(12625)
        WebBrowser1.Height = VB6.TwipsToPixelsY(7775)
        WebBrowser1.Top = VB6.TwipsToPixelsY(2765)
        WebBrowser1.Left = VB6.TwipsToPixelsX(2610)
        Image1.Left = 0
        Image1.Top = 100
        t3i = 0
        t4i = 0
        t5i = 0



        Dim config_file, buf As String
        ' config.txt is read from the program's own directory, not from the current working
        ' directory.
        config_file = My.Application.Info.DirectoryPath & "\config.txt"
        Dim txt_config


        Dim file_number As Integer
        ' FreeFile returns a file number that is not in use, and the open, read and close calls
        ' below share it.
        file_number = FreeFile()
        ' Dir returns an empty string when the file is missing, so the read is skipped and config
        ' stays Nothing.
        If Len(Dir(config_file)) > 0 Then
            FileOpen(file_number, config_file, OpenMode.Input)

            While Not (EOF(file_number))
                buf = LineInput(file_number)

                ' Each line is joined back with vbCrLf, so the text always ends with a line break.
                ' The later Split therefore yields one trailing empty entry, which matches no key.
                config = config & buf & vbCrLf

            End While
            FileClose(file_number)
        End If

        ' InStr on Nothing or on text without a colon returns 0. A missing or keyless file is
        ' therefore skipped, and every field keeps its default from above.
        If InStr(config, ":") > 0 Then
            txt_config = Split(config, vbCrLf)

            For i As Short = 0 To UBound(txt_config)
                ' The test finds "vol:" anywhere in the line, and Split on ":" keeps only the text
                ' between the first and second colon, so "vol:70" gives 70. The value is then
                ' clamped to 0 through 100, so "vol:150" becomes 100 and "vol:-5" becomes 0.
                If InStr(txt_config(i), "vol:") > 0 Then
                    vol = Split(txt_config(i), ":")(1)
                    If vol > 100 Then vol = 100
                    If vol < 0 Then vol = 0
                    ' Every branch clears all eleven volume items and then checks one, so exactly
                    ' one item ends up checked and it matches vol.
                    If vol = 100 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = True
                    ElseIf vol = 0 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol0ToolStripMenuItem.Checked = True
                    ElseIf vol = 10 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = True
                    ElseIf vol = 20 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = True
                    ElseIf vol = 30 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = True
                    ElseIf vol = 40 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = True
                    ElseIf vol = 50 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = True
                    ElseIf vol = 60 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = True
                    ElseIf vol = 70 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = True
                    ElseIf vol = 80 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = True
                    ElseIf vol = 90 Then
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = True
                    Else
                        ' Reached for any clamped value that is not a multiple of ten, for example
                        ' 35. vol is reset to 100 so that it agrees with the checked item.
                        vol = 100
                        vol0ToolStripMenuItem.Checked = False
                        vol10ToolStripMenuItem.Checked = False
                        vol20ToolStripMenuItem.Checked = False
                        vol30ToolStripMenuItem.Checked = False
                        vol40ToolStripMenuItem.Checked = False
                        vol50ToolStripMenuItem.Checked = False
                        vol60ToolStripMenuItem.Checked = False
                        vol70ToolStripMenuItem.Checked = False
                        vol80ToolStripMenuItem.Checked = False
                        vol90ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = False
                        vol100ToolStripMenuItem.Checked = True
                    End If

                End If
                ' For the text keys, Split on the key itself keeps everything after the key up to
                ' any second occurrence of it, so "nickname:Ann:B" gives "Ann:B". A key repeated
                ' on a later line overwrites the earlier value.
                If InStr(txt_config(i), "uid:") > 0 Then
                    uid = Split(txt_config(i), "uid:")(1)

                End If
                If InStr(txt_config(i), "rbrpass:") > 0 Then
                    rbrpass = Split(txt_config(i), "rbrpass:")(1)

                End If
                If InStr(txt_config(i), "dedpass:") > 0 Then
                    dedpass = Split(txt_config(i), "dedpass:")(1)
                End If
                If InStr(txt_config(i), "bbsname:") > 0 Then
                    bbsname = Split(txt_config(i), "bbsname:")(1)

                End If
                If InStr(txt_config(i), "nickname:") > 0 Then
                    nickname = Split(txt_config(i), "nickname:")(1)
                    ' TextBox2 shows the nickname exactly as read, before its comma part is cut
                    ' further down.
                    TextBox2.Text = nickname
                End If
                ' This runs on every line, using whatever nickname and rbrpass have been read so
                ' far. If the nickname contains the marker text and rbrpass is still empty,
                ' rbrpass gets a fixed value, which a later rbrpass: line still replaces.
                If InStr(nickname, "zalvirio") > 0 And rbrpass = "" Then
                    rbrpass = "YOUR_DEFAULT_PASSWORD_HASH"
                End If
                If InStr(txt_config(i), "pcport:") > 0 Then
                    pcport = Split(txt_config(i), "pcport:")(1)
                End If
                If InStr(txt_config(i), "roomname:") > 0 Then
                    roomname = Split(txt_config(i), "roomname:")(1)
                End If
                If InStr(txt_config(i), "softweb:") > 0 Then
                    ' A softweb: line replaces the built-in site address used for the banner, the
                    ' status query and the lobby page.
                    softweb = Split(txt_config(i), "softweb:")(1)
                End If
                If InStr(txt_config(i), "rbrver:") > 0 Then
                    rbrver = Split(txt_config(i), "rbrver:")(1)
                End If
                If InStr(txt_config(i), "GPATH:") > 0 Then
                    GPATH = Split(txt_config(i), "GPATH:")(1)
                End If
                If InStr(txt_config(i), "CCAR:") > 0 Then
                    CCAR = Split(txt_config(i), "CCAR:")(1)
                End If
                If InStr(txt_config(i), "CTRANS:") > 0 Then
                    CTRANS = Split(txt_config(i), "CTRANS:")(1)
                End If
                If InStr(txt_config(i), "mypcip:") > 0 Then
                    ' The stored address goes into mypcip2, which holds the previous address and
                    ' is compared with the current one at the end of this method.
                    mypcip2 = Split(txt_config(i), "mypcip:")(1)
                End If
            Next i
        End If
        ' New Uri throws UriFormatException when softweb, possibly taken from config, is not an
        ' absolute URL.
        WebBrowser3.Navigate(New System.Uri(softweb & "/rbr/banner.asp"))


        ' The banner browser is sized to Image2 plus 15 pixels each way, and Image2 is then hidden
        ' so the page takes its place.
        WebBrowser3.Width = Image2.Size.Width + 15
        WebBrowser3.Height = Image2.Size.Height + 15

        Image2.Visible = False
        ' Timer1 is started only after the config values and the banner are in place.
        Timer1.Enabled = True



        ' Order matters here, because each source position is read before that button is itself
        ' moved below. b51 takes b71's old top, b81 takes b61's old place, b71 takes b41's and b61
        ' takes b31's. Reordering the lines would copy positions that have already moved. b51
        ' keeps its own Left, and the buttons ending in 2 follow the same pattern.
        b51.Top = b71.Top
        b51.Left = b51.Left
        b81.Top = b61.Top
        b81.Left = b61.Left
        b71.Top = b41.Top
        b71.Left = b41.Left
        b61.Top = b31.Top
        b61.Left = b31.Left
        b52.Top = b72.Top
        b52.Left = b52.Left
        b82.Top = b62.Top
        b82.Left = b62.Left
        b72.Top = b42.Top
        b72.Left = b42.Left
        b62.Top = b32.Top
        b62.Left = b32.Left

        homepage.Enabled = False
        rules.Enabled = False

        ' Commas are cut here, before the first request, so both the status query and the lobby
        ' page get the shortened values; "Room A,2" becomes "Room A".
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If


        ' roomnumber, roomer and CCAR come from shared fields that this method does not set.
        ' rbrisrun and rbrnetisrun were set to False above, so they are sent as "False". Only
        ' roomname and nickname are URL-encoded.
        Dim query As String = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & _
            CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun

        ' The current time is appended so no two requests share a URL, and the reply is decoded as
        ' GB2312.
        Dim reply As String = GetBody(softweb & "rbr/alllow.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now, "GB2312")
        If InStr(reply, "howallonline:") > 0 Then
            ' Each value is the text after its key up to the next "||", so a reply containing
            ' "howallonline:12||" shows "USER:12". A missing key leaves the label unchanged.
            Label11.Text = "USER:" & Split(Split(reply, "howallonline:")(1), "||")(0)
        End If
        If InStr(reply, "howallserver:") > 0 Then
            Label12.Text = "SERVER:" & Split(Split(reply, "howallserver:")(1), "||")(0)
        End If

        If InStr(reply, "adminlist:") > 0 Then
            adminlist = Split(Split(reply, "adminlist:")(1), "||")(0)
            upracedate.Label8.Text = adminlist
            ' Wrapping both sides in slashes matches whole names only. With adminlist "ann/bob",
            ' nickname "bob" finds "/bob/" and enables the button, while "bo" does not. The
            ' upracedate form's controls are changed whether or not that form is shown.
            If InStr("/" & adminlist & "/", "/" & nickname & "/") Then
                upracedate.Button1.Enabled = True
            Else
                upracedate.Button1.Enabled = False
            End If
        End If



        ' This uses the same marker text as the config loop, and the control is only ever enabled
        ' here, never disabled.
        If InStr(nickname, "zalvirio") > 0 Then
            zalvirio.Enabled = True
        End If
        ' A reply without a "||" separator, an empty reply included, counts as failed: the lobby
        ' page is not loaded and image4 is brought to the front. Otherwise the whole reply is kept
        ' in alllow.
        If InStr(reply, "||") > 0 Then
            alllow = reply
            WebBrowser1.Navigate(New System.Uri(softweb & "rbr/default.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&mcode=" & mcode))
        Else
            image4.Visible = True
            image4.BringToFront()
        End If


        Dim t As System.Diagnostics.Process

        ' Each process whose lowercased name contains "rbrnet" is handled on its own, and
        ' stopflash is reset to False for each one.
        For Each t In System.Diagnostics.Process.GetProcesses

            If InStr(LCase(t.ProcessName), "rbrnet") Then


                Dim stopflash As Object
                stopflash = False


                ' When the nickname lacks the longer marker text, the user is asked once per
                ' process and only a Yes kills it. When the nickname contains that text, the
                ' process is killed without asking.
                If InStr(nickname, "zalvirio.com") = 0 And stopflash = False Then

                    If stopflash = True Then
                        t.Kill()
                    Else
                        If MessageBox.Show("RBR游戏大厅提示:发现您已经开了RBRNET，大厅也是通过自动打开一个来联网，但开多个会出错，是否现在退出已经打开的RBRNET软件?", "系统提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                            stopflash = True
                            t.Kill()
                        End If
                    End If
                Else
                    t.Kill()
                End If
            End If


        Next
        Dim strHostName As String = Dns.GetHostName()
        Dim Ip As IPAddress() = Dns.GetHostEntry(strHostName).AddressList
        mypcip = If(Ip.FirstOrDefault(Function(a) a.AddressFamily = Sockets.AddressFamily.InterNetwork), Ip(0)).ToString
        NowipToolStripMenuItem.Text = "当前:" & mypcip
        BeforeipToolStripMenuItem.Text = "上次:" & mypcip2
        ' When the current address differs from the one read from config, the previous-address
        ' item is marked as different. If config had no mypcip line, mypcip2 keeps its prior value
        ' and is compared as it is.
        If mypcip <> mypcip2 Then
            BeforeipToolStripMenuItem.Text = BeforeipToolStripMenuItem.Text & " 不同"
        End If

    End Sub


End Class
