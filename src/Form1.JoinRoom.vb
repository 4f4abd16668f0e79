' Joins an online game room and starts the matching game client for it. A row click stores the
' room id and number in shared fields and enables Timergoroom; its tick asks the web server for
' the room's host address, client version and port, writes an INI file next to the executable,
' starts the client and types into its window with SendKeys. Before each server request the shared
' fields mypcname, roomname and nickname are cut at their first comma and stored back. Timer7 then
' keeps reloading the room page in WebBrowser2 for as long as roomid is nonzero. Every button of a
' row forwards to that row's third-column handler, so each row has a single join path, and
' j33_Click can stop at a password prompt before it.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole join as one tick; it disables its own timer at the start, so one enable gives
    ''' one join unless an exit path enables it again.
    ''' </summary>
    Private Sub Timergoroom_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timergoroom.Tick
        Dim mypro As System.Diagnostics.Process
        Dim query As String
        If Timer8.Enabled = True Then
            Timer8.Enabled = False
        End If
        Timerlist.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        Timer5.Enabled = False
        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False
        ' j13 stays disabled during the join and is enabled again at the error exits and at the
        ' end.
        j13.Enabled = False
        ' MsgBox and the blocking web call both pump messages, so the timer has to be off here or
        ' further ticks could start a second join while this one is still running.
        Timergoroom.Enabled = False


        ProgressBar1.Visible = True
        ProgressBar1.Top = 200
        ProgressBar1.Left = 650
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Value = 10

        ' A value such as "Tom,PC1" becomes "Tom". The shorter value is written back to the shared
        ' field, so later requests and Timer7 send the same text.
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        ' Only roomname, nickname and mypcname are URL-encoded; every other value is appended as
        ' it stands, so it must not contain '&', '=' or spaces.
        query = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode

        ' The reply is decoded as GB2312. Appending the current time as abc gives each request a
        ' different URL.
        serverhtml = GetBody(softweb & "/rbr/room.asp?menu=sys&syspass=YOUR_SYSPASS&roomid=" + roomid + query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" + Now, "GB2312")
        ' Without "roomip:" in the reply the join ends here with the server text shown, and the
        ' room list, if it is showing, refreshes again.
        If InStr(serverhtml, "roomip:") = 0 Then
            MsgBox("错误提示:SORRY，IP错误，该房间已关闭" & vbCrLf & serverhtml, , "错误提示")
            j13.Enabled = True
            ProgressBar1.Visible = False
            If pagego.Visible = True Then Timer8.Enabled = True
            Exit Sub
        End If
        roomip = Split(Split(serverhtml, "roomip:")(1), "||")(0)
        rbrver = Split(Split(serverhtml, "rbrver:")(1), "||")(0)
        pcport = Split(Split(serverhtml, "pcport:")(1), "||")(0)

        ' nowroomrbrset is later combined with nowroompass to decide whether a password gets typed
        ' into the client.
        If InStr(serverhtml, "rbrsetpass:yes||") > 0 Then
            nowroomrbrset = "yes"
        Else
            nowroomrbrset = "no"
        End If


        ProgressBar1.Value = 50

        ' A successful reply carries an empty "error:||" field. Text after "error:" is shown as
        ' the server's message, and a reply with no "error:" at all gets a connection-failure
        ' message. This exit enables Timergoroom again, so the join is attempted again on its next
        ' tick.
        If InStr(serverhtml, "error:||") = 0 Then
            Dim servermsg As String = ""
            If InStr(serverhtml, "error:") > 0 Then
                servermsg = Split(Split(serverhtml, "error:")(1), "||")(0)
            Else
                servermsg = "网络问题，连接服务器失败!"
            End If
            MsgBox("服务器提示:" & servermsg, , "服务器提示")
            j13.Enabled = True
            Timergoroom.Enabled = True
            ProgressBar1.Visible = False
            Exit Sub
        End If


        Dim plist() As System.Diagnostics.Process
        ' Clients left over from an earlier join are ended before a new one starts. A process is
        ' killed if its lowercase name contains the client prefix without "-ded", or if it
        ' contains the 2.2 client name, whatever its suffix.
        plist = System.Diagnostics.Process.GetProcesses() '枚举所有进程
        Dim i As Integer
        For i = 0 To plist.Length - 1
            If InStr(LCase(plist(i).ProcessName), "rbrnet") > 0 And InStr(LCase(plist(i).ProcessName), "-ded") = 0 Then
                plist(i).Kill()
            End If
            If InStr(LCase(plist(i).ProcessName), "rbrnet22") > 0 Then
                plist(i).Kill()
            End If
        Next


        ' The display switches from the room list to the room panel: PictureBox7 takes image4's
        ' place and Label23 shows the room number.
        Label23.Text = roomnumber
        image4.Visible = False
        PictureBox7.Visible = True
        PictureBox7.Top = image4.Top
        PictureBox7.Left = image4.Left

        ' A visible pagego means the room list is showing, so the 8-by-7 grid of room buttons is
        ' hidden together with the paging controls.
        If pagego.Visible = True Then
            j11.Visible = False
            j12.Visible = False
            j13.Visible = False
            j14.Visible = False
            j15.Visible = False
            j16.Visible = False
            j17.Visible = False
            j21.Visible = False
            j22.Visible = False
            j23.Visible = False
            j24.Visible = False
            j25.Visible = False
            j26.Visible = False
            j27.Visible = False
            j31.Visible = False
            j32.Visible = False
            j33.Visible = False
            j34.Visible = False
            j35.Visible = False
            j36.Visible = False
            j37.Visible = False
            j41.Visible = False
            j42.Visible = False
            j43.Visible = False
            j44.Visible = False
            j45.Visible = False
            j46.Visible = False
            j47.Visible = False
            j51.Visible = False
            j52.Visible = False
            j53.Visible = False
            j54.Visible = False
            j55.Visible = False
            j56.Visible = False
            j57.Visible = False
            j61.Visible = False
            j62.Visible = False
            j63.Visible = False
            j64.Visible = False
            j65.Visible = False
            j66.Visible = False
            j67.Visible = False
            j71.Visible = False
            j72.Visible = False
            j73.Visible = False
            j74.Visible = False
            j75.Visible = False
            j76.Visible = False
            j77.Visible = False
            j81.Visible = False
            j82.Visible = False
            j83.Visible = False
            j84.Visible = False
            j85.Visible = False
            j86.Visible = False
            j87.Visible = False
            pageback.Visible = False
            pagego.Visible = False
            listpage.Visible = False
            Label12.Visible = False
        End If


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

        ' This overrides the position set for Button5 a few lines above; it is hidden below either
        ' way.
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

        ' The names were already trimmed at the start of this handler, so this pass changes
        ' nothing unless the fields changed in between.
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        ' The visible page gets the same parameters as the server query but no menu or syspass,
        ' and it loads in WebBrowser2 instead of being parsed.
        query = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode
        WebBrowser2.Navigate(New System.Uri(softweb & "rbr/room.asp?roomid=" + roomid + query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" + Now))
        ' Timer7 keeps reloading this room page until roomid goes back to 0.
        Timer7.Enabled = True


        ProgressBar1.Value = 90
        ' A visible CheckBox1 is treated as the sign that the settings panel is still showing, and
        ' all of that panel's controls are hidden.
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

        ' FreeFile returns a file number that is not in use. The INI file sits in the application
        ' folder, the same place the client is started from below.
        Dim rbrmypath, rbrtext As String
        rbrmypath = My.Application.Info.DirectoryPath & "\RBRnet.ini"
        Dim mynnum As Integer = FreeFile()

        ' Which template is used depends on rbrver: "3.0" matches only the first, and "2.2" only
        ' the second. A string that matches both, such as "3.2.2", ends up with the 2.2 text
        ' because it is assigned last. Every value that comes from the user or the server goes
        ' through IniValue, so it stays on one INI line.
        If InStr(rbrver, "3.") > 0 Then
            rbrtext = "[MAIN]" & vbCrLf & "PNUM=12" & vbCrLf & "GNAME=RBRnet 3.0 Server" & vbCrLf & "NAME=" & IniValue(nickname) & vbCrLf & "PORT=" & IniValue(pcport) & vbCrLf & "BROADCASTIP=255.255.255.255" & vbCrLf & "BROADCASTPORT=1002" & vbCrLf & "CNAME=" & IniValue(nickname) & vbCrLf & "CHOST=" & IniValue(roomip) & vbCrLf & "CPORT=" & IniValue(pcport) & vbCrLf & "GPATH=" & IniValue(GPATH) & vbCrLf & "PUBLIC=0" & vbCrLf & "JQ=1" & vbCrLf & "SBOX=1" & vbCrLf & "SPLIT=1" & vbCrLf & "CTIME=10" & vbCrLf & "DGHOST=0" & vbCrLf & "NAMEH=1" & vbCrLf & "NAMEO=8" & vbCrLf & "GHOSTS=0" & vbCrLf & "CHEAT=0" & vbCrLf & "INTERVAL=150" & vbCrLf & "COMPRESS=0" & vbCrLf & "CLOCK=1" & vbCrLf & "VOTE=1" & vbCrLf & "SAUTO=1" & vbCrLf & "SRATE=25" & vbCrLf & "HOST=" & IniValue(roomip) & vbCrLf & "[GAME]" & vbCrLf & "GMODEL=6" & vbCrLf & "COUNTRY=0" & vbCrLf & "STAGE=0" & vbCrLf & "WEATHER=0" & vbCrLf & "2WEATHER=0" & vbCrLf & "HUMID=0" & vbCrLf & "WEAR=0" & vbCrLf & "CAR=0" & vbCrLf & "TRANS=0" & vbCrLf & "TYRE=6" & vbCrLf & "DAMAGE=0" & vbCrLf & "IPRO=1" & vbCrLf & "ITAG=1" & vbCrLf & "PROID=0" & vbCrLf & "STAGEID=10" & vbCrLf & "PENALTY=0" & vbCrLf & "SETUP=1" & vbCrLf & "CCAR=" & IniValue(CCAR) & vbCrLf & "CTRANS=" & IniValue(CTRANS) & vbCrLf & "CTYRE=0" & vbCrLf & "[QUICKMSG]" & vbCrLf & "MSG1=Good Race!" & vbCrLf & "MSG2=Bad Race!" & vbCrLf & "MSG3=Nice Pass!" & vbCrLf & vbCrLf & "MSG4=:-)" & vbCrLf & "MSG5=:-(" & vbCrLf & "MSG6=Good Fun!" & vbCrLf & vbCrLf & "MSG7=Weeeee!" & vbCrLf & vbCrLf & "MSG8=Eat my dust!" & vbCrLf & "MSG9=My car is damaged!"
        End If
        If InStr(rbrver, "2.2") > 0 Then
            rbrtext = "[MAIN]" & vbCrLf & "PNUM=12" & vbCrLf & "GNAME=RBRnet 2.2 Server" & vbCrLf & "NAME=" & IniValue(nickname) & vbCrLf & "HOST=localhost" & vbCrLf & "PORT=" & IniValue(pcport) & vbCrLf & "CNAME=" & IniValue(nickname) & vbCrLf & "CHOST=" & IniValue(roomip) & vbCrLf & "CPORT=" & IniValue(pcport) & vbCrLf & "GPATH=" & IniValue(GPATH) & vbCrLf & "PUBLIC=0" & vbCrLf & "JQ=1" & vbCrLf & "SBOX=1" & vbCrLf & "SPLIT=1" & vbCrLf & "CTIME=10" & vbCrLf & "DGHOST=0" & vbCrLf & "NAMEH=1" & vbCrLf & "NAMEO=8" & vbCrLf & "[GAME]" & vbCrLf & "GMODEL=6" & vbCrLf & "ITAG=1" & vbCrLf & "IPRO=1" & vbCrLf & "PROID=0" & vbCrLf & "CCAR=" & IniValue(CCAR) & vbCrLf & "CTRANS=" & IniValue(CTRANS) & vbCrLf & "CTYRE=0" & vbCrLf & "[QUICKMSG]" & vbCrLf & "MSG1=Good Race!" & vbCrLf & "MSG2=Bad Race!" & vbCrLf & "MSG3=Nice Pass!" & vbCrLf & vbCrLf & "MSG4=:-)" & vbCrLf & "MSG5=:-(" & vbCrLf & "MSG6=Good Fun!" & vbCrLf & vbCrLf & "MSG7=Weeeee!" & vbCrLf & vbCrLf & "MSG8=Eat my dust!" & vbCrLf & "MSG9=My car is damaged!"
        End If

        ' OpenMode.Output replaces any existing file. PrintLine writes the whole template followed
        ' by a line break.
        FileOpen(mynnum, rbrmypath, OpenMode.Output)
        PrintLine(mynnum, rbrtext) '写入文本
        FileClose(mynnum)

        '启动游戏

        If InStr(rbrver, "3.") > 0 Then
            ' Only a version containing "3." starts the 3.0 executable; every other version starts
            ' the 2.2 executable.
            mypro = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RBRnet.exe")
        Else
            mypro = System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\RBRnet22.exe")
        End If

        '等待程序启动完毕

        mypro.WaitForExit(2000)

        ' The keys go to whichever window has focus. "+{tab}" is Shift+Tab. The password is typed
        ' as it is: SendKeysText braces the characters SendKeys would read as codes.
        If Not mypro.HasExited AndAlso mypro.Responding = True Then
            ' The password is typed only when j33_Click stored one in nowroompass and the server
            ' reply said rbrsetpass:yes. Otherwise the same Tab and Enter keys are sent without a
            ' password.
            If nowroompass <> "" And nowroomrbrset = "yes" Then
                SendKeys.SendWait("{tab} +{tab}" + SendKeysText(nowroompass) + "{enter}")
            Else
                SendKeys.SendWait("{tab} {enter}")
            End If
        End If
        ProgressBar1.Value = 97

        ' Close releases this program's handle on the process; the client itself keeps running.
        mypro.Close()
        ProgressBar1.Value = 100
        Button2.Enabled = False
        ' iamroomer is False because this user joined someone else's room. That keeps j33_Click
        ' from asking to leave an owned room before the next join.
        Timer6.Enabled = True
        iamroomer = False

        ProgressBar1.Visible = False
        j13.Enabled = True
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string. CR, LF and NUL are removed so a value
    ''' cannot start a new INI line: "Tom" &amp; vbCrLf &amp; "PORT=1" becomes "TomPORT=1".
    ''' </summary>
    Private Shared Function IniValue(ByVal value As Object) As String
        Dim text As String = System.Convert.ToString(value)
        If text Is Nothing Then
            Return ""
        End If
        Return text.Replace(vbCr, "").Replace(vbLf, "").Replace(ChrW(0), "")
    End Function

    ''' <summary>
    ''' j11, j12, j16 and j17 each forward to j13_Click and pass j13 as the sender, so every button
    ''' in row one behaves like j13.
    ''' </summary>
    Private Sub j16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j16.Click
        j13_Click(j13, New System.EventArgs())
    End Sub

    Private Sub j17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j17.Click
        j13_Click(j13, New System.EventArgs())
    End Sub

    Private Sub j11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j11.Click
        j13_Click(j13, New System.EventArgs())
    End Sub

    Private Sub j12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j12.Click
        j13_Click(j13, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' The row-two buttons forward to j23_Click in the same way.
    ''' </summary>
    Private Sub j26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j26.Click
        j23_Click(j23, New System.EventArgs())
    End Sub

    Private Sub j27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j27.Click
        j23_Click(j23, New System.EventArgs())
    End Sub

    Private Sub j21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j21.Click
        j23_Click(j23, New System.EventArgs())
    End Sub

    Private Sub j22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j22.Click
        j23_Click(j23, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Opens the online list in WebBrowser1 on top of the other controls. Timer8 is stopped first,
    ''' so no list refresh runs while this view is showing.
    ''' </summary>
    Private Sub ShowonlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowonlineToolStripMenuItem.Click
        If Timer8.Enabled = True Then
            Timer8.Enabled = False
        End If
        WebBrowser1.Visible = True
        WebBrowser1.BringToFront()
        Dim query As String


        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If

        ' This query has no leading '&' because the URL below already ends "menu=1&".
        query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode

        WebBrowser1.Navigate(New System.Uri(softweb & "rbr/online.asp?menu=1&" + query + "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub

    ''' <summary>
    ''' On Error Resume Next makes a failed navigation skip silently, so a bad reload does not stop
    ''' the timer.
    ''' </summary>
    Private Sub Timer7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer7.Tick
        On Error Resume Next
        ' A roomid of 0 means no room is joined, so the timer turns itself off and no further
        ' reloads happen.
        If roomid = 0 Then
            Timer7.Enabled = False
            Exit Sub
        End If
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        Dim query As String
        ' This reload sends only the room and name fields plus comefrom=lobby, not the run-state
        ' flags or mcode that the join request sends.
        query = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname)
        WebBrowser2.Navigate(New System.Uri(softweb & "rbr/room.asp?comefrom=lobby&roomid=" + roomid + query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" + Now))
        WebBrowser2.Refresh()

    End Sub

    ''' <summary>
    ''' Every row-three button forwards to j33_Click, the one row handler shown here.
    ''' </summary>
    Private Sub j36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j36.Click
        j33_Click(j33, New System.EventArgs())
    End Sub

    Private Sub j37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j37.Click
        j33_Click(j33, New System.EventArgs())
    End Sub

    Private Sub j31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j31.Click
        j33_Click(j33, New System.EventArgs())
    End Sub

    Private Sub j32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j32.Click
        j33_Click(j33, New System.EventArgs())
    End Sub

    Private Sub j33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j33.Click
        ' When j34 is visible and TextBox5 does not hold j3pass, the click only shows a password
        ' prompt and returns without joining. A later click with the matching text in TextBox5
        ' takes the other branch.
        If j34.Visible = True And j3pass <> TextBox5.Text Then
            If pagego.Visible = True Then
                j11.Visible = False
                j12.Visible = False
                j13.Visible = False
                j14.Visible = False
                j15.Visible = False
                j16.Visible = False
                j17.Visible = False
                j21.Visible = False
                j22.Visible = False
                j23.Visible = False
                j24.Visible = False
                j25.Visible = False
                j26.Visible = False
                j27.Visible = False
                j31.Visible = False
                j32.Visible = False
                j33.Visible = False
                j34.Visible = False
                j35.Visible = False
                j36.Visible = False
                j37.Visible = False
                j41.Visible = False
                j42.Visible = False
                j43.Visible = False
                j44.Visible = False
                j45.Visible = False
                j46.Visible = False
                j47.Visible = False
                j51.Visible = False
                j52.Visible = False
                j53.Visible = False
                j54.Visible = False
                j55.Visible = False
                j56.Visible = False
                j57.Visible = False
                j61.Visible = False
                j62.Visible = False
                j63.Visible = False
                j64.Visible = False
                j65.Visible = False
                j66.Visible = False
                j67.Visible = False
                j71.Visible = False
                j72.Visible = False
                j73.Visible = False
                j74.Visible = False
                j75.Visible = False
                j76.Visible = False
                j77.Visible = False
                j81.Visible = False
                j82.Visible = False
                j83.Visible = False
                j84.Visible = False
                j85.Visible = False
                j86.Visible = False
                j87.Visible = False
                pageback.Visible = False
                pagego.Visible = False
                listpage.Visible = False
                Label12.Visible = False
            End If
            If Timer8.Enabled = True Then
                Timer8.Enabled = False
            End If

            Label15.Left = 193
            Label15.Top = 351
            TextBox5.Left = 318
            TextBox5.Top = 349
            Button7.Left = 330
            Button7.Top = 397
            Button7.Text = "提交 Pass3"


            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True
            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True
            ' nowroompass is stored even though the join has not started yet; Timergoroom_Tick
            ' later types it into the client when the server allows it.
            nowroompass = j3pass
            Exit Sub
        Else
            Button7.Visible = False
            Label17.Visible = False
            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False
            ' A user who owns a room must confirm leaving it. Yes runs Button4_Click before the
            ' join, and No returns with roomid unchanged.
            If iamroomer = True Then
                Dim ret As Boolean
                ret = MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                If ret Then
                    Button4_Click(Button4, New System.EventArgs())
                Else
                    Exit Sub
                End If
            End If
        End If

        ' The click only records the room and enables Timergoroom. The join itself runs on the
        ' next tick, after this handler has returned.
        roomid = j3roomid
        roomnumber = j33.Text
        Timergoroom.Enabled = True
    End Sub

    ''' <summary>
    ''' Every row-four button forwards to j43_Click and passes j43 as the sender.
    ''' </summary>
    Private Sub j46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j46.Click
        j43_Click(j43, New System.EventArgs())
    End Sub

    Private Sub j47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j47.Click
        j43_Click(j43, New System.EventArgs())
    End Sub

    Private Sub j41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j41.Click
        j43_Click(j43, New System.EventArgs())
    End Sub

    Private Sub j42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j42.Click
        j43_Click(j43, New System.EventArgs())
    End Sub
End Class
