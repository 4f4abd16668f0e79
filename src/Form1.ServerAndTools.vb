' Form handlers that launch and automate local server tools and set up rooms. One handler writes a
' settings INI beside the application from form-level state (rbrver, nickname, pcport, roomip,
' GPATH, CCAR, CTRANS), starts the client executable and drives it with SendKeys after timed
' waits. Two timers fill room settings by ticking stage checkboxes, w0 and d3, and setting
' TextBox3, TextBox1 and ComboBox1; only after that state is set do they call Button8_Click and,
' in one timer, Button1_Click. Menu items start helper programs found in the game folder by
' editing GPATH, and open the upracedate form set up for the admins named in adminlist.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The INI goes into the application folder, the same folder the executable is started from
        ' below. FreeFile reserves an unused file number for the FileOpen, PrintLine and FileClose
        ' calls.
        Dim inipath As String = My.Application.Info.DirectoryPath & "\RBRnet.ini"
        Dim initext As String
        Dim inifile As Integer
        inifile = FreeFile()


        ' Only a version containing "2.2" has settings here; any other writes and starts nothing.
        If InStr(rbrver, "2.2") > 0 Then


            ' Settings go into three sections, MAIN, GAME and QUICKMSG. Only a few values come
            ' from form state: NAME and CNAME both take nickname, PORT and CPORT both take pcport,
            ' CHOST takes roomip, and GPATH, CCAR and CTRANS take the fields of the same names.
            ' Every other value is fixed text.
            initext = "[MAIN]" _
                 + vbCrLf + "PNUM=12" _
                 + vbCrLf + "GNAME=RBRnet 2.2 Server" _
                 + vbCrLf + "NAME=" + nickname _
                 + vbCrLf + "HOST=localhost" _
                 + vbCrLf + "PORT=" + pcport _
                 + vbCrLf + "CNAME=" + nickname _
                 + vbCrLf + "CHOST=" + roomip _
                 + vbCrLf + "CPORT=" + pcport _
                 + vbCrLf + "GPATH=" + GPATH _
                 + vbCrLf + "PUBLIC=0" _
                 + vbCrLf + "JQ=1" _
                 + vbCrLf + "SBOX=1" _
                 + vbCrLf + "SPLIT=1" _
                 + vbCrLf + "CTIME=10" _
                 + vbCrLf + "DGHOST=0" _
                 + vbCrLf + "NAMEH=1" _
                 + vbCrLf + "NAMEO=8" _
                 + vbCrLf + "[GAME]" _
                 + vbCrLf + "GMODEL=6" _
                 + vbCrLf + "ITAG=1" _
                 + vbCrLf + "IPRO=1" _
                 + vbCrLf + "PROID=0" _
                 + vbCrLf + "CCAR=" + CCAR _
                 + vbCrLf + "CTRANS=" + CTRANS _
                 + vbCrLf + "CTYRE=0" _
                 + vbCrLf + "[QUICKMSG]" _
                 + vbCrLf + "MSG1=Good Race!" _
                 + vbCrLf + "MSG2=Bad Race!" _
                 + vbCrLf + "MSG3=Nice Pass!" _
                 + vbCrLf + vbCrLf + "MSG4=:-)" _
                 + vbCrLf + "MSG5=:-(" _
                 + vbCrLf + "MSG6=Good Fun!" _
                 + vbCrLf + vbCrLf + "MSG7=Weeeee!" _
                 + vbCrLf + vbCrLf + "MSG8=Eat my dust!" _
                 + vbCrLf + "MSG9=My car is damaged!"

        Else
            Exit Sub
        End If




        Dim rbrnet22 As Process
        ' OpenMode.Output replaces any earlier file, so each run rewrites all settings, and
        ' PrintLine adds a final line break. The file is closed before the client starts, so its
        ' contents are written out by then.
        FileOpen(inifile, inipath, OpenMode.Output)
        PrintLine(inifile, initext)
        FileClose(inifile)
        rbrnet22 = Process.Start(My.Application.Info.DirectoryPath & "\RBRnet22.exe")
        ' WaitForExit(2000) returns as soon as the process ends or after 2 seconds. It is
        ' therefore a delay of at most 2 s that gives the client time to show its window before
        ' any keys are sent.
        rbrnet22.WaitForExit(2000)
        Dim keyssent
        keyssent = False
        ' Keys go only to a client that is still running and responding. If it has exited or hung,
        ' nothing is typed and the second round below is skipped as well.
        If Not rbrnet22.HasExited AndAlso rbrnet22.Responding Then
            If TextBox5.Text <> "" And CheckBox1.Checked Then
                ' SendKeys types into whichever window has focus at this moment, so the client's
                ' window must be in front. "+{tab}" is Shift+Tab and the space presses the focused
                ' control. SendKeysText braces the characters SendKeys would read as key codes, so
                ' TextBox5 is typed as it is.
                SendKeys.SendWait("{tab}" & " +{tab}" & SendKeysText(TextBox5.Text) + "{enter}")
            Else
                ' With TextBox5 empty or CheckBox1 cleared, only Tab, a space press and Enter are
                ' sent.
                SendKeys.SendWait("{tab}" & " {enter}")
            End If
            keyssent = True
        End If
        ProgressBar1.Value = 97
        If keyssent = True Then
            ' A second wait of up to 8 s follows. Then one more Tab and space press is sent, again
            ' only if the client is still running and responding.
            rbrnet22.WaitForExit(8000)
            If Not rbrnet22.HasExited AndAlso rbrnet22.Responding Then
                SendKeys.SendWait("{tab}" & " ")
            End If
        End If
        ' Close releases this Process object's handle. It does not end the client, which keeps
        ' running.
        rbrnet22.Close()

        ' Disabling the button stops a second click from rewriting the INI and starting another
        ' client. When the version check fails, the sub exits earlier and the button stays
        ' enabled.
        Button6.Enabled = False
    End Sub

    Private Sub zalvirio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zalvirio.Tick
        If iamser = False Then
            ' The timer is stopped first, so no further tick fires while the setup runs. It is
            ' restarted at the end with a 20 s interval.
            zalvirio.Enabled = False
            Me.Text = "zalvirio.com车手名自动建立2.2纯服中..." + mypcname & Now
            WebBrowser1.Visible = False
            Timer8.Enabled = False
            ProgressBar1.Visible = False
            Timerlist.Enabled = False


            ' The machine name picks the room. A name containing 3000 ticks s401 to s406, 5600
            ' ticks s601 to s606 and s101 to s106, 2800 ticks s501 to s506 and s301 to s306, and
            ' any other name ticks s201 to s207. The tests run in this order, so a name containing
            ' both 3000 and 5600 takes the first branch.
            If InStr(mypcname, "3000") > 0 Then
                TextBox3.Text = "法国(睛雨.湛江ADSL)"
                s401.Checked = True
                s402.Checked = True
                s403.Checked = True
                s404.Checked = True
                s405.Checked = True
                s406.Checked = True

            ElseIf InStr(mypcname, "5600") > 0 Then
                TextBox3.Text = "美国、芬兰(睛.湛江ADSL)"
                s601.Checked = True
                s602.Checked = True
                s603.Checked = True
                s604.Checked = True
                s605.Checked = True
                s606.Checked = True

                s101.Checked = True
                s102.Checked = True
                s103.Checked = True
                s104.Checked = True
                s105.Checked = True
                s106.Checked = True

            ElseIf InStr(mypcname, "2800") > 0 Then
                TextBox3.Text = "澳大利亚、日本(睛.湛江ADSL)"
                s501.Checked = True
                s502.Checked = True
                s503.Checked = True
                s504.Checked = True
                s505.Checked = True
                s506.Checked = True

                s301.Checked = True
                s302.Checked = True
                s303.Checked = True
                s304.Checked = True
                s305.Checked = True
                s306.Checked = True
            Else

                s201.Checked = True
                s202.Checked = True
                s203.Checked = True
                s204.Checked = True
                s205.Checked = True
                s206.Checked = True
                s207.Checked = True

                TextBox3.Text = "英国(睛.东莞ADSL)"
            End If
            w0.Checked = True
            d3.Checked = True

            ' Button8_Click is called directly, after the stage checkboxes, w0 and d3 are set for
            ' this room.
            Button8_Click(Button8, New System.EventArgs())
            ComboBox1.Text = "RBRnet 2.2 Server"

            If InStr(mypcname, "3000") > 0 Then
                ' For the 3000 room, six MAP sections are also appended to Maps, pairing Stage 0
                ' to 5 with StageID 41 to 46. Each section is numbered by Count, which is raised
                ' after every section: starting from Count = 0 they become MAP0 to MAP5 and Count
                ' ends at 6.
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 0" & vbCrLf & "StageID = 41" & vbCrLf & "Weather = 2"
                Count = Count + 1
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 1" & vbCrLf & "StageID = 42" & vbCrLf & "Weather = 2"
                Count = Count + 1
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 2" & vbCrLf & "StageID = 43" & vbCrLf & "Weather = 2"
                Count = Count + 1
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 3" & vbCrLf & "StageID = 44" & vbCrLf & "Weather = 2"
                Count = Count + 1
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 4" & vbCrLf & "StageID = 45" & vbCrLf & "Weather = 2"
                Count = Count + 1
                Me.Maps = Me.Maps & vbCrLf & "[MAP" & Count & "]" & vbCrLf & "Country = 3" & vbCrLf & "Damage = " & damage & vbCrLf & "Stage = 5" & vbCrLf & "StageID = 46" & vbCrLf & "Weather = 2"
                Count = Count + 1
            End If

            TextBox1.Text = "2005"

            ' Button1_Click comes last, after TextBox3, ComboBox1, TextBox1 and Maps are all in
            ' place.
            Button1_Click(Button1, New System.EventArgs())


            Me.zalvirio.Interval = 20000
            Me.zalvirio.Enabled = True

        End If
        ' This check also runs when iamser is True. It keeps the timer running only for nicknames
        ' containing "zalvirio".
        If InStr(nickname, "zalvirio") = 0 Then
            Me.zalvirio.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Works as a step timer. mm0759count adds the interval on every tick, and the total elapsed
    ''' milliseconds choose which room to set up.
    ''' </summary>
    Private Sub mm0759all_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mm0759all.Tick
        mm0759count = mm0759count + mm0759all.Interval
        WebBrowser1.Visible = False
        Timer8.Enabled = False
        ProgressBar1.Visible = False
        Timerlist.Enabled = False


        ' Each window is 30 s wide, and its setup repeats on every tick that falls inside it. With
        ' a 30000 ms interval the ticks reach 30000, 60000 and 90000, so each room is set up once;
        ' with 10000 ms the first room is set up at 30000, 40000 and 50000. Below 30000 a tick
        ' only hides the controls above.
        If mm0759count >= 30000 And mm0759count < 60000 Then
            Me.Text = "正在自动建立纯服=>法国(雨)"
            TextBox3.Text = "法国(雨)"

            s401.Checked = True
            s402.Checked = True
            s403.Checked = True
            s404.Checked = True
            s405.Checked = True
            s406.Checked = True


            w0.Checked = True
            d3.Checked = True

            Button8_Click(Button8, New System.EventArgs())
            ComboBox1.Text = "RBRnet 2.2 Server"
            ' Besides the room name and stages, each step writes its own TextBox1 value: 2006
            ' here, then 2001 and 2002.
            TextBox1.Text = "2006"

        ElseIf mm0759count >= 60000 And mm0759count < 90000 Then
            Me.Text = "正在自动建立纯服=>>美国(睛)"
            TextBox3.Text = "美国(睛)"
            s601.Checked = True
            s602.Checked = True
            s603.Checked = True
            s604.Checked = True
            s605.Checked = True
            s606.Checked = True

            Button8_Click(Button8, New System.EventArgs())
            ComboBox1.Text = "RBRnet 2.2 Server"
            TextBox1.Text = "2001"

        ElseIf mm0759count >= 90000 And mm0759count < 120000 Then
            Me.Text = "正在自动建立纯服=>>美国(雨)"
            TextBox3.Text = "美国(雨)"
            s601.Checked = True
            s602.Checked = True
            s603.Checked = True
            s604.Checked = True
            s605.Checked = True
            s606.Checked = True
            w0.Checked = True
            d3.Checked = True

            Button8_Click(Button8, New System.EventArgs())
            ComboBox1.Text = "RBRnet 2.2 Server"

            TextBox1.Text = "2002"

            ' The third room ends the sequence. The count is cleared and the timer stopped, so a
            ' later re-enable starts again from zero.
            mm0759count = 0
            mm0759all.Enabled = False

        ElseIf mm0759count >= 120000 And mm0759count < 150000 Then
            Exit Sub

        ElseIf mm0759count >= 150000 And mm0759count < 180000 Then
            Exit Sub

        ElseIf mm0759count >= 180000 And mm0759count < 210000 Then
            Exit Sub

        ElseIf mm0759count >= 210000 And mm0759count < 230000 Then
            Exit Sub

        ElseIf mm0759count >= 230000 And mm0759count < 260000 Then
            Exit Sub

        ElseIf mm0759count >= 260000 And mm0759count < 290000 Then
            Exit Sub

        ElseIf mm0759count >= 290000 And mm0759count < 320000 Then

        End If
    End Sub

    Private Sub CmodToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmodToolStripMenuItem.Click
        ' The path is lowercased so the game executable's name matches in any case. Replace
        ' removes that name wherever it occurs, and the other file name is appended, which points
        ' to that program in the game folder. A GPATH without the game executable's name launches
        ' nothing.
        Dim p As String = LCase(GPATH)
        If InStr(p, "richardburnsrally.exe") > 0 Then


            p = Replace(LCase(p), "richardburnsrally.exe", "", , , CompareMethod.Binary) + "rallyzone.exe"
            ' ShellExecute with the open verb runs the file as if it were double-clicked, and the
            ' final 1 requests a normal visible window.
            ShellExecute(Me.Handle.ToInt32(), "open", p, vbNullString, vbNullString, 1)
        End If

    End Sub

    Private Sub CamhackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CamhackToolStripMenuItem.Click
        ' The menu check mark works as a toggle. Checking it scans every running process for a
        ' name containing the tool's name, in any case, and starts the tool from the game folder
        ' only if none is found, so a second copy is not launched. Unchecking only clears the mark
        ' and stops no process.
        If CamhackToolStripMenuItem.Checked = False Then
            CamhackToolStripMenuItem.Checked = True
            Dim a
            a = False

            Dim proces() As Process

            proces = System.Diagnostics.Process.GetProcesses()
            Dim i As Integer
            For i = 0 To proces.Length - 1
                Dim p As Process = proces(i)
                If InStr(LCase(p.ProcessName), "camhack") > 0 Then
                    a = True
                    Exit For
                End If
            Next

            If a = False Then
                Dim p As String = LCase(GPATH)
                If InStr(p, "richardburnsrally.exe") > 0 Then
                    p = Replace(p, "richardburnsrally.exe", "", , , CompareMethod.Binary) + "CamHack.exe"
                    ShellExecute(Me.Handle.ToInt32(), "open", p, vbNullString, vbNullString, 1)  '1表示可见，最常用的方式

                End If
            End If


        Else
            CamhackToolStripMenuItem.Checked = False
        End If


    End Sub

    Private Sub vol0ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol0ToolStripMenuItem.Click

    End Sub

    Private Sub vol10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol10ToolStripMenuItem.Click

    End Sub

    Private Sub vol20ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol20ToolStripMenuItem.Click

    End Sub

    Private Sub vol30ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol30ToolStripMenuItem.Click

    End Sub

    Private Sub vol40ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol40ToolStripMenuItem.Click

    End Sub

    Private Sub vol50ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol50ToolStripMenuItem.Click

    End Sub

    Private Sub vol60ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol60ToolStripMenuItem.Click

    End Sub

    Private Sub vol70ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol70ToolStripMenuItem.Click

    End Sub

    Private Sub vol80ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol80ToolStripMenuItem.Click

    End Sub

    Private Sub vol90ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol90ToolStripMenuItem.Click

    End Sub

    Private Sub vol100ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol100ToolStripMenuItem.Click

    End Sub

    Private Sub UpracedateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpracedateToolStripMenuItem.Click
        ' Fills the upracedate form's labels with its title, a caption and usage steps, and shows
        ' adminlist on Label8.
        upracedate.Label8.Visible = True
        upracedate.Label8.Text = adminlist

        upracedate.Label1.Text = "自动同步游戏成绩到服务器程序(每7分钟)"
        upracedate.Label2.Text = "裁判:"
        upracedate.Label3.Text = "使用说明:只有裁判员能用此功能，启动前请在已经运行的RBRNET里"
        upracedate.Label4.Text = "点右上角的【Display Times】按钮， 再跳出的窗口里点左下角的"
        upracedate.Label5.Text = "【Export】按钮，在跳出的菜单里选择最后一项【Auto HTML Dump】，"
        upracedate.Label6.Text = "跳出浏览，请浏览到大厅所在文件夹，把文件名改为 1.htm ，后"
        upracedate.Label7.Text = "启动本程序即可。(文件名1-10，大厅官方服务器已启用会注明)"

        ' adminlist is a slash-separated list. Wrapping both sides in slashes matches whole names
        ' only: with adminlist "ann/bob", the nickname "bo" looks for "/bo/" in "/ann/bob/" and
        ' fails, while "bob" matches.
        If InStr("/" & adminlist & "/", "/" & nickname & "/") > 0 Then
            ' For an admin, Button1 is enabled while the uprace timer is stopped and Button2 while
            ' it runs, so exactly one of the two is enabled. For anyone else both buttons keep
            ' their previous state, and the form is still shown.
            If uprace.Enabled <> True Then
                upracedate.Button1.Enabled = True
                upracedate.Button2.Enabled = False
            Else
                upracedate.Button1.Enabled = False
                upracedate.Button2.Enabled = True
            End If

        End If

        upracedate.Show()

    End Sub

End Class
