Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each tick rereads the result pages 1.htm to 10.htm from the program folder. It skips any
    ''' page whose content hash matches racehtm, cuts changed pages into tracks at "Race #", and
    ''' rebuilds each track's table rows as "|"-joined records named u1 to u12. It sends each track
    ''' to the rbr/uprace.asp page under softweb, then rewrites config.txt with the settings and the
    ''' growing testdate log. Progress lines scroll through upracedate's seven labels and are also
    ''' appended to testdate.
    ''' </summary>
    Private Sub uprace_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uprace.Tick
        '**************************************************************************
        'Timer控件上传比赛数据到偶的后台
        'new add 2006.5.17
        '**************************************************************************
        Dim mys As String
        ' 420000 ms is 7 minutes. A smaller Interval is raised on the first tick that runs, so
        ' every later tick is at least 7 minutes apart. A larger value is left unchanged.
        If uprace.Interval < 420000 Then uprace.Interval = 420000
        upracedate.Label8.Visible = False
        Me.Text = "同步成绩数据:正在开始.. -" & Now()
        ' The status display works as a seven-line scroll with Label1 newest and Label7 oldest.
        ' Each shift copies upward from Label6 to Label7 first, so the old Label7 text is dropped
        ' and no line is overwritten before it is copied. The same block of shifts is repeated for
        ' every status message below.
        upracedate.Label7.Text = upracedate.Label6.Text
        upracedate.Label6.Text = upracedate.Label5.Text
        upracedate.Label5.Text = upracedate.Label4.Text
        upracedate.Label4.Text = upracedate.Label3.Text
        upracedate.Label3.Text = upracedate.Label2.Text
        upracedate.Label2.Text = upracedate.Label1.Text
        upracedate.Label1.Text = Me.Text
        ' testdate collects every status line and is never cleared in this method. It is written
        ' whole into config.txt at the end of each tick, so that file grows with every tick.
        testdate = testdate & vbCrLf & Me.Text

        ' Any runtime error from here on jumps to testerror. That skips the remaining pages and
        ' tracks for this tick, but config.txt is still written.
        On Error GoTo testerror
        Dim hhb As String, tempvers As String, tempid As String, i As Integer, filenum1 As Integer, filename1 As String, tempfile1 As String, tempfile As String, mytemp As String, temp1() As String, j As Integer
        Dim tempa As String, tempb As String, tempc As String, tempd As String, tempe As String, tempf As String, tempg As String, temphhb As String, temphhb1 As String, temphhb2 As String, temphhb3 As String, temphhb4 As String, temphhb5 As String, tempuload As String
        ' Page names are fixed to 1 through 10, so racehtm must accept indexes up to 10. Pages
        ' with other numbers are never read.
        For i = 1 To 10
            ' Dir returns an empty string for a missing file, so Len is 0 and that page number is
            ' skipped.
            If Len(Dir(My.Application.Info.DirectoryPath + "\" + CStr(i) + ".htm")) > 0 Then
                '上传一个比赛数据
                Me.Text = "同步成绩数据:" & i & ".htm=>获取数据..  -" & Now()
                upracedate.Label7.Text = upracedate.Label6.Text
                upracedate.Label6.Text = upracedate.Label5.Text
                upracedate.Label5.Text = upracedate.Label4.Text
                upracedate.Label4.Text = upracedate.Label3.Text
                upracedate.Label3.Text = upracedate.Label2.Text
                upracedate.Label2.Text = upracedate.Label1.Text
                upracedate.Label1.Text = Me.Text
                testdate = testdate & vbCrLf & Me.Text
                ' The page is rebuilt line by line with a CRLF after each line, including the last
                ' one. The hash therefore depends on the text of the lines and not on how the file
                ' ended its lines.
                tempfile1 = My.Application.Info.DirectoryPath & "\" & CStr(i) & ".htm"
                tempfile = ""
                filenum1 = FreeFile()
                FileOpen(filenum1, tempfile1, OpenMode.Input)
                Do While Not EOF(filenum1)
                    filename1 = LineInput(filenum1)
                    tempfile = tempfile & filename1 & vbCrLf
                Loop
                FileClose(filenum1)
                ' The hash is stored before any parsing or upload. A changed page without "Race #"
                ' is therefore marked as seen and is not looked at again until its content
                ' changes. Equal hashes are treated as unchanged content.
                If racehtm(i) <> tempfile.GetHashCode() Then
                    '有新成绩需要上传
                    racehtm(i) = tempfile.GetHashCode()
                    '开始分析HTML中的成绩数据
                    '分赛道
                    If InStr(tempfile, "Race #") > 0 Then
                        '查找版本号
                        ' "2.2" counts only on its own, not inside a number such as a split of 2.25.
                        If System.Text.RegularExpressions.Regex.IsMatch(tempfile, "(?<![\d.])2\.2(?!\d)") Then
                            ' tempvers becomes the tenth field of every record built for this
                            ' page, and the whole page shares one value. Pages without a
                            ' standalone 2.2 anywhere, even pages without any version text, get
                            ' "3.0".
                            tempvers = "2.2"
                        Else
                            tempvers = "3.0"
                        End If

                        ' Element 0 is the text before the first "Race #". It is still checked for
                        ' fields like any track, and it counts toward j, so j+1 in the status
                        ' messages is one more than the race marker it follows.
                        temp1 = Split(tempfile, "Race #")
                        For j = 0 To UBound(temp1)
                            Me.Text = "同步成绩数据:" & i & ".htm=>获取第" & j + 1 & "个赛道数据..  -" & Now()
                            upracedate.Label7.Text = upracedate.Label6.Text
                            upracedate.Label6.Text = upracedate.Label5.Text
                            upracedate.Label5.Text = upracedate.Label4.Text
                            upracedate.Label4.Text = upracedate.Label3.Text
                            upracedate.Label3.Text = upracedate.Label2.Text
                            upracedate.Label2.Text = upracedate.Label1.Text
                            upracedate.Label1.Text = Me.Text
                            testdate = testdate & vbCrLf & Me.Text
                            ' All sixteen fields and the query piece are cleared per track, so no
                            ' value from the previous track can be sent with this one. Within one
                            ' track, fields are not cleared between rows.
                            tempuload = ""
                            mytemp = ""
                            tempc = ""
                            tempa = ""
                            tempe = ""
                            temphhb1 = ""
                            temphhb2 = ""
                            temphhb3 = ""
                            tempf = ""
                            tempb = ""
                            temphhb4 = ""
                            temphhb5 = ""
                            tempg = ""
                            tempd = ""
                            temphhb = ""
                            tempid = ""
                            '开始提取
                            If InStr(temp1(j), ">&nbsp;") > 0 Then
                                ' Each table cell's text starts right after ">&nbsp;", so
                                ' splitting on it gives one piece per cell, starting with that
                                ' cell's text.
                                Dim templine() As String, m As Integer
                                templine = Split(temp1(j), ">&nbsp;")
                                ' Pieces 0 and 1 are never used. Pieces 2 to 7 are the six header
                                ' cells of the track. From 8 on, every 9 pieces form one result
                                ' row, up to piece 115, so at most 12 rows (u1 to u12) are read
                                ' and any pieces past 115 are ignored.
                                For m = 2 To UBound(templine)
                                    If m < 8 Then
                                        '表头各项单独提取
                                        ''2F.GSR.NL=&nbsp;C1N</font></td><td><font size=2>&nbsp;1</font></td><td><font size=2>&nbsp;
                                        '1.51,10-R6|1.56,11-R6&nbsp;6:11.402</font></td><td><font size=2>&nbsp;0.500,1-L5&nbsp;--</font></td><td><font size=2>&nbsp;11</font></td><td><font size=2>&nbsp;4</font></td></tr
                                        ''1.50,10-R6|
                                        ''1.50,7-R2|1.57,7-R1|1.58,7-R2|1.58,5-R9|1.58,10-R6|2.05,4-R9|2.05,4-R8|2.05,5-R8|2.05,4-R3|2.15,5-R3|2.15,5-R2|2.15,4-R2&nbsp;6:21.034|1.004,0.003,2-R2</font></td><td><font size=2
                                        ''&nbsp;Team:&nbsp;CLVC</font></td><td><font size=2>&nbsp;Class:&nbsp;M-REC</font></td><td><font size=2>
                                        '<font size=2>&nbsp;</font></td><td><font size=2>&nbsp;</font></td></tr><tr bgcolor=#0fff0f><td><font size=2>&nbsp;TOTAL</font></td><td><font size=2>&nbsp;</font></td><td><font size=2>
                                        ''&nbsp;3:36.146</font></td><td><font size=2>&nbsp;--</font></td><td><font size=2>&nbsp;0</font></td><td><font size=2>&nbsp;0</font></td></tr></tbody></table>
                                        If m = 2 Then
                                            ' Each value is the piece up to the first
                                            ' "</font></td>". If that tag is missing, the whole
                                            ' piece is kept. Spaces become underscores in the
                                            ' first, second, third and sixth header fields, while
                                            ' the fourth and fifth header fields keep their
                                            ' spaces.
                                            tempd = Split(templine(m), "</font></td>")(0)
                                            tempd = Replace(tempd, " ", "_")
                                        End If
                                        If m = 3 Then
                                            tempe = Split(templine(m), "</font></td>")(0)
                                            tempe = Replace(tempe, " ", "_")
                                        End If
                                        If m = 4 Then
                                            tempc = Split(templine(m), "</font></td>")(0)
                                            tempc = Replace(tempc, " ", "_")
                                        End If
                                        If m = 5 Then
                                            temphhb = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 6 Then
                                            tempid = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 7 Then
                                            tempg = Split(templine(m), "</font></td>")(0)
                                            tempg = Replace(tempg, " ", "_")
                                        End If
                                    Else
                                        ' The row positions follow m = 8 + 9k for k from 0 to 11,
                                        ' so this is a row's first cell. For example, m = 26 gives
                                        ' k = 2, the first cell of the third row. Each later check
                                        ' uses the same pattern shifted by 1 to 8.
                                        If m = 8 Or m = 17 Or m = 26 Or m = 35 Or m = 44 Or m = 53 Or m = 62 Or m = 71 Or m = 80 Or m = 89 Or m = 98 Or m = 107 Then
                                            mytemp = Split(templine(m), "</font></td>")(0)
                                        End If

                                        If m = 9 Or m = 18 Or m = 27 Or m = 36 Or m = 45 Or m = 54 Or m = 63 Or m = 72 Or m = 81 Or m = 90 Or m = 99 Or m = 108 Then
                                            ' The second cell of a row has its spaces turned into
                                            ' underscores, as does the fourth cell (temphhb2). The
                                            ' other row cells keep their spaces.
                                            tempb = Split(templine(m), "</font></td>")(0)
                                            tempb = Replace(tempb, " ", "_")
                                        End If

                                        If m = 10 Or m = 19 Or m = 28 Or m = 37 Or m = 46 Or m = 55 Or m = 64 Or m = 73 Or m = 82 Or m = 91 Or m = 100 Or m = 109 Then
                                            temphhb1 = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 11 Or m = 20 Or m = 29 Or m = 38 Or m = 47 Or m = 56 Or m = 65 Or m = 74 Or m = 83 Or m = 92 Or m = 101 Or m = 110 Then
                                            temphhb2 = Split(templine(m), "</font></td>")(0)
                                            temphhb2 = Replace(temphhb2, " ", "_")
                                        End If
                                        If m = 12 Or m = 21 Or m = 30 Or m = 39 Or m = 48 Or m = 57 Or m = 66 Or m = 75 Or m = 84 Or m = 93 Or m = 102 Or m = 111 Then
                                            temphhb3 = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 13 Or m = 22 Or m = 31 Or m = 40 Or m = 49 Or m = 58 Or m = 67 Or m = 76 Or m = 85 Or m = 94 Or m = 103 Or m = 112 Then
                                            temphhb4 = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 14 Or m = 23 Or m = 32 Or m = 41 Or m = 50 Or m = 59 Or m = 68 Or m = 77 Or m = 86 Or m = 95 Or m = 104 Or m = 113 Then
                                            tempf = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 15 Or m = 24 Or m = 33 Or m = 42 Or m = 51 Or m = 60 Or m = 69 Or m = 78 Or m = 87 Or m = 96 Or m = 105 Or m = 114 Then

                                            tempa = Split(templine(m), "</font></td>")(0)
                                        End If
                                        If m = 16 Or m = 25 Or m = 34 Or m = 43 Or m = 52 Or m = 61 Or m = 70 Or m = 79 Or m = 88 Or m = 97 Or m = 106 Or m = 115 Then
                                            ' The ninth cell, at m = 16 + 9k, closes a row, and
                                            ' only then is a record added. A row cut short before
                                            ' its ninth cell adds nothing. Fields from an earlier
                                            ' row in the same track can then remain in the
                                            ' variables, but they are not sent unless another
                                            ' ninth cell is reached.
                                            temphhb5 = Split(templine(m), "</font></td>")(0)
                                            If m = 16 Then
                                                ' A record has 16 fields in this order: the nine row
                                                ' cells, then tempvers, then the six header fields
                                                ' in the order of pieces 2 to 7, ending with a
                                                ' trailing "|". EscapeDataString turns the "|"
                                                ' separators and other reserved characters into
                                                ' %-codes, so the record travels as a single query
                                                ' value. u1 assigns tempuload afresh, and every
                                                ' later row appends to it.
                                                tempuload = "&u1=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 25 Then
                                                ' For example, the ninth cell at m = 25 closes the
                                                ' second row and adds "&u2=", and m = 115 closes the
                                                ' twelfth row and adds "&u12=".
                                                tempuload = tempuload & "&u2=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 34 Then
                                                tempuload = tempuload & "&u3=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 43 Then
                                                tempuload = tempuload & "&u4=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 52 Then
                                                tempuload = tempuload & "&u5=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 61 Then
                                                tempuload = tempuload & "&u6=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 70 Then
                                                tempuload = tempuload & "&u7=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 79 Then
                                                tempuload = tempuload & "&u8=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 88 Then
                                                tempuload = tempuload & "&u9=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 97 Then
                                                tempuload = tempuload & "&u10=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 106 Then
                                                tempuload = tempuload & "&u11=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            ElseIf m = 115 Then
                                                tempuload = tempuload & "&u12=" & Uri.EscapeDataString(mytemp & "|" & tempb & "|" & temphhb1 & "|" & temphhb2 & "|" & temphhb3 & "|" & temphhb4 & "|" & tempf & "|" & tempa & "|" & temphhb5 & "|" & tempvers & "|" & tempd & "|" & tempe & "|" & tempc & "|" & temphhb & "|" & tempid & "|" & tempg & "|")
                                            End If
                                        End If
                                    End If
                                Next
                            End If
                            ' Only a track that yielded at least one complete row is sent. Tracks
                            ' without one, such as a leading part with no table, produce no
                            ' request and no status line.
                            If tempuload <> "" Then
                                Me.Text = "同步成绩数据:" & i & ".htm=>上传第" & j + 1 & "个赛道数据..  -" & Now()
                                upracedate.Label7.Text = upracedate.Label6.Text
                                upracedate.Label6.Text = upracedate.Label5.Text
                                upracedate.Label5.Text = upracedate.Label4.Text
                                upracedate.Label4.Text = upracedate.Label3.Text
                                upracedate.Label3.Text = upracedate.Label2.Text
                                upracedate.Label2.Text = upracedate.Label1.Text
                                upracedate.Label1.Text = Me.Text
                                testdate = testdate & vbCrLf & Me.Text

                                ' One request is made per track, carrying all of its rows at once.
                                ' The nickname, password and PC name are escaped here, tempuload
                                ' is already escaped, and the appended Now() makes each URL differ
                                ' from the previous call. The response is read through GetBody,
                                ' which is given "GB2312" as its second argument.
                                hhb = GetBody(softweb & "rbr/uprace.asp?nickname1=" & Uri.EscapeDataString(nickname) & "&rbrpass1=" & Uri.EscapeDataString(rbrpass) & "&mypcname=" & Uri.EscapeDataString(mypcname) & tempuload & "&abc=" & Now(), "GB2312")
                                ''看看返回结果是ok么
                                If InStr(hhb, "ok") > 0 Then
                                    ' Success means only that the reply contains "ok" somewhere,
                                    ' so any response text holding those two letters counts.
                                    Me.Text = "同步成绩数据:" & i & ".htm=>成功上传第" & j + 1 & "个赛道数据..  -" & Now()
                                    upracedate.Label7.Text = upracedate.Label6.Text
                                    upracedate.Label6.Text = upracedate.Label5.Text
                                    upracedate.Label5.Text = upracedate.Label4.Text
                                    upracedate.Label4.Text = upracedate.Label3.Text
                                    upracedate.Label3.Text = upracedate.Label2.Text
                                    upracedate.Label2.Text = upracedate.Label1.Text
                                    upracedate.Label1.Text = Me.Text
                                    testdate = testdate & vbCrLf & Me.Text
                                Else
                                    ' Not recorded as uploaded, so the file is sent again on the next tick.
                                    racehtm(i) = 0
                                    ' Resetting racehtm(i) does not stop the loop: the remaining
                                    ' tracks of this page are still sent in this tick. On the next
                                    ' tick the whole page is parsed and every track is sent again,
                                    ' including tracks the server already accepted.
                                    Me.Text = "同步成绩数据:" & i & ".htm=>失败上传第" & j + 1 & "个赛道数据..  -" & Now()
                                    upracedate.Label7.Text = upracedate.Label6.Text
                                    upracedate.Label6.Text = upracedate.Label5.Text
                                    upracedate.Label5.Text = upracedate.Label4.Text
                                    upracedate.Label4.Text = upracedate.Label3.Text
                                    upracedate.Label3.Text = upracedate.Label2.Text
                                    upracedate.Label2.Text = upracedate.Label1.Text
                                    upracedate.Label1.Text = Me.Text
                                    testdate = testdate & vbCrLf & Me.Text
                                End If
                            End If
                        Next
                    End If

                Else
                    ' Content that matches the stored hash is neither parsed nor sent. Only this
                    ' status line is recorded.
                    Me.Text = "同步成绩数据:" & i & ".htm=>相同成绩未被重复上传..  -" & Now()
                    upracedate.Label7.Text = upracedate.Label6.Text
                    upracedate.Label6.Text = upracedate.Label5.Text
                    upracedate.Label5.Text = upracedate.Label4.Text
                    upracedate.Label4.Text = upracedate.Label3.Text
                    upracedate.Label3.Text = upracedate.Label2.Text
                    upracedate.Label2.Text = upracedate.Label1.Text
                    upracedate.Label1.Text = Me.Text
                    testdate = testdate & vbCrLf & Me.Text
                End If
            End If

        Next
        ' The title goes back to metext plus the nickname once all ten page slots are done,
        ' replacing the last progress message.
        Me.Text = metext + " - " + nickname
        upracedate.Label7.Text = upracedate.Label6.Text
        upracedate.Label6.Text = upracedate.Label5.Text
        upracedate.Label5.Text = upracedate.Label4.Text
        upracedate.Label4.Text = upracedate.Label3.Text
        upracedate.Label3.Text = upracedate.Label2.Text
        upracedate.Label2.Text = upracedate.Label1.Text
        ' The newest label shows a completion line rather than the restored title set just above.
        upracedate.Label1.Text = "同步成绩数据:上传完成 - " & Now()

        testdate = testdate & vbCrLf & "同步成绩数据:上传完成 - " & Now()
        ' OpenMode.Output truncates config.txt. The file is rewritten as "name:value" lines for
        ' each setting, followed by the full testdate log, so the settings are saved again on
        ' every tick.
        tempfile1 = My.Application.Info.DirectoryPath & "\config.txt"
        filenum1 = FreeFile()
        mys = "softweb:" & softweb & vbCrLf & "uid:" & uid & vbCrLf & "rbrpass:" & rbrpass & vbCrLf & "dedpass:" & dedpass & vbCrLf & "nickname:" & nickname & vbCrLf & "pcport:" & pcport & vbCrLf & "roomname:" & roomname & vbCrLf & "rbrver:" & rbrver & vbCrLf & "myip:" & myip & vbCrLf & "vol:" & vol & vbCrLf & "GPATH:" & GPATH & vbCrLf & "CCAR:" & CCAR & vbCrLf & "CTRANS:" & CTRANS & vbCrLf & "mypcip:" & mypcip & vbCrLf & testdate
        FileOpen(filenum1, tempfile1, OpenMode.Output)
        PrintLine(filenum1, mys)
        FileClose(filenum1)
        ' Exit Sub keeps the normal path from falling through into the testerror block.
        Exit Sub

testerror:
        ' This closes the page file when the error happened while reading it, so the handle is not
        ' left open before config.txt is reused. Errors raised inside this block are not caught by
        ' the same handler and go to the caller.
        FileClose(filenum1)
        ' On the error path, the title keeps this abort message instead of going back to metext,
        ' and the seven labels are not shifted.
        Me.Text = "同步成绩数据错误中止 - " & Now()
        testdate = testdate & vbCrLf & Me.Text
        tempfile1 = My.Application.Info.DirectoryPath & "\config.txt"
        filenum1 = FreeFile()
        ' The config.txt contents are built the same way as on the normal path, so the log saved
        ' to disk ends with the abort line.
        mys = "softweb:" & softweb & vbCrLf & "uid:" & uid & vbCrLf & "rbrpass:" & rbrpass & vbCrLf & "dedpass:" & dedpass & vbCrLf & "nickname:" & nickname & vbCrLf & "pcport:" & pcport & vbCrLf & "roomname:" & roomname & vbCrLf & "rbrver:" & rbrver & vbCrLf & "myip:" & myip & vbCrLf & "vol:" & vol & vbCrLf & "GPATH:" & GPATH & vbCrLf & "CCAR:" & CCAR & vbCrLf & "CTRANS:" & CTRANS & vbCrLf & "mypcip:" & mypcip & vbCrLf & testdate
        FileOpen(filenum1, tempfile1, OpenMode.Output)
        PrintLine(filenum1, mys)
        FileClose(filenum1)

    End Sub


End Class
