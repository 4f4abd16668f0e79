' Creates a multiplayer rally room: it checks the form fields, registers the room with the lobby
' web service, then writes an RBRnet INI file and starts the matching RBRnet program. Count picks
' the mode. Zero means the user hosts a room on a 2.2 or 3.x client-host; any other value forces a
' 2.2 dedicated server. The handler reads and sets many form-level fields (roomname, pcport,
' nickname, rbrver, roomid, roomnumber, roomip, iamroomer, iamser). It ends by enabling Timer6 and
' Timer7, which carry on after the room is up. Error messages are collected into one string, and
' nothing is sent to the server unless that string is still empty.
Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Timers 3–5, the pictures and Buttons 2–6 are shut off before any check runs. When validation
    ''' fails they stay that way, because only the success path changes them again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer3.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        Button2.Enabled = False
        Button3.Enabled = False '聊天
        Button4.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False

        ' Each failed check appends a message that ends in a full-width semicolon. An empty string
        ' after all checks means every field passed.
        Dim ERROR_M As String = ""
        Dim GETOUT, INYOUGO As String
        Dim MD5TEXT As String


        If TextBox3.Text = "" Then '房间名不能为空；
            ERROR_M += "房间名不能为空；"
        ElseIf Len(TextBox3.Text) > 20 Then
            ERROR_M += "房间名不能太长，20字以内；"
        Else
            roomname = TextBox3.Text
        End If
        ' The version text is checked only in hosted mode. In dedicated mode ComboBox1 is
        ' overwritten with the 2.2 server name below.
        If Count = 0 Then
            ' Any text containing "3." or "2.2" passes, for example "RBRnet 2.2 Server".
            If InStr(ComboBox1.Text, "3.") = 0 And InStr(ComboBox1.Text, "2.2") = 0 Then
                ERROR_M += "RBRnet版本错误，目前只支持2.2和3.x版本；"
            End If
        End If


        ' The port is checked for presence and length only, not for being a number.
        If TextBox1.Text = "" Then
            ERROR_M += "端口号不能为空；"
        ElseIf Len(TextBox1.Text) > 20 Then
            ERROR_M += "端口号不能太长，20字以内；"
        Else
            pcport = TextBox1.Text
        End If

        ' The driver name is validated only in hosted mode, but it is still copied from TextBox2
        ' once all checks pass.
        If Count = 0 Then
            If TextBox2.Text = "" Then
                ERROR_M += "车手大名不能为空；"
            ElseIf Len(TextBox2.Text) > 18 Then
                ERROR_M += "车手大名不能太长，18字以内；"
            Else
                nickname = TextBox2.Text
            End If
        End If


        ' In dedicated mode the server name is forced to the 2.2 string, so every later rbrver
        ' test takes a 2.2 branch.
        If Count = 0 Then
            If ComboBox1.Text = "" Then
                ERROR_M += "服务器名称不能为空；"
            ElseIf Len(ComboBox1.Text) > 30 Then
                ERROR_M += "服务器名称不能太长，30字以内；"
            Else
                rbrver = ComboBox1.Text
            End If
        Else
            ComboBox1.Text = "RBRnet 2.2 Server"
            rbrver = "RBRnet 2.2 Server"
        End If

        ' Text after the "INYOUGO:" marker is split off before the intro checks run. For example,
        ' "hello INYOUGO:abc" leaves the intro "hello " and sets INYOUGO to "abc". If the marker
        ' appears twice, only the text between the first and second marker is kept.
        If InStr(TextBox4.Text, "INYOUGO:") > 0 Then
            INYOUGO = Split(TextBox4.Text, "INYOUGO:")(1)
            TextBox4.Text = Split(TextBox4.Text, "INYOUGO:")(0)
        End If


        ' This is a plain substring match against a fixed word list. A single-character entry
        ' rejects any intro that contains that character anywhere.
        If InStr(TextBox4.Text, "泽") > 0 Or InStr(TextBox4.Text, "胡") > 0 Or InStr(TextBox4.Text, "老虎机") > 0 Or InStr(TextBox4.Text, "平") > 0 Or InStr(TextBox4.Text, "毒") > 0 Or InStr(TextBox4.Text, "粉") > 0 Or InStr(TextBox4.Text, "法轮") > 0 Or InStr(TextBox4.Text, "政府") > 0 Or InStr(TextBox4.Text, "杀") > 0 Or InStr(TextBox4.Text, "妈") > 0 Or InStr(TextBox4.Text, "你妹") > 0 Or InStr(TextBox4.Text, "干") > 0 Or InStr(TextBox4.Text, "吊") > 0 Or InStr(TextBox4.Text, "赌") > 0 Or InStr(TextBox4.Text, "奸") > 0 Or InStr(TextBox4.Text, "插") > 0 Or InStr(TextBox4.Text, "祖宗") > 0 Or InStr(TextBox4.Text, "老子") > 0 Then
            ERROR_M += "房间介绍有禁用的敏感文字；"
        End If



        ' The same word list is applied to the room title.
        If InStr(TextBox3.Text, "泽") > 0 Or InStr(TextBox3.Text, "胡") > 0 Or InStr(TextBox3.Text, "老虎机") > 0 Or InStr(TextBox3.Text, "平") > 0 Or InStr(TextBox3.Text, "毒") > 0 Or InStr(TextBox3.Text, "粉") > 0 Or InStr(TextBox3.Text, "法轮") > 0 Or InStr(TextBox3.Text, "政府") > 0 Or InStr(TextBox3.Text, "杀") > 0 Or InStr(TextBox3.Text, "妈") > 0 Or InStr(TextBox3.Text, "你妹") > 0 Or InStr(TextBox3.Text, "干") > 0 Or InStr(TextBox3.Text, "吊") > 0 Or InStr(TextBox3.Text, "赌") > 0 Or InStr(TextBox3.Text, "奸") > 0 Or InStr(TextBox3.Text, "插") > 0 Or InStr(TextBox3.Text, "祖宗") > 0 Or InStr(TextBox3.Text, "老子") > 0 Then
            ERROR_M += "房间标题有禁用的敏感文字；"
        End If


        ' The 200-character limit is measured after the INYOUGO part has been removed.
        If Len(TextBox4.Text) > 200 Then
            ERROR_M += "房间介绍不能太长，200字以内；"
        Else
            roomintro = TextBox4.Text
        End If

        ' One message box lists every accumulated error at once.
        If ERROR_M <> "" Then
            MsgBox("错误提示:" & ERROR_M, MsgBoxStyle.OkOnly, "错误提示")
        Else
            inputuid.Enabled = False

            ProgressBar1.Visible = True
            ProgressBar1.Top = 200
            ProgressBar1.Left = 650
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = 100
            ProgressBar1.Value = 5
            ' The fields are re-read from the controls, because the checks above assign them only
            ' when a value is valid.
            roomname = TextBox3.Text
            pcport = TextBox1.Text
            nickname = TextBox2.Text
            If Count = 0 Then
                rbrver = ComboBox1.Text
            End If
            roomintro = TextBox4.Text
            Dim RBRSETPASS As String
            If CheckBox1.Checked = True Then
                RBRSETPASS = "yes"
            Else
                RBRSETPASS = "no"
            End If
            ' Line breaks and spaces become [BR] and [] tokens before URL encoding. For example,
            ' "a b" is sent as "a[]b".
            roomintro = Replace(roomintro, vbCrLf, "[BR]")
            roomintro = Replace(roomintro, " ", "[]")

            ProgressBar1.Value = 40
            ProgressBar1.Value = 50
            ' Each of these values keeps only the text before its first comma. For example,
            ' "Alpha,Beta" becomes "Alpha".
            If InStr(mypcname, ",") > 0 Then
                mypcname = Split(mypcname, ",")(0)
            End If

            If InStr(roomname, ",") > 0 Then
                roomname = Split(roomname, ",")(0)
            End If

            If InStr(nickname, ",") > 0 Then
                nickname = Split(nickname, ",")(0)
            End If

            Dim BODYDATA As String
            ' BODYDATA is built once and reused for both the registration request and the room
            ' page URL. The check boxes are sent as "True" or "False", and pnum is the selected
            ' text of ListBox1.
            BODYDATA = "&room=" & roomnumber & "&roomer=" & roomer & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&pnum=" & ListBox1.Text & "&mcode=" & mcode & "&inyougo=" & Net.WebUtility.UrlEncode(INYOUGO) & "&getout=" & GETOUT & "&md5text=" & MD5TEXT & "&mapmodc=" & CheckBox2.Checked & "&carmodc=" & CheckBox3.Checked & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)
            ' whatserver tells the lobby the mode: 0 for a hosted room, 1 for a dedicated server.
            If Count = 0 Then
                BODYDATA = BODYDATA & "&whatserver=0"
            Else
                BODYDATA = BODYDATA & "&whatserver=1"
            End If
            ' The response is decoded as GB2312. Room name, nickname, password and intro are
            ' URL-encoded, but port and version are not. The "abc" parameter carries the current
            ' time, so each request URL differs.
            serverhtml = GetBody(softweb & "/rbr/room_add.asp?roomname=" & Net.WebUtility.UrlEncode(roomname) & "&pcport=" & pcport & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrver=" & rbrver & "&rbrsetpass=" & RBRSETPASS & "&roompass=" & Net.WebUtility.UrlEncode(TextBox5.Text) & "&roomintro=" & Net.WebUtility.UrlEncode(roomintro) & BODYDATA & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now, "GB2312")
            ProgressBar1.Value = 60
            ERROR_M = ""
            ' A response without "roomid:" counts as a failure, and the whole response text is
            ' appended to the error message.
            If InStr(serverhtml, "roomid:") = 0 Then
                ERROR_M = "大厅服务器返回数据错误；以下是原因，请截屏发给程序员tortatec(QQ10000000)" & serverhtml
            Else

                roomid = Split(Split(serverhtml, "roomid:")(1), "||")(0)
                If IsNumeric(roomid) = False Then
                    ERROR_M += "无法获得房间ID；"
                End If
                roomnumber = Split(Split(serverhtml, "room:")(1), "||")(0)
                If IsNumeric(roomnumber) = False Then
                    ERROR_M += "无法获得房号；"
                End If
                roomip = Split(Split(serverhtml, "ip:")(1), "||")(0)
                If roomip = "" Then
                    ERROR_M += "无法获得房间IP；"
                End If
            End If

            If ERROR_M = "" Then


                ' Label12 holds "SERVER:n", and this line increments n. For example, "SERVER:3"
                ' becomes "SERVER:4".
                Label12.Text = "SERVER:" & CInt(Split(Label12.Text, ":")(1)) + 1
                ' The creation controls are hidden only if they are still showing.
                If CheckBox1.Visible = True Then
                    Label11.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False
                    Label17.Visible = False
                    Label19.Visible = False
                    CheckBox1.Visible = False
                    TextBox1.Visible = False
                    TextBox2.Visible = False
                    TextBox3.Visible = False
                    ComboBox1.Visible = False
                    Button1.Visible = False
                    Label17.Visible = False
                    Label18.Visible = False
                    Label20.Visible = False
                    TextBox4.Visible = False
                    Label21.Visible = False
                    Label22.Visible = False
                    TextBox5.Visible = False
                    Button1.Visible = False
                    PictureBox2.Visible = False
                    PictureBox5.Visible = False
                    Label12.Visible = False

                    ListBox1.Visible = False
                    CheckBox2.Visible = False
                    CheckBox3.Visible = False
                End If


                ' wserver records the mode as "s" for a hosted room or "qs" for a dedicated
                ' server.
                If Count = 0 Then
                    wserver = "s"
                Else
                    wserver = "qs"
                End If

                Label23.Text = roomnumber

                ' PictureBox7 replaces image4, and the room view is laid out at fixed pixel
                ' positions.
                image4.Visible = False
                PictureBox7.Visible = True
                PictureBox7.Top = image4.Top
                PictureBox7.Left = image4.Left
                Label24.Left = 183
                Label24.Top = 204
                Label23.Left = 270
                Label23.Top = 184
                WebBrowser2.Left = 189
                WebBrowser2.Top = 240
                Button2.Left = 189
                Button2.Top = 653
                Button6.Left = 315
                Button6.Top = 653
                Button5.Left = 441
                Button5.Top = 653
                Button3.Left = 567
                Button3.Top = 653
                Button4.Left = 693
                Button4.Top = 653
                ' Button5 is moved onto Button6's slot. Both are hidden here, and only Button6 is
                ' shown again, for dedicated servers.
                Button5.Left = Button6.Left
                Button5.Top = Button6.Top
                Label24.Visible = True
                Label23.Visible = True
                WebBrowser2.Visible = True
                Button2.Visible = True
                Button3.Visible = False

                Button4.Visible = True
                Button6.Visible = False
                Button5.Visible = False

                Button4.Enabled = True

                WebBrowser2.Navigate(New Uri(softweb & "rbr/room.asp?roomid=" & roomid & BODYDATA & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
                ProgressBar1.Value = 90
                ' In hosted mode iamser is left untouched here, so it keeps whatever value it had
                ' before.
                If Count = 0 Then
                    iamroomer = True
                Else
                    iamroomer = False
                    iamser = True
                End If

                If iamser = True Then
                    Button6.Visible = True
                Else
                    Button6.Visible = False
                End If


                Dim outmsg As String
                Dim OKROOMER As Object
                Dim FP As Integer

                ' The INI path follows the role. If both flags are true, the dedicated file wins
                ' because it is assigned second.
                Dim INI As String
                If iamroomer = True Then
                    INI = My.Application.Info.DirectoryPath & "\RBRnet.ini"
                End If

                If iamser = True Then
                    INI = My.Application.Info.DirectoryPath & "\RBRnet-ded.ini"
                End If

                Dim rbrserver As System.Diagnostics.Process

                ' FreeFile returns an unused file number for the FileOpen/PrintLine calls.
                FP = FreeFile()
                ' The 3.x configuration is used whatever the role is, and takes car and gearbox
                ' from CCAR and CTRANS.
                If InStr(rbrver, "3.") > 0 Then
                    outmsg = "[MAIN]" & vbCrLf & "PNUM=" & ListBox1.Text & vbCrLf & "GNAME=RBRnet 3.0 Server" & vbCrLf & "NAME=" & nickname & vbCrLf & "PORT=" & pcport & vbCrLf & "BROADCASTIP=255.255.255.255" & vbCrLf & "BROADCASTPORT=1002" & vbCrLf & "CGNAME=RBRnet 3.0 Server" & vbCrLf & "CNAME=" & nickname & vbCrLf & "CHOST=localhost" & vbCrLf & "CPORT=" & pcport & vbCrLf & "GPATH=" & GPATH & vbCrLf & "PUBLIC=0" & vbCrLf & "JQ=1" & vbCrLf & "SBOX=1" & vbCrLf & "SPLIT=1" & vbCrLf & "CTIME=10" & vbCrLf & "DGHOST=1" & vbCrLf & "NAMEH=1" & vbCrLf & "NAMEO=8" & vbCrLf & "GHOSTS=0" & vbCrLf & "CHEAT=0" & vbCrLf & "INTERVAL=150" & vbCrLf & "COMPRESS=0" & vbCrLf & "CLOCK=1" & vbCrLf & "VOTE=1" & vbCrLf & "SAUTO=1" & vbCrLf & "SRATE=25" & vbCrLf & "HOST=localhost" & vbCrLf & "[GAME]" & vbCrLf & "GMODEL=6" & vbCrLf & "COUNTRY=0" & vbCrLf & "STAGE=0" & vbCrLf & "WEATHER=0" & vbCrLf & "2WEATHER=0" & vbCrLf & "HUMID=0" & vbCrLf & "WEAR=0" & vbCrLf & "CAR=" & CCAR & vbCrLf & "TRANS=" & CTRANS & vbCrLf & "TYRE=0"
                End If

                ' The dedicated 2.2 configuration adds a [MAPS] section (Count followed by the
                ' Maps string) and [DEDICATED] timing values.
                If InStr(rbrver, "2.2") > 0 And iamser = True Then
                    outmsg = "[MAIN]" & vbCrLf & "PNUM=" & ListBox1.Text & vbCrLf & "GNAME=RBRnet 2.2 Server" & vbCrLf & "NAME=" & nickname & vbCrLf & "HOST=localhost" & vbCrLf & "PORT=" & pcport & vbCrLf & "PUBLIC=0" & vbCrLf & "JQ=1" & vbCrLf & "GHOSTS=0" & vbCrLf & "CHEAT=0" & vbCrLf & "INTERVAL=100" & vbCrLf & "COMPRESS=0" & vbCrLf & "CLOCK=1" & vbCrLf & "VOTE=1" & vbCrLf & "SAUTO=1" & vbCrLf & "SRATE=25" & vbCrLf & "[GAME]" & vbCrLf & "PENALTY=0" & vbCrLf & "SETUP=1" & vbCrLf & "[MAPS]" & vbCrLf & "Count=" & Count & Maps & vbCrLf & "[DEDICATED]" & vbCrLf & "TIMEFSTART=60" & vbCrLf & "TIMESTART=60" & vbCrLf & "TIMEEND=180" & vbCrLf & "MINPLAYERS=1"
                    ' dedpass is used as the admin password when it is set; otherwise a fixed
                    ' value is chosen by nickname.
                    If dedpass <> "" Then
                        outmsg += vbCrLf & "PASSWORD=" & dedpass
                    ElseIf InStr(nickname, "racer0001") > 0 Or nickname = "tortatec" Then
                        outmsg += vbCrLf & "PASSWORD=CHANGE_ME"
                    Else
                        outmsg += vbCrLf & "PASSWORD=admin"

                    End If
                ElseIf InStr(rbrver, "2.2") > 0 And iamroomer = True Then
                    outmsg = "[MAIN]" & vbCrLf & "PNUM=" & ListBox1.Text & vbCrLf & "GNAME=RBRnet 2.2 Server" & vbCrLf & "NAME=" & nickname & vbCrLf & "PORT=" & pcport & vbCrLf & "CGNAME=RBRnet 2.2 Server" & vbCrLf & "CNAME=" & nickname & vbCrLf & "CHOST=localhost" & vbCrLf & "CPORT=" & pcport & vbCrLf & "GPATH=" & GPATH & vbCrLf & "PUBLIC=0" & vbCrLf & "JQ=1" & vbCrLf & "SBOX=1" & vbCrLf & "SPLIT=1" & vbCrLf & "CTIME=10" & vbCrLf & "DGHOST=1" & vbCrLf & "NAMEH=1" & vbCrLf & "NAMEO=8" & vbCrLf & "GHOSTS=0" & vbCrLf & "CHEAT=0" & vbCrLf & "INTERVAL=150" & vbCrLf & "COMPRESS=0" & vbCrLf & "CLOCK=1" & vbCrLf & "VOTE=1" & vbCrLf & "SAUTO=1" & vbCrLf & "SRATE=25" & vbCrLf & "HOST=localhost" & vbCrLf & "[GAME]" & vbCrLf & "GMODEL=6" & vbCrLf & "COUNTRY=0" & vbCrLf & "STAGE=0" & vbCrLf & "WEATHER=0" & vbCrLf & "CAR=" & CCAR & vbCrLf & "TRANS=" & CTRANS & vbCrLf & "TYRE=0" & vbCrLf & "DAMAGE=0" & vbCrLf & "IPRO=1" & vbCrLf & "ITAG=1" & vbCrLf & "PROID=0" & vbCrLf & "STAGEID=51" & vbCrLf & "PENALTY=0" & vbCrLf & "SETUP=1" & vbCrLf & "[QUICKMSG]" & vbCrLf & "MSG1=Good Race!" & vbCrLf & "MSG2=Bad Race!" & vbCrLf & "MSG3=Nice Pass!" & vbCrLf & "MSG4=:-)" & vbCrLf & "MSG5=:-(" & vbCrLf & "MSG6=Good Fun!" & vbCrLf & "MSG7=Weeeee!" & vbCrLf & "MSG8=Eat my dust!" & vbCrLf & "MSG9=My car is damaged!"
                End If
                ' OpenMode.Output replaces any existing INI, and PrintLine writes the whole block
                ' followed by one line break.
                FileOpen(FP, INI, OpenMode.Output)
                PrintLine(FP, outmsg)
                FileClose(FP)

                ' The executable is chosen by the same version and role tests as the
                ' configuration. WaitForExit with a timeout serves as a start-up delay: it returns
                ' after 2 or 2.5 seconds if the program is still running.
                If InStr(rbrver, "3.") > 0 Then
                    rbrserver = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RBRnet.exe")
                    rbrserver.WaitForExit(2000)

                ElseIf InStr(rbrver, "2.2") > 0 And iamser = True Then
                    rbrserver = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RBRnet-ded.exe")
                    rbrserver.WaitForExit(2500)
                ElseIf InStr(rbrver, "2.2") > 0 And iamroomer = True Then
                    rbrserver = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RBRnet22.exe")
                    rbrserver.WaitForExit(2000)

                End If
                ' OKROOMER records whether keystrokes were sent to the started program.
                OKROOMER = False '退房标记

                ' SendKeys types into the foreground window, so this assumes the new program has
                ' focus. With a password set, it sends a space, Shift+Tab, the password passed
                ' through SendKeysText, then Enter.
                If Not rbrserver.HasExited AndAlso rbrserver.Responding = True Then '按TAB+回车+按TAB+按回车,进入RBRNET3大厅，有房间密码
                    If TextBox5.Text <> "" And CheckBox1.Checked = True Then
                        SendKeys.SendWait(" +{tab}" & SendKeysText(TextBox5.Text) & "{enter}")
                    Else
                        SendKeys.SendWait(" {enter}")
                    End If
                    OKROOMER = True '退房标记
                End If

                ProgressBar1.Value = 97
                ' Only hosts wait up to six more seconds, then send five Tabs and a space.
                If OKROOMER = True And iamroomer = True Then
                    rbrserver.WaitForExit(6000)
                    If Not rbrserver.HasExited AndAlso rbrserver.Responding = True Then
                        SendKeys.SendWait("{tab}{tab}{tab}{tab}{tab} ")
                    End If
                End If
                ' Close releases only the Process object; the started program keeps running.
                rbrserver.Close()
                ProgressBar1.Value = 100
                ProgressBar1.Visible = False

                Button2.Enabled = False

                ' Timer6 and Timer7 take over once the room is up, and the user's uid becomes
                ' roomer.
                Timer6.Enabled = True
                Timer7.Enabled = True
                roomer = uid
            Else
                MsgBox("错误提示:" & ERROR_M, MsgBoxStyle.OkOnly, "错误提示")
            End If
        End If
    End Sub



    ''' <summary>
    ''' This handler is empty and has no Handles clause.
    ''' </summary>
    Private Sub Form3窗口ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Changing the ComboBox1 selection does nothing here; its text is read only when Button1 is
    ''' clicked.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub
End Class
