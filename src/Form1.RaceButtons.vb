' Handles the main form's navigation buttons. Each click handler first hides whatever panels
' another view left on screen: the w, d and s controls, the j grid, the settings fields or the
' WebBrowser2 room view. It then either loads a server page into WebBrowser1 or lays out a local
' view. The handlers for b52, b72 and b82 build the same query string from shared form fields and
' differ only in the page they request. b62 lays out the server-picker images, and b72 can switch
' to the room view instead. The MouseDown and MouseMove pairs on b61, b71 and b81 hide the image
' under the pointer and show the others they list.
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Opens the server page in WebBrowser1, but only once uid is set. Otherwise it shows the Form2
	''' dialog and stops, so the user has to click again after signing in.
	''' </summary>
	Private Sub b52_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b52.Click
		Dim query As String
		' Button8 being visible is the marker that the w, d and s controls and both group boxes
		' are showing. They are all hidden together, and Button8 last, so the next handler skips
		' this block.
		If Button8.Visible = True Then
			w0.Visible = False
			w1.Visible = False
			w2.Visible = False
			d0.Visible = False
			d1.Visible = False
			d2.Visible = False
			d3.Visible = False
			GroupBox1.Visible = False
			GroupBox2.Visible = False
			sall.Visible = False
			s100.Visible = False
			s101.Visible = False
			s102.Visible = False
			s103.Visible = False
			s104.Visible = False
			s105.Visible = False
			s106.Visible = False
			s200.Visible = False
			s201.Visible = False
			s202.Visible = False
			s203.Visible = False
			s204.Visible = False
			s205.Visible = False
			s206.Visible = False
			s207.Visible = False
			s300.Visible = False
			s301.Visible = False
			s302.Visible = False
			s303.Visible = False
			s304.Visible = False
			s305.Visible = False
			s306.Visible = False
			s400.Visible = False
			s401.Visible = False
			s402.Visible = False
			s403.Visible = False
			s404.Visible = False
			s405.Visible = False
			s406.Visible = False
			s500.Visible = False
			s501.Visible = False
			s502.Visible = False
			s503.Visible = False
			s504.Visible = False
			s505.Visible = False
			s506.Visible = False
			s600.Visible = False
			s601.Visible = False
			s602.Visible = False
			s603.Visible = False
			s604.Visible = False
			s605.Visible = False
			s606.Visible = False
			s700.Visible = False
			s701.Visible = False
			s702.Visible = False
			s703.Visible = False
			s704.Visible = False
			s705.Visible = False
			s706.Visible = False
			s707.Visible = False
			s708.Visible = False
			s709.Visible = False
			s710.Visible = False
			s711.Visible = False
			s712.Visible = False
			s713.Visible = False
			s714.Visible = False
			s715.Visible = False
			s716.Visible = False
			s717.Visible = False
			s718.Visible = False
			s719.Visible = False
			Button8.Visible = False
		End If
		Button7.Visible = False
		Label17.Visible = False
		Label14.Visible = False
		TextBox2.Visible = False
		Label15.Visible = False
		TextBox5.Visible = False
		Button7.Visible = False
		' Timer8 is stopped before the view changes, so nothing it does can redraw the old view
		' over the browser.
		If Timer8.Enabled = True Then
			Timer8.Enabled = False
		End If
		' When uid is empty, the dialog is modal and no navigation happens in this call, even if
		' the dialog sets uid.
		If uid = "" Then
			Form2.ShowDialog()
		Else
			WebBrowser1.Visible = True
			WebBrowser1.BringToFront()
			' These shared fields are cut back in place to their first comma-separated part. For
			' example, "Tom,PC2" becomes "Tom", and that value stays in effect for every later
			' handler that reads the field. A value with no comma is left as it is.
			If InStr(mypcname, ",") > 0 Then
				mypcname = Split(mypcname, ",")(0)
			End If
			If InStr(roomname, ",") > 0 Then
				roomname = Split(roomname, ",")(0)
			End If
			If InStr(nickname, ",") > 0 Then
				nickname = Split(nickname, ",")(0)
			End If
			' The names are URL-encoded. "rbr/baomin.asp?" is appended to softweb with
			' no separator in between. New System.Uri throws a UriFormatException if the joined
			' text is not an absolute URI.
			query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
			' mypcname is added after the shared query. b72 and b82 use the same pattern with a
			' different page name.
			WebBrowser1.Navigate(New System.Uri(softweb & "rbr/baomin.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
		End If
	End Sub
	
	Private Sub b61_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b61.MouseDown
		
		' Pressing the image makes it visible again, undoing the hide done by its MouseMove
		' handler.
		b61.Visible = True
		
	End Sub
	
	Private Sub b61_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b61.MouseMove
		' Moving over b61 hides it and brings back b21, b31, b41, b71 and b81. While it is hidden
		' it gets no more mouse events, until another handler or b72 shows it again.
		b61.Visible = False
		If b21.Visible = False Then
			b21.Visible = True
		End If
		If b31.Visible = False Then
			b31.Visible = True
		End If
		If b41.Visible = False Then
			b41.Visible = True
		End If
		If b71.Visible = False Then
			b71.Visible = True
		End If
		If b81.Visible = False Then
			b81.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Switches to the local server-picker view. It needs a game path and a nickname; when either
	''' is missing it opens the matching setup dialog instead.
	''' </summary>
	Private Sub b62_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b62.Click
		' The list timer and its counter are reset first, so a running list refresh cannot repaint
		' over the new view.
		slistmus = 0
		Timerlist.Enabled = False
		' The banner in WebBrowser3 is reloaded on every click, even when the path check below
		' ends the handler.
		WebBrowser3.Navigate(New System.Uri(softweb & "/rbr/banner.asp"))
		If Button8.Visible = True Then
			w0.Visible = False
			w1.Visible = False
			w2.Visible = False
			d0.Visible = False
			d1.Visible = False
			d2.Visible = False
			d3.Visible = False
			GroupBox1.Visible = False
			GroupBox2.Visible = False
			sall.Visible = False
			s100.Visible = False
			s101.Visible = False
			s102.Visible = False
			s103.Visible = False
			s104.Visible = False
			s105.Visible = False
			s106.Visible = False
			s200.Visible = False
			s201.Visible = False
			s202.Visible = False
			s203.Visible = False
			s204.Visible = False
			s205.Visible = False
			s206.Visible = False
			s207.Visible = False
			s300.Visible = False
			s301.Visible = False
			s302.Visible = False
			s303.Visible = False
			s304.Visible = False
			s305.Visible = False
			s306.Visible = False
			s400.Visible = False
			s401.Visible = False
			s402.Visible = False
			s403.Visible = False
			s404.Visible = False
			s405.Visible = False
			s406.Visible = False
			s500.Visible = False
			s501.Visible = False
			s502.Visible = False
			s503.Visible = False
			s504.Visible = False
			s505.Visible = False
			s506.Visible = False
			s600.Visible = False
			s601.Visible = False
			s602.Visible = False
			s603.Visible = False
			s604.Visible = False
			s605.Visible = False
			s606.Visible = False
			s700.Visible = False
			s701.Visible = False
			s702.Visible = False
			s703.Visible = False
			s704.Visible = False
			s705.Visible = False
			s706.Visible = False
			s707.Visible = False
			s708.Visible = False
			s709.Visible = False
			s710.Visible = False
			s711.Visible = False
			s712.Visible = False
			s713.Visible = False
			s714.Visible = False
			s715.Visible = False
			s716.Visible = False
			s717.Visible = False
			s718.Visible = False
			s719.Visible = False
			Button8.Visible = False
		End If
		If Timer8.Enabled = True Then
			Timer8.Enabled = False
		End If
		Button7.Visible = False
		Label17.Visible = False
		Label14.Visible = False
		TextBox2.Visible = False
		Label15.Visible = False
		TextBox5.Visible = False
		Button7.Visible = False
		' With no game path, the user is told to set one (the message is in Chinese), and the
		' folder-picker menu handler is called directly. Exit Sub then skips the nickname check
		' and the whole layout, so the view only appears on a later click.
		If GPATH = "" Then
			MsgBox("请设置RBR游戏路径，在稍后出现的对话框里找到【RBR游戏主文件夹】点打开即可保存游戏路径...", MsgBoxStyle.OkOnly, "路径错误 ...")
			FindgamewhereToolStripMenuItem_Click(FindgamewhereToolStripMenuItem, New System.EventArgs())
			Exit Sub
		End If
		If nickname = "" Then
			Form2.ShowDialog()
		Else
			' ComboBox1 and rbrver are set to the same label so that the visible selection and the
			' stored version match.
			Count = 0
			ComboBox1.Text = "RBRnet 3.0 Server"
			rbrver = "RBRnet 3.0 Server"
			' pagego being visible means the j grid and its paging controls are showing, so they
			' are all hidden at once.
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
			' WebBrowser2 being visible means the room view is up. Its progress bar, picture,
			' labels and buttons are hidden with it.
			If WebBrowser2.Visible = True Then
				WebBrowser2.Visible = False
				ProgressBar1.Visible = False
				PictureBox7.Visible = False
				Label24.Visible = False
				Label23.Visible = False
				Button2.Visible = False
				Button3.Visible = False
				Button4.Visible = False
				Button6.Visible = False
				Button5.Visible = False
			End If
			WebBrowser1.Visible = False
			image4.Visible = True
			PictureBox1.Visible = True
			PictureBox2.Visible = True
			PictureBox2.Enabled = True
			PictureBox3.Visible = True
			PictureBox3.Enabled = True
			Label11.Visible = True
			Label12.Visible = True
			' All six picture boxes share one left edge, 30 pixels right of image4. PictureBox4, 5
			' and 6 only get positions here; they are not made visible.
			PictureBox1.Left = image4.Left + 30
			PictureBox2.Left = image4.Left + 30
			PictureBox3.Left = image4.Left + 30
			PictureBox4.Left = image4.Left + 30
			PictureBox5.Left = image4.Left + 30
			PictureBox6.Left = image4.Left + 30
			Label11.Left = PictureBox1.Left
			Label12.Left = PictureBox2.Left
			' The tops are chained, so each one must be set after the one it depends on. For
			' example, with Image2.Height 100 and picture heights of 50: PictureBox1.Top is 130
			' and Label11.Top is 182. PictureBox2.Top is 197, Label12.Top is 249 and
			' PictureBox3.Top is 292. PictureBox4, 5 and 6 copy the tops of PictureBox1, 2 and 3.
			PictureBox1.Top = Image2.Height + 30
			PictureBox4.Top = PictureBox1.Top
			Label11.Left = PictureBox1.Left
			Label11.Top = PictureBox1.Top + PictureBox1.Height + 2
			PictureBox2.Top = Label11.Top + 15
			PictureBox5.Top = PictureBox2.Top
			Label12.Left = PictureBox2.Left
			Label12.Top = PictureBox2.Top + PictureBox2.Height + 2
			PictureBox3.Top = Label12.Top + 43
			PictureBox6.Top = PictureBox3.Top
			Label11.ForeColor = System.Drawing.Color.White
			Label12.ForeColor = System.Drawing.Color.White
			' CheckBox1 being visible marks the settings panel. All of its fields are hidden so
			' they do not sit on top of the picker images.
			If CheckBox1.Visible = True Then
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
				ListBox1.Visible = False
				CheckBox2.Visible = False
				CheckBox3.Visible = False
			End If
		End If
	End Sub
	
	Private Sub b71_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b71.MouseDown
		' Restores b71 when pressed, matching the b61 and b81 handlers.
		b71.Visible = True
	End Sub
	
	Private Sub b71_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b71.MouseMove
		' Hides b71 and shows b21, b31, b41, b61 and b81, so the hover effect moves to this image.
		b71.Visible = False
		If b21.Visible = False Then
			b21.Visible = True
		End If
		If b31.Visible = False Then
			b31.Visible = True
		End If
		If b41.Visible = False Then
			b41.Visible = True
		End If
		If b61.Visible = False Then
			b61.Visible = True
		End If
		If b81.Visible = False Then
			b81.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Either shows the local room view in WebBrowser2, or loads the race page into WebBrowser1,
	''' depending on roomid and which browser is showing.
	''' </summary>
	Private Sub b72_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b72.Click
		Dim query As String
		' Timer8, the list timer and the progress bar are all stopped or hidden before either
		' branch runs.
		Timer8.Enabled = False
		ProgressBar1.Visible = False
		Timerlist.Enabled = False
		If Button8.Visible = True Then
			w0.Visible = False
			w1.Visible = False
			w2.Visible = False
			d0.Visible = False
			d1.Visible = False
			d2.Visible = False
			d3.Visible = False
			GroupBox1.Visible = False
			GroupBox2.Visible = False
			sall.Visible = False
			s100.Visible = False
			s101.Visible = False
			s102.Visible = False
			s103.Visible = False
			s104.Visible = False
			s105.Visible = False
			s106.Visible = False
			s200.Visible = False
			s201.Visible = False
			s202.Visible = False
			s203.Visible = False
			s204.Visible = False
			s205.Visible = False
			s206.Visible = False
			s207.Visible = False
			s300.Visible = False
			s301.Visible = False
			s302.Visible = False
			s303.Visible = False
			s304.Visible = False
			s305.Visible = False
			s306.Visible = False
			s400.Visible = False
			s401.Visible = False
			s402.Visible = False
			s403.Visible = False
			s404.Visible = False
			s405.Visible = False
			s406.Visible = False
			s500.Visible = False
			s501.Visible = False
			s502.Visible = False
			s503.Visible = False
			s504.Visible = False
			s505.Visible = False
			s506.Visible = False
			s600.Visible = False
			s601.Visible = False
			s602.Visible = False
			s603.Visible = False
			s604.Visible = False
			s605.Visible = False
			s606.Visible = False
			s700.Visible = False
			s701.Visible = False
			s702.Visible = False
			s703.Visible = False
			s704.Visible = False
			s705.Visible = False
			s706.Visible = False
			s707.Visible = False
			s708.Visible = False
			s709.Visible = False
			s710.Visible = False
			s711.Visible = False
			s712.Visible = False
			s713.Visible = False
			s714.Visible = False
			s715.Visible = False
			s716.Visible = False
			s717.Visible = False
			s718.Visible = False
			s719.Visible = False
			Button8.Visible = False
		End If
		If Timer8.Enabled = True Then
			Timer8.Enabled = False
		End If
		Button7.Visible = False
		Label17.Visible = False
		Label14.Visible = False
		TextBox2.Visible = False
		Label15.Visible = False
		TextBox5.Visible = False
		Button7.Visible = False
		' b61 is forced visible, so its hidden hover state never carries into the next view.
		b61.Visible = True
		' And binds tighter than Or, so this reads as: roomid is not empty, and either WebBrowser2
		' is hidden or WebBrowser1 is shown. For example, when in a room with WebBrowser2 already
		' up and WebBrowser1 hidden, both inner tests fail and the Else branch loads the race
		' page. An empty roomid always goes to the Else branch.
		If roomid <> "" And WebBrowser2.Visible = False Or roomid <> "" And WebBrowser1.Visible = True Then
			' Timer7 is started only if it is not already running, so repeated clicks leave it in
			' the same state.
			If Timer7.Enabled = False Then
				Timer7.Enabled = True
			End If
			Label11.Visible = False
			Label1(7).Visible = False
			PictureBox1.Visible = False
			PictureBox2.Visible = False
			PictureBox3.Visible = False
			PictureBox4.Visible = False
			PictureBox5.Visible = False
			PictureBox6.Visible = False
			WebBrowser1.Visible = False
			image4.Visible = False
			' PictureBox7 takes over image4's position, since image4 is hidden just above.
			PictureBox7.Visible = True
			PictureBox7.Top = image4.Top
			PictureBox7.Left = image4.Left
			Label24.Visible = True
			Label23.Visible = True
			WebBrowser2.Visible = True
			Button2.Visible = True
			Button3.Visible = False
			Button4.Visible = True
			Button6.Visible = False
			Button5.Visible = False
			Button4.Enabled = True
			' Button6 is shown only when iamser is True; Button3 and Button5 stay hidden in every
			' case.
			If iamser = True Then
				Button6.Visible = True
			End If
			' The room view uses fixed pixel positions. The five buttons share top 653 with lefts
			' 126 apart: 189, 315, 441, 567 and 693.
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
			' The j grid and its paging controls are hidden every time, whether or not they were
			' showing.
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
			listpage.Visible = False
			pagego.Visible = False
			Label12.Visible = False
			' The settings fields are hidden here, together with PictureBox2, PictureBox5 and
			' Label12. The layout in b62 shows those three, so this branch clears them as well.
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
		Else
			' Same browser path as the b52 handler, but it requests the race page and has no uid
			' check.
			WebBrowser1.Visible = True
			WebBrowser1.BringToFront()
			If InStr(mypcname, ",") > 0 Then
				mypcname = Split(mypcname, ",")(0)
			End If
			If InStr(roomname, ",") > 0 Then
				roomname = Split(roomname, ",")(0)
			End If
			If InStr(nickname, ",") > 0 Then
				nickname = Split(nickname, ",")(0)
			End If
			query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
			WebBrowser1.Navigate(New System.Uri(softweb & "rbr/myrace.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
		End If
	End Sub
	
	Private Sub b81_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b81.MouseDown
		' Restores b81 when pressed, like the other MouseDown handlers.
		b81.Visible = True
	End Sub
	
	Private Sub b81_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b81.MouseMove
		' Hides b81 and shows b21, b31, b41, b61 and b71.
		b81.Visible = False
		If b21.Visible = False Then
			b21.Visible = True
		End If
		If b31.Visible = False Then
			b31.Visible = True
		End If
		If b41.Visible = False Then
			b41.Visible = True
		End If
		If b61.Visible = False Then
			b61.Visible = True
		End If
		If b71.Visible = False Then
			b71.Visible = True
		End If
	End Sub
	''' <summary>
	''' Handles both b82 and the updatesoft item, so both load the download page. It does no uid,
	''' nickname or path check, so it navigates in every case.
	''' </summary>
	Private Sub b82_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b82.Click, updatesoft.Click
		Dim query As String
		If Button8.Visible = True Then
			w0.Visible = False
			w1.Visible = False
			w2.Visible = False
			d0.Visible = False
			d1.Visible = False
			d2.Visible = False
			d3.Visible = False
			GroupBox1.Visible = False
			GroupBox2.Visible = False
			sall.Visible = False
			s100.Visible = False
			s101.Visible = False
			s102.Visible = False
			s103.Visible = False
			s104.Visible = False
			s105.Visible = False
			s106.Visible = False
			s200.Visible = False
			s201.Visible = False
			s202.Visible = False
			s203.Visible = False
			s204.Visible = False
			s205.Visible = False
			s206.Visible = False
			s207.Visible = False
			s300.Visible = False
			s301.Visible = False
			s302.Visible = False
			s303.Visible = False
			s304.Visible = False
			s305.Visible = False
			s306.Visible = False
			s400.Visible = False
			s401.Visible = False
			s402.Visible = False
			s403.Visible = False
			s404.Visible = False
			s405.Visible = False
			s406.Visible = False
			s500.Visible = False
			s501.Visible = False
			s502.Visible = False
			s503.Visible = False
			s504.Visible = False
			s505.Visible = False
			s506.Visible = False
			s600.Visible = False
			s601.Visible = False
			s602.Visible = False
			s603.Visible = False
			s604.Visible = False
			s605.Visible = False
			s606.Visible = False
			s700.Visible = False
			s701.Visible = False
			s702.Visible = False
			s703.Visible = False
			s704.Visible = False
			s705.Visible = False
			s706.Visible = False
			s707.Visible = False
			s708.Visible = False
			s709.Visible = False
			s710.Visible = False
			s711.Visible = False
			s712.Visible = False
			s713.Visible = False
			s714.Visible = False
			s715.Visible = False
			s716.Visible = False
			s717.Visible = False
			s718.Visible = False
			s719.Visible = False
			Button8.Visible = False
		End If
		Button7.Visible = False
		Label17.Visible = False
		Label14.Visible = False
		TextBox2.Visible = False
		Label15.Visible = False
		TextBox5.Visible = False
		Button7.Visible = False
		If Timer8.Enabled = True Then
			Timer8.Enabled = False
		End If
		' b81 is made visible again, undoing any hover hide before the browser is brought forward.
		b81.Visible = True
		WebBrowser1.Visible = True
		WebBrowser1.BringToFront()
		If InStr(mypcname, ",") > 0 Then
			mypcname = Split(mypcname, ",")(0)
		End If
		If InStr(roomname, ",") > 0 Then
			roomname = Split(roomname, ",")(0)
		End If
		If InStr(nickname, ",") > 0 Then
			nickname = Split(nickname, ",")(0)
		End If
		query = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
		' Only the page name differs from the b52 and b72 requests; the shared fields are first
		' trimmed by the same comma rule.
		WebBrowser1.Navigate(New System.Uri(softweb & "rbr/download.asp?" & query & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
	End Sub
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
	End Sub
End Class
