Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' mcode is sent with the paging requests and the setlan page, but not with the list request in
    ''' Timer8_Tick.
    ''' </summary>
    Public mcode$
    ''' <summary>
    ''' Before each request that sends them, mypcname, roomname and nickname are cut at their first
    ''' comma, and the cut value is stored back in the field.
    ''' </summary>
    Public mypcname$
    Public nickname$
    Public roomname$
    Public roomnumber$
    ''' <summary>
    ''' Every request here builds its URL as softweb followed by "rbr/...", so softweb has to end
    ''' with its own trailing slash.
    ''' </summary>
    Public softweb$
    Public roomer$ '房主的名字或者密码
    Public roomid$ '是房间ID
    ''' <summary>
    ''' pagego_Click, pageback_Click and Timer8_Tick each store the raw gamelist.asp response here
    ''' and then enable Timerlist. Timer8_Tick also reads the "server:" value out of it.
    ''' </summary>
    Public serverlist$  '大厅列表中的信息[用来过滤]

    ''' <summary>
    ''' A row handler sets this to the clicked row's password when it opens the prompt.
    ''' Button7_Click compares TextBox5 against it, so it never needs the row number.
    ''' </summary>
    Public nowroompass$ '记忆密码状态下的，房间密码
    ''' <summary>
    ''' CCAR and CTRANS are sent unchanged as query values in every list and setlan request.
    ''' </summary>
    Public CCAR$ '是否允许多个相同的房间
    Public CTRANS$ '是否允许改变英雄过图

    ''' <summary>
    ''' j13_Click copies this into roomid, and only in its join branch. j2roomid does the same for
    ''' row 2 in j23_Click.
    ''' </summary>
    Public j1roomid$ '因为点击时时，它也有了一个单击，所以要记录选定的行,在TIMER中使用SET打开
    Public j2roomid$
    ''' <summary>
    ''' This is compared with TextBox5's text, and the prompt opens only while the two differ. If a
    ''' password typed earlier still matches, a second click joins straight away.
    ''' </summary>
    Public j1pass$ '用于临时保存房间密码
    Public j2pass$

    ''' <summary>
    ''' Label12 shows the "SERVER:" value that Timer8_Tick sets. It is hidden along with the room
    ''' grid whenever a password prompt opens.
    ''' </summary>
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser

    ''' <summary>
    ''' Moves to the next page by adding 1 to the number in listpage and fetching that page at once,
    ''' without waiting for Timer8. For example, "2" becomes "3". CInt raises an error if listpage
    ''' holds text that is not a number.
    ''' </summary>
    Private Sub pagego_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pagego.Click
        ProgressBar1.Visible = True
        ' The bar starts at 5, and nothing in this handler moves it further.
        ProgressBar1.Value = 5
        listpage.Text = CInt(listpage.Text) + 1

        ' This is the same comma cut that Timer8_Tick does, and the shortened value replaces the
        ' field.
        If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
        If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
        If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0) '主要用于测试时报出的错误,

        Dim option1$
        ' Only roomname and nickname are URL-encoded. The other values go into the query exactly
        ' as stored.
        option1 = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode

        ' Here the page is the first query value, while Timer8_Tick puts it after the other
        ' options. Because serverlist is replaced before Timerlist is enabled, Timerlist works on
        ' this page's data.
        serverlist = GetBody(softweb & "rbr/gamelist.asp?page=" & listpage.Text & option1 & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now(), "GB2312")
        Timerlist.Enabled = True
    End Sub

    ''' <summary>
    ''' Moves to the previous page. Apart from the step of -1 it mirrors pagego_Click, so "3"
    ''' becomes "2".
    ''' </summary>
    Private Sub pageback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pageback.Click
        ProgressBar1.Visible = True
        ProgressBar1.Value = 5


        listpage.Text = CInt(listpage.Text) - 1


        If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
        If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
        If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0) '主要用于测试时报出的错误,

        Dim option1$
        option1 = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode

        serverlist = GetBody(softweb & "rbr/gamelist.asp?page=" & listpage.Text & option1 & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now(), "GB2312")
        Timerlist.Enabled = True
    End Sub

    ''' <summary>
    ''' Join handler for row 1. When j14 is visible and j1pass differs from TextBox5, it opens the
    ''' password prompt with the key "提交 Pass1". After a correct password, Button7_Click calls this
    ''' handler again, and that second call joins.
    ''' </summary>
    Private Sub j13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j13.Click
        If j14.Visible = True And j1pass <> TextBox5.Text Then '某房间有密码
            ' The grid and paging controls are hidden only while pagego is showing, which means
            ' the room list is the current view.
            If pagego.Visible = True Then '这里为了判断，是在房间列表界面，因为单击列表，又经常弹回密码窗口了。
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
            ' Timer8 stays off after this, because neither branch of this handler turns it back
            ' on.
            If Timer8.Enabled = True Then Timer8.Enabled = False

            Label15.Left = 193
            Label15.Top = 351
            TextBox5.Left = 318
            TextBox5.Top = 349
            Button7.Left = 330
            Button7.Top = 397

            ' This text must match the "提交 Pass1" test in Button7_Click exactly. Otherwise a
            ' correct password leads to no join.
            Button7.Text = "提交 Pass1"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False

            PictureBox7.Visible = True
            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            nowroompass = j1pass

            Exit Sub
        Else
            ' Hides the controls of both the password prompt and the nickname prompt. Button7 is
            ' hidden twice, once at the start and once at the end.
            Button7.Visible = False
            Label17.Visible = False
            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            ' If the host declines, the handler exits with the prompt already hidden, and roomid
            ' and roomnumber keep their old values.
            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' Button4_Click runs to the end before roomid and roomnumber are replaced
                    ' below.
                    Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' Both values are set before Timergoroom is enabled, so they already hold row 1's
            ' values when its first tick comes after this handler returns.
            roomid = j1roomid
            '加入房间最终调用过程，以及警告提示
            roomnumber = j13.Text
            Timergoroom.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Row 2 counterpart of j13_Click. It uses j24, j2pass, j2roomid, j23's text and the key "提交
    ''' Pass2".
    ''' </summary>
    Private Sub j23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles j23.Click
        If j24.Visible = True And j2pass <> TextBox5.Text Then '某房间有密码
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

            If Timer8.Enabled = True Then Timer8.Enabled = False
            Label15.Left = 193
            Label15.Top = 351
            TextBox5.Left = 318
            TextBox5.Top = 349
            Button7.Left = 330
            Button7.Top = 397
            ' Button7_Click matches on this exact string to call j23_Click again.
            Button7.Text = "提交 Pass2"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False

            PictureBox7.Visible = True
            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            nowroompass = j2pass
            Exit Sub
        Else
            Button7.Visible = False
            Label17.Visible = False
            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False
            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If
            '第一步:判断是否有密码，其次判断自己是不是房主,或者是同一个房主
            '还得判断，只要不行就返回，提示不能加入
            roomid = j2roomid
            ' roomnumber comes from the text shown in j23, not from j2roomid.
            roomnumber = j23.Text
            Timergoroom.Enabled = True

        End If

    End Sub

End Class
