' Handles clicks on rows four to eight of an 8-by-7 room grid, the shared prompt button,
' background server-list polling, and a few menu and checkbox actions. Every cell of a row
' forwards to that row's third-cell handler (j43, j53, j63, j73, j83). That handler either opens a
' password prompt or, once the typed text matches the row's stored password, starts a join by
' setting roomid and roomnumber and enabling Timergoroom. The password prompt and the nickname
' editor share Button7, and Button7_Click decides what to do from Button7's caption alone, so the
' caption carries the mode and the row number. Timer8 re-fetches the server list on each tick, and
' a row handler stops it when it opens a password prompt.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row four's entry point; j43 is the cell the other row-four cells would forward to, following
    ''' the pattern of rows five to eight below.
    ''' </summary>
    Private Sub j43_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j43.Click
        ' A visible j44 marks row four as protected, and the stored j4pass is compared with
        ' whatever TextBox5 holds. If they differ the prompt opens; if they are equal, or j44 is
        ' hidden, the join branch runs. For example, with j4pass "abc" and TextBox5 holding "x",
        ' the prompt opens. After the user types "abc", Button7_Click calls this handler again,
        ' the strings are equal, and the join proceeds.
        If j44.Visible And j4pass <> TextBox5.Text Then
            ' This block runs only while the paged list is showing. It hides all 56 grid cells
            ' (j11 to j87) and the paging controls. Because pagego is hidden here too, a second
            ' prompt opened before the list is shown again skips the block.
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
            ' Timer8_Tick sets Label12 visible again and refreshes the list, so stopping it keeps
            ' that label from reappearing over the prompt.
            If Timer8.Enabled = True Then Timer8.Enabled = False
            ' These fixed pixel positions match the ones SetnicknameToolStripMenuItem_Click uses
            ' for Label14, TextBox2 and Button7, so the two prompts occupy the same spot.
            Label15.Left = 193
            Label15.Top = 351
            TextBox5.Left = 318
            TextBox5.Top = 349
            Button7.Left = 330
            Button7.Top = 397
            ' The caption ends in this row's number. Button7_Click compares the exact text "提交
            ' Pass4" to call j43_Click back, so both strings must stay identical.
            Button7.Text = "提交 Pass4"

            ' Both embedded browsers are hidden and PictureBox7 is shown in their place before the
            ' prompt controls become visible.
            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True


            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            ' nowroompass keeps this row's password so Button7_Click can compare it with TextBox5
            ' when the prompt is submitted.
            nowroompass = j4pass
        Else

            ' Join branch: the nickname editor and the password prompt are both hidden. TextBox5
            ' keeps its text, so a later row whose password equals that text will not prompt.
            Button7.Visible = False
            Label17.Visible = False

            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            ' A user who is currently hosting (iamroomer) must confirm leaving. Yes runs
            ' Button4_Click before the join continues. No leaves roomid, roomnumber and
            ' Timergoroom untouched.
            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' roomid comes from the stored j4roomid, while roomnumber is read from the cell's
            ' visible text. Timergoroom is enabled only after both are set, so its handler sees
            ' this row's values.
            roomid = j4roomid
            roomnumber = j43.Text
            Timergoroom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' j56, j57, j51 and j52 each forward to j53_Click with j53 as sender, so clicking any of these
    ''' cells in row five behaves exactly like clicking its third cell.
    ''' </summary>
    Private Sub j56_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j56.Click
        Call j53_Click(j53, New System.EventArgs)
    End Sub

    Private Sub j57_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j57.Click
        Call j53_Click(j53, New System.EventArgs)
    End Sub

    Private Sub j51_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j51.Click
        Call j53_Click(j53, New System.EventArgs)
    End Sub

    Private Sub j52_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j52.Click
        Call j53_Click(j53, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Row five follows the same flow as j43_Click. A visible j54 plus a j5pass that differs from
    ''' TextBox5 opens the prompt; otherwise the row joins using j5roomid and j53.Text.
    ''' </summary>
    Private Sub j53_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j53.Click
        If j54.Visible And j5pass <> TextBox5.Text Then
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
            ' Polling stops only while a prompt is open; the join branch of this handler leaves
            ' Timer8 as it is.
            If Timer8.Enabled = True Then Timer8.Enabled = False
            Label15.Left = 193
            Label15.Top = 351
            TextBox5.Left = 318
            TextBox5.Top = 349
            Button7.Left = 330
            Button7.Top = 397
            ' "提交 Pass5" is the caption Button7_Click maps back to j53_Click after a correct
            ' password.
            Button7.Text = "提交 Pass5"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True


            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            ' Overwrites any password kept from an earlier prompt, so the next submit is always
            ' checked against row five.
            nowroompass = j5pass
        Else

            Button7.Visible = False
            Label17.Visible = False

            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            ' Same hosting check as the other rows. Declining exits before roomid is changed, so
            ' the previous room stays selected.
            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' j5roomid and the text of j53 must describe the same room, since they feed roomid and
            ' roomnumber together.
            roomid = j5roomid
            roomnumber = j53.Text
            Timergoroom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Row six cells j66, j67, j61 and j62 all delegate to j63_Click, passing j63 as sender.
    ''' </summary>
    Private Sub j66_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j66.Click
        Call j63_Click(j63, New System.EventArgs)
    End Sub

    Private Sub j67_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j67.Click
        Call j63_Click(j63, New System.EventArgs)
    End Sub

    Private Sub j61_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j61.Click
        Call j63_Click(j63, New System.EventArgs)
    End Sub

    Private Sub j62_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j62.Click
        Call j63_Click(j63, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Row six uses j64 as its lock marker and j6pass as its password, with the same prompt-or-join
    ''' logic as j43_Click.
    ''' </summary>
    Private Sub j63_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j63.Click
        If j64.Visible And j6pass <> TextBox5.Text Then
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
            ' Button7_Click routes "提交 Pass6" back to j63_Click; changing either string breaks the
            ' return path.
            Button7.Text = "提交 Pass6"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True


            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            ' j6pass is kept here and checked by Button7_Click against TextBox5.
            nowroompass = j6pass
        Else

            Button7.Visible = False
            Label17.Visible = False

            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' Row six joins with j6roomid and the text of j63, then hands the work to Timergoroom.
            roomid = j6roomid
            roomnumber = j63.Text
            Timergoroom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Row seven cells j76, j77, j71 and j72 all delegate to j73_Click, passing j73 as sender.
    ''' </summary>
    Private Sub j76_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j76.Click
        Call j73_Click(j73, New System.EventArgs)
    End Sub

    Private Sub j77_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j77.Click
        Call j73_Click(j73, New System.EventArgs)
    End Sub

    Private Sub j71_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j71.Click
        Call j73_Click(j73, New System.EventArgs)
    End Sub

    Private Sub j72_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j72.Click
        Call j73_Click(j73, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Row seven's handler uses j74 as the lock marker and j7pass as the password, with the same
    ''' two branches as the other rows.
    ''' </summary>
    Private Sub j73_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j73.Click
        If j74.Visible And j7pass <> TextBox5.Text Then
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
            ' Button7_Click routes "提交 Pass7" back to j73_Click.
            Button7.Text = "提交 Pass7"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True


            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            nowroompass = j7pass
        Else

            Button7.Visible = False
            Label17.Visible = False

            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            ' A confirmed leave runs Button4_Click synchronously, before roomid is overwritten for
            ' the new room.
            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' Row seven joins with j7roomid and the text of j73.
            roomid = j7roomid
            roomnumber = j73.Text
            Timergoroom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Row eight cells j86, j87, j81 and j82 all delegate to j83_Click, passing j83 as sender.
    ''' </summary>
    Private Sub j86_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j86.Click
        Call j83_Click(j83, New System.EventArgs)
    End Sub

    Private Sub j87_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j87.Click
        Call j83_Click(j83, New System.EventArgs)
    End Sub

    Private Sub j81_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j81.Click
        Call j83_Click(j83, New System.EventArgs)
    End Sub

    Private Sub j82_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j82.Click
        Call j83_Click(j83, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Row eight is the last row of the grid; it uses j84 as the lock marker and j8pass as the
    ''' password.
    ''' </summary>
    Private Sub j83_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles j83.Click
        If j84.Visible And j8pass <> TextBox5.Text Then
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
            ' "提交 Pass8" is the highest caption number Button7_Click recognises.
            Button7.Text = "提交 Pass8"

            WebBrowser1.Visible = False
            WebBrowser2.Visible = False
            PictureBox7.Visible = True


            Label15.Visible = True
            TextBox5.Visible = True
            Button7.Visible = True

            nowroompass = j8pass
        Else

            Button7.Visible = False
            Label17.Visible = False

            Label14.Visible = False
            TextBox2.Visible = False
            Label15.Visible = False
            TextBox5.Visible = False
            Button7.Visible = False

            If iamroomer = True Then
                If MessageBox.Show("退房提示:您已经开了房间，您确定要退房并加入其它服务器吗？", "退房提示", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call Button4_Click(Button4, New System.EventArgs)
                Else
                    Exit Sub
                End If
            End If

            ' Row eight joins with j8roomid and the text of j83.
            roomid = j8roomid
            roomnumber = j83.Text
            Timergoroom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Brings WebBrowser1 to the front and loads the LAN setup page under softweb, passing the
    ''' current room and user state as query parameters.
    ''' </summary>
    Private Sub HowtosetlanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HowtosetlanToolStripMenuItem.Click
        Dim query As String
        WebBrowser1.Visible = True
        WebBrowser1.BringToFront()
        ' Each of mypcname, roomname and nickname is cut to the text before its first comma, and
        ' the shortened value is written back to the shared field, so later requests also see it.
        ' For example, "PC-A,PC-B" becomes "PC-A".
        If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
        If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
        If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0)
        ' Only roomname, nickname and mypcname are URL-encoded; the other values are added as they
        ' are. mcode appears in this request but not in the Timer8 list request.
        query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode
        WebBrowser1.Navigate(New Uri(softweb & "rbr/setlan.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub

    ''' <summary>
    ''' Periodic list fetch: each tick requests the current page of the server list and reads the
    ''' server number from the reply.
    ''' </summary>
    Private Sub Timer8_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer8.Tick
        ' The first tick raises any shorter interval to 20000 ms. With a starting interval of 1000
        ' ms, the first fetch comes after one second and every later one about 20 seconds apart.
        If Timer8.Interval < 20000 Then Timer8.Interval = 20000
        Dim query As String
        ProgressBar1.Visible = True
        ProgressBar1.Value = 20
        ' Uses the same comma truncation as the LAN setup menu, so both requests send identical
        ' names.
        If InStr(mypcname, ",") > 0 Then mypcname = Split(mypcname, ",")(0)
        If InStr(roomname, ",") > 0 Then roomname = Split(roomname, ",")(0)
        If InStr(nickname, ",") > 0 Then nickname = Split(nickname, ",")(0)
        query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
        ' GetBody decodes the reply as GB2312. listpage.Text selects the page, and appending Now
        ' as abc makes every request URL different. serverlist is assigned before Timerlist is
        ' enabled.
        serverlist = GetBody(softweb & "rbr/gamelist.asp?" & query & "&page=" & listpage.Text & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname) & "&abc=" & Now, "GB2312")
        ProgressBar1.Value = 60
        Timerlist.Enabled = True

        ProgressBar1.Value = 100
        Label12.Visible = True
        ' The server value is the text between the first "server:" and the next "///". A reply
        ' containing "server:12///" gives nowserver "12" and Label12 "SERVER:12". Without the
        ' marker, nowserver keeps its previous value.
        If InStr(serverlist, "server:") > 0 Then
            nowserver = Split(Split(serverlist, "server:")(1), "///")(0)
            Label12.Text = "SERVER:" & nowserver
        End If


        ' On ticks where nowserver is above zero, slistmus cycles 1, 2, 3, 0: it increments below
        ' 3 and resets from 3 to 0.
        If nowserver > 0 Then
            If slistmus < 3 Then
                slistmus = slistmus + 1
            Else
                slistmus = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the nickname editor and sets Button7's caption to "提交 NickName", which switches
    ''' Button7_Click into nickname mode. Unlike the password prompt, it neither hides the grid nor
    ''' stops Timer8.
    ''' </summary>
    Private Sub SetnicknameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetnicknameToolStripMenuItem.Click
        Label14.Left = 193
        Label14.Top = 351
        TextBox2.Left = 318
        TextBox2.Top = 349
        Label17.Left = 211
        Label17.Top = 381
        Button7.Left = 330
        Button7.Top = 397
        Button7.Text = "提交 NickName"

        WebBrowser1.Visible = False
        WebBrowser2.Visible = False
        PictureBox7.Visible = True

        Label14.Visible = True
        TextBox2.Visible = True
        Button7.Visible = True

        Label17.Visible = True
    End Sub

    ''' <summary>
    ''' Acts only on Button7's caption. The exact text "提交 NickName" saves a nickname, any caption
    ''' containing "提交 Pass" checks a password, and any other caption does nothing.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        If Button7.Text = "提交 NickName" Then
            ' Accepts 1 to 16 characters: "Driver01" (8 characters) is saved, while a 17-character
            ' name gets the error message. The editor is closed in both cases.
            If TextBox2.Text <> "" And Len(TextBox2.Text) < 17 Then
                nickname = TextBox2.Text

                Button7.Visible = False
                Label17.Visible = False

                Label14.Visible = False
                TextBox2.Visible = False

                ' A nickname containing "zalvirio" enables zalvirio. Otherwise, a window title
                ' containing "自动建服" is restored to metext.
                If InStr(nickname, "zalvirio") > 0 Then
                    zalvirio.Enabled = True
                ElseIf InStr(Me.Text, "自动建服") > 0 And InStr(nickname, "zalvirio") = 0 Then
                    Me.Text = metext
                End If

                MsgBox("提示：您在游戏里用的英文名设置成功...", MsgBoxStyle.OkOnly, "提示 ...")
                ' Changing the nickname clears the host flag before homepage_Click runs.
                iamroomer = False

                Call homepage_Click(homepage, New System.EventArgs)

            Else
                MsgBox("提示：英文名不能为空值，长度也不能超过16...", MsgBoxStyle.OkOnly, "提示 ...")
                Button7.Visible = False
                Label17.Visible = False

                Label14.Visible = False
                TextBox2.Visible = False
            End If

        ElseIf InStr(Button7.Text, "提交 Pass") > 0 Then
            ' On a mismatch only the message appears, and the prompt stays open with the typed
            ' text for another try. On a match, the row handler runs again with the same TextBox5
            ' text, now finds the passwords equal, and takes its join branch.
            If nowroompass <> TextBox5.Text Then
                MsgBox("提示：密码错误...", MsgBoxStyle.OkOnly, "提示 ...")
            Else
                ' Rows one to three route to j13_Click, j23_Click and j33_Click. A caption with
                ' any other number after "提交 Pass" matches no branch, and nothing happens.
                If Button7.Text = "提交 Pass1" Then
                    j13_Click(j13, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass2" Then
                    j23_Click(j23, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass3" Then
                    j33_Click(j33, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass4" Then
                    j43_Click(j43, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass5" Then
                    j53_Click(j53, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass6" Then
                    j63_Click(j63, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass7" Then
                    j73_Click(j73, New System.EventArgs)
                ElseIf Button7.Text = "提交 Pass8" Then
                    j83_Click(j83, New System.EventArgs)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts iexplore.exe through a late-bound WScript.Shell object, passing a fixed page address
    ''' with preset query text.
    ''' </summary>
    Private Sub LiuyanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LiuyanToolStripMenuItem.Click
        Dim myie2
        myie2 = CreateObject("WScript.Shell")
        myie2.run("iexplore.exe http://www.zalvirio.com/first02.asp?content=就插件程序ID为49的说两句，程序名称为：RBR游戏大厅v1.61………………我说：&m=#3")

        ' Releases the shell object reference once the browser process has been started.
        myie2 = Nothing
    End Sub

    ''' <summary>
    ''' Checking or unchecking s100 gives s101 to s106 the same state, so unchecking the parent
    ''' clears all six even if some were picked individually. Each child raises its own
    ''' CheckedChanged only when its value actually changes.
    ''' </summary>
    Private Sub s100_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s100.CheckedChanged
        If s100.Checked = True Then
            s101.Checked = True
            s102.Checked = True
            s103.Checked = True
            s104.Checked = True
            s105.Checked = True
            s106.Checked = True
        Else
            s101.Checked = False
            s102.Checked = False
            s103.Checked = False
            s104.Checked = False
            s105.Checked = False
            s106.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same master-checkbox rule for the s200 group, which has seven children, s201 to s207.
    ''' </summary>
    Private Sub s200_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s200.CheckedChanged
        If s200.Checked = True Then
            s201.Checked = True
            s202.Checked = True
            s203.Checked = True
            s204.Checked = True
            s205.Checked = True
            s206.Checked = True
            s207.Checked = True
        Else
            s201.Checked = False
            s202.Checked = False
            s203.Checked = False
            s204.Checked = False
            s205.Checked = False
            s206.Checked = False
            s207.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the s300 group, whose six children are s301 to s306.
    ''' </summary>
    Private Sub s300_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles s300.CheckedChanged
        If s300.Checked = True Then
            s301.Checked = True
            s302.Checked = True
            s303.Checked = True
            s304.Checked = True
            s305.Checked = True
            s306.Checked = True
        Else
            s301.Checked = False
            s302.Checked = False
            s303.Checked = False
            s304.Checked = False
            s305.Checked = False
            s306.Checked = False
        End If
    End Sub

End Class
