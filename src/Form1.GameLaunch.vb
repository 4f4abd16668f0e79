' Launches and stops the rally game and its RBRnet add-on, and keeps the room state in step with a
' web server. Menu handlers store the game path in GPATH and open the add-on variants. Button2
' starts the add-on and drives its first dialog with keystrokes. Button5 and Button4 send exit or
' close-room commands through GetBody, then kill game processes. Timer6 rescans the process list
' on each tick to set rbrisrun, rbrnetisrun and the state of Button2, Button5 and Button6, and
' those flags then go out in the Button4 and Button5 query strings. Mouse moves over the j
' controls start Timer11, Timer12 or Timer13.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub FindgamewhereToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindgamewhereToolStripMenuItem.Click
        ' The ShowDialog result is not checked, so any non-empty FileName is taken as the game
        ' path.
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            GPATH = OpenFileDialog1.FileName
            ' Each check runs against the value already rewritten, so a later letter can win. For
            ' example, \\pc\c\rbr\RichardBurnsRally.exe becomes c:\rbr\RichardBurnsRally.exe.
            ' Index (1) keeps only the text between the first and second match, so \\pc\c\a\c\b
            ' yields c:\a.
            If InStr(GPATH, "\c\") > 0 Then GPATH = "c:\" & Split(GPATH, "\c\")(1)
            If InStr(GPATH, "\C\") > 0 Then GPATH = "c:\" & Split(GPATH, "\C\")(1)
            If InStr(GPATH, "\d\") > 0 Then GPATH = "d:\" & Split(GPATH, "\d\")(1)
            If InStr(GPATH, "\D\") > 0 Then GPATH = "d:\" & Split(GPATH, "\D\")(1)
            If InStr(GPATH, "\e\") > 0 Then GPATH = "e:\" & Split(GPATH, "\e\")(1)
            If InStr(GPATH, "\E\") > 0 Then GPATH = "e:\" & Split(GPATH, "\E\")(1)
            If InStr(GPATH, "\f\") > 0 Then GPATH = "f:\" & Split(GPATH, "\f\")(1)
            If InStr(GPATH, "\F\") > 0 Then GPATH = "f:\" & Split(GPATH, "\F\")(1)
            If InStr(GPATH, "\g\") > 0 Then GPATH = "g:\" & Split(GPATH, "\g\")(1)
            If InStr(GPATH, "\G\") > 0 Then GPATH = "g:\" & Split(GPATH, "\G\")(1)
            If InStr(GPATH, "\h\") > 0 Then GPATH = "h:\" & Split(GPATH, "\h\")(1)
            If InStr(GPATH, "\H\") > 0 Then GPATH = "h:\" & Split(GPATH, "\H\")(1)
            If InStr(GPATH, "\i\") > 0 Then GPATH = "i:\" & Split(GPATH, "\i\")(1)
            If InStr(GPATH, "\I\") > 0 Then GPATH = "i:\" & Split(GPATH, "\I\")(1)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A user who is neither room owner nor server only starts Timergoroom and launches
        ' nothing.
        If iamroomer = False And iamser = False Then
            Timergoroom.Enabled = True
            Exit Sub
        End If
        roomer = uid
        Dim rbrnetexe As String
        Dim p As Process
        rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet.exe"
        ' InStr matches "2." anywhere in rbrver. The server test that follows is checked later, so
        ' the dedicated exe overrides the version choice.
        If InStr(rbrver, "2.") > 0 Then rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet22.exe"
        If iamroomer = False And iamser = True Then
            rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet-ded.exe"
        End If
        p = Process.Start(rbrnetexe)
        ' WaitForExit(2000) returns early if the add-on quits. SendKeys goes to whatever window is
        ' active, so keys are typed only while the process is still alive and responding.
        p.WaitForExit(2000)
        Dim keyssent As Object
        keyssent = False
        If Not p.HasExited AndAlso p.Responding Then
            If TextBox5.Text <> "" And CheckBox1.Checked Then
                ' A space, then Shift+Tab, then the text in TextBox5 passed through SendKeysText,
                ' then Enter. Without the checkbox, only a space and Enter are sent.
                SendKeys.SendWait(" +{tab}" & SendKeysText(TextBox5.Text) & "{enter}")
            Else
                SendKeys.SendWait(" {enter}")
            End If
            keyssent = True
        End If
        ' This is set even when no keys were sent. Timer6 raises the bar to 100 once it sees an
        ' rbrnet process.
        ProgressBar1.Value = 97
        ' The second batch of keystrokes goes only to a client whose first batch was sent. A
        ' server skips it.
        If keyssent = True And iamser = False Then
            p.WaitForExit(6000) '等6秒，手动密码
            If Not p.HasExited AndAlso p.Responding Then
                SendKeys.SendWait("{tab}{tab}{tab}{tab}{tab} ")
            End If
        End If
        ' Close releases the Process handle only; the add-on keeps running.
        p.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Only the room owner sends the allexitrbr command. Every caller then goes on to kill the
        ' local game.
        If iamroomer = True Then
            ' These trims keep only the text before the first comma, for example "abc,def" becomes
            ' "abc". They overwrite the shared variables for good, not just for this request.
            If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
            If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
            If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0)


            Dim sendstr2 As String
            sendstr2 = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
            ' Appending Now makes each request URL different. A reply containing "||" counts as
            ' success and is kept in alllow.
            serverhtml = GetBody(softweb & "/rbr/alllow.asp?menu=allexitrbr&roomid=" & roomid & sendstr2 & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now, "GB2312")
            If InStr(serverhtml, "||") > 0 Then
                alllow = serverhtml
                MsgBox("全部人[强制退出游戏]命令已发出，所有人在20秒内会陆续收到系统命令并执行...", MsgBoxStyle.OkOnly, "成功提示 ...")
            End If
        End If
        Dim p As Process
        Dim i As Integer
        Dim varr() As Process
        '以下是杀进程 richardburnsrally 
        varr = Process.GetProcesses
        ' Only the first process whose name contains "richardburnsrally" is killed, and then the
        ' sub returns.
        For i = 0 To varr.Length - 1
            p = varr(i)
            If InStr(LCase(p.ProcessName), "richardburnsrally") > 0 Then
                p.Kill()
                Exit Sub
            End If
        Next i
    End Sub

    Private Sub RestartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestartToolStripMenuItem.Click
        Form3.ShowDialog()
    End Sub

    Private Sub RichardBurnsRallyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichardBurnsRallyToolStripMenuItem.Click
        Dim wshShell As Object
        ' With no path set, the user is prompted and the path dialog opens, but the game folder is
        ' not opened in this call; a second click is needed.
        If GPATH = "" Then
            MsgBox("请设置RBR游戏路径，在稍后出现的对话框里找到【RBR游戏主文件夹】点打开即可保存游戏路径...", MsgBoxStyle.OkOnly, "路径错误 ...")
            FindgamewhereToolStripMenuItem_Click(FindgamewhereToolStripMenuItem, New System.EventArgs())
            Exit Sub
        End If
        wshShell = CreateObject("WScript.Shell")
        ' The path is lower-cased before Replace so the exe name matches in any case. For example,
        ' C:\Games\RBR\RichardBurnsRally.exe becomes c:\games\rbr\, which is passed to
        ' iexplore.exe.
        wshShell.Run("iexplore.exe " & Replace(LCase(GPATH), "richardburnsrally.exe", ""))
        wshShell = Nothing
    End Sub

    Private Sub RBRnet3ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBRnet3ToolStripMenuItem.Click
        Dim rbrnetexe As String
        rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet.exe"
        ' ShellExecute with show command 1 (normal window) opens RBRnet.exe and does not wait for
        ' it.
        ShellExecute(Me.Handle.ToInt32(), "open", rbrnetexe, Nothing, Nothing, 1)
    End Sub

    Private Sub RBRnet2ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBRnet2ToolStripMenuItem.Click
        Dim rbrnetexe As String
        rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet22.exe"
        ' The RBRnet2 item opens RBRnet22.exe.
        ShellExecute(Me.Handle.ToInt32(), "open", rbrnetexe, Nothing, Nothing, 1)
    End Sub

    Private Sub RBRnet22ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBRnet22ToolStripMenuItem.Click
        Dim rbrnetexe As String
        rbrnetexe = My.Application.Info.DirectoryPath & "\RBRnet-ded.exe"
        ' Despite the handler name, this opens the dedicated RBRnet-ded.exe.
        ShellExecute(Me.Handle.ToInt32(), "open", rbrnetexe, Nothing, Nothing, 1)
    End Sub

    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick
        ' The timer is off while the scan and any Button2_Click call run, and it is re-enabled as
        ' the last step.
        Timer6.Enabled = False
        rbrisrun = False
        rbrnetisrun = False
        Dim rbrnet22isrun As Object
        rbrnet22isrun = False
        Dim p As Process
        Dim i As Integer
        Dim varr() As Process
        '以下是杀进程 richardburnsrally 
        varr = Process.GetProcesses
        For i = 0 To varr.Length - 1
            p = varr(i)
            ' A name containing "lly_sse" marks the game as running. Any name containing "rbrnet"
            ' marks the add-on, which includes rbrnet22 and rbrnet-ded. Seeing the add-on also
            ' lifts the progress bar to 100.
            If InStr(LCase(p.ProcessName), "lly_sse") > 0 Then
                If rbrisrun = False Then rbrisrun = True
            End If
            If InStr(LCase(p.ProcessName), "rbrnet") > 0 Then
                rbrnetisrun = True
                If ProgressBar1.Value < 100 Then ProgressBar1.Value = 100
            End If
            If InStr(LCase(p.ProcessName), "rbrnet22") > 0 Then
                rbrnet22isrun = True
            End If
        Next i
        ' The game is detected by "lly_sse" but killed by "richardburnsrally". The kill happens
        ' only when the game runs without any add-on, and only the first match is killed.
        If rbrisrun = True And rbrnetisrun = False Then
            varr = Process.GetProcesses
            For i = 0 To varr.Length - 1
                p = varr(i)
                If InStr(LCase(p.ProcessName), "richardburnsrally") > 0 Then
                    p.Kill()
                    Exit For
                End If
            Next i
        End If
        ' Button2 is re-enabled only if it was disabled and no add-on is running. A server then
        ' relaunches at once through Button2_Click.
        If rbrnetisrun = False And Button2.Enabled = False Then
            Button2.Enabled = True
            Button6.Enabled = False
            If iamser = True Then Button2_Click(Button2, New System.EventArgs())
        Else
            Button6.Enabled = True
        End If
        ' Button5 is usable only while both the game and the add-on run. Its label depends on
        ' whether this user owns the room.
        If rbrnetisrun = True And rbrisrun = True Then
            Button5.Enabled = True
            If iamroomer = True Then
                roomer = uid
                Button5.Text = "全退游戏"
            Else
                Button5.Text = "我退游戏"
                Button6.Enabled = False
            End If
        Else
            Button5.Enabled = False
        End If
        ' This overrides every Button6 setting above, so Button6 ends disabled exactly when an
        ' rbrnet22 process exists.
        If rbrnet22isrun = True Then
            Button6.Enabled = False
        Else
            Button6.Enabled = True
        End If
        Timer6.Enabled = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Both timers stop before the request and are not restarted here, even when the request
        ' fails.
        Timer7.Enabled = False
        zalvirio.Enabled = False
        If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
        If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
        If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0)


        Dim sendstr2 As String
        sendstr2 = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode
        ' The killroom request also carries mcode. A reply containing "||" is the only case that
        ' resets the room state.
        serverhtml = GetBody(softweb & "/rbr/alllow.asp?menu=killroom&roomid=" & roomid & sendstr2 & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now, "GB2312")
        If InStr(serverhtml, "||") > 0 Then
            alllow = serverhtml
            Timer6.Enabled = False
            iamroomer = False
            iamser = False
            wserver = ""
            Maps = ""
            Count = 0
            roomid = ""
            roomip = ""
            roomname = ""
            roomnumber = ""
            WebBrowser1.Navigate(New Uri(softweb & "rbr/default.asp?" & sendstr2 & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&mcode=" & mcode))
            WebBrowser1.Visible = True
            WebBrowser1.BringToFront()
            inputuid.Enabled = True
            Dim varr() As Process
            Dim p As Process
            Dim i As Integer

            '以下是杀进程 richardburnsrally
            varr = Process.GetProcesses
            ' Unlike Button5, this loop does not stop after a kill, so every matching game process
            ' is killed.
            For i = 0 To varr.Length - 1
                p = varr(i)
                If InStr(LCase(p.ProcessName), "richardburnsrally") > 0 Then
                    p.Kill()
                    rbrisrun = False
                End If
                ' With Button6 enabled, every rbrnet process is killed. Otherwise names containing
                ' "rbrnet-" (the dedicated server) are spared. The nickname zalvirio never kills
                ' the add-on.
                If Button6.Enabled = True Then
                    If InStr(LCase(p.ProcessName), "rbrnet") > 0 Then
                        If nickname <> "zalvirio" Then
                            p.Kill()
                            rbrnetisrun = False
                        End If
                    End If
                Else
                    If InStr(LCase(p.ProcessName), "rbrnet-") = 0 Then
                        If InStr(LCase(p.ProcessName), "rbrnet") > 0 Then
                            If nickname <> "zalvirio" Then
                                p.Kill()
                                rbrnetisrun = False
                            End If
                        End If
                    End If
                End If
            Next i

            Dim filename As String
            Dim fileNumber As Integer
            Dim lineString As String
            Dim allString As String
            ' RBRnet.ini is read whole into allString, with lines joined by CrLf. FileOpen raises
            ' an error if the file is missing, after the room state above has already been
            ' cleared. An empty file leaves allString as Nothing, so CCAR and CTRANS keep their
            ' old values.
            filename = My.Application.Info.DirectoryPath & "\RBRnet.ini"
            fileNumber = FreeFile() ' Next file
            FileOpen(fileNumber, filename, OpenMode.Input) ' Open file.
            Do While Not EOF(fileNumber) ' Check for EOF.
                lineString = LineInput(fileNumber)
                allString = allString + lineString + vbCrLf
            Loop
            FileClose(fileNumber)
            ' "CCAR=" is tested first because "CAR=" also matches inside "CCAR=". Each value runs
            ' to the end of its line. For example, "CCAR=12" and "CTRANS=1" on separate lines give
            ' CCAR "12" and CTRANS "1". The fallback reads plain "CAR=" and "TRANS=" keys.
            If InStr(allString, "CCAR=") > 0 Then
                CCAR = Split(Split(allString, "CCAR=")(1), vbCrLf)(0)
                If InStr(allString, "CTRANS=") > 0 Then CTRANS = Split(Split(allString, "CTRANS=")(1), vbCrLf)(0)
            Else
                If InStr(allString, "CAR=") > 0 Then
                    CCAR = Split(Split(allString, "CAR=")(1), vbCrLf)(0)
                    If InStr(allString, "TRANS=") > 0 Then CTRANS = Split(Split(allString, "TRANS=")(1), vbCrLf)(0)
                End If
            End If
        Else
            ' The server reply is appended to the message, and all room state stays as it was.
            MsgBox("错误提示:由于网络问题，主动退房申请没有发送到服务器，退房失败..." & vbCrLf & serverhtml, MsgBoxStyle.OkOnly, "错误提示")
        End If


    End Sub

    Private Sub Timer11_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer11.Tick
        ' l11i adds up the interval, and each step fires only on an exact sum. An Interval of 20
        ' hits every step on every second tick. An Interval of 30 would match only 120 and 240,
        ' skipping the others.
        l11i = l11i + Timer11.Interval
        If l11i = 40 Then
            j16.ForeColor = Color.LightGray
            ' Visible j11 and j12 shift by -2, +2, -2, +2, -2 and then +2 at the end, so they
            ' return to their starting Left.
            If j11.Visible = True Then j11.Left = j11.Left - 2
            If j12.Visible = True Then j12.Left = j12.Left - 2
        ElseIf l11i = 80 Then
            j16.ForeColor = Color.Silver
            If j11.Visible = True Then j11.Left = j11.Left + 2
            If j12.Visible = True Then j12.Left = j12.Left + 2
        ElseIf l11i = 120 Then
            j16.ForeColor = Color.DarkGray
            If j11.Visible = True Then j11.Left = j11.Left - 2
            If j12.Visible = True Then j12.Left = j12.Left - 2
        ElseIf l11i = 160 Then
            j16.ForeColor = Color.Silver
            If j11.Visible = True Then j11.Left = j11.Left + 2
            If j12.Visible = True Then j12.Left = j12.Left + 2
        ElseIf l11i = 200 Then
            j16.ForeColor = Color.LightGray
            If j11.Visible = True Then j11.Left = j11.Left - 2
            If j12.Visible = True Then j12.Left = j12.Left - 2
        ElseIf l11i >= 240 Then
            If j11.Visible = True Then j11.Left = j11.Left + 2
            If j12.Visible = True Then j12.Left = j12.Left + 2
            j16.ForeColor = Color.Gainsboro
            Timer11.Enabled = False
            l11i = 0
        End If
    End Sub

    Private Sub j11_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j11.MouseMove
        ' The timer is enabled only when stopped, and l11i is not reset, so moving the mouse again
        ' does not restart the animation partway through.
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j12_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j12.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j13_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j13.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j14_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j14.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j15_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j15.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j16_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j16.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j17_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j17.MouseMove
        If Timer11.Enabled = False Then Timer11.Enabled = True
    End Sub

    Private Sub j21_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j21.MouseMove
        ' Moves over the j2x controls start Timer12 instead of Timer11.
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j22_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j22.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j23.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j24_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j24.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j25_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j25.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j26_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j26.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j27_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j27.MouseMove
        If Timer12.Enabled = False Then Timer12.Enabled = True
    End Sub

    Private Sub j31_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j31.MouseMove
        ' Moves over the j3x controls start Timer13.
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub

    Private Sub j32_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j32.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub

    Private Sub j33_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j33.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub

    Private Sub j34_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles j34.MouseMove
        If Timer13.Enabled = False Then Timer13.Enabled = True
    End Sub

End Class
