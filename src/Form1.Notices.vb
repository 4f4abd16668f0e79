' Handles the form's notice and race-menu buttons. Some show one "||"-separated section of the
' shared alllow text in ShowText1; others open server pages in WebBrowser1. Each page handler
' first trims mypcname, roomname and nickname to their first comma-separated item. It then builds
' a query string from session fields and appends it to softweb. Only the three free-text names are
' URL-encoded.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	Friend WithEvents zalvirio As System.Windows.Forms.Timer

	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' The control-array position of the clicked button chooses the action below.
		Dim Index As Short = Command2.GetIndex(eventSender)

		If alllow <> "" Then
			' For indexes 0 to 3 the section number matches the button index. For example, Index 2
			' shows the third "||" segment. If alllow has fewer segments, Split's array indexing
			' throws.
			If Index = 0 Then
				Command2(0).Enabled = False
				ShowText1.ShowTextWord(Split(alllow, "||")(0), "比赛规则")
				Command2(0).Enabled = True
			ElseIf Index = 1 Then
				Command2(0).Enabled = False
				ShowText1.ShowTextWord(Split(alllow, "||")(1), "比赛时间")
				Command2(0).Enabled = True
			ElseIf Index = 2 Then
				Command2(0).Enabled = False
				ShowText1.ShowTextWord(Split(alllow, "||")(2), "奖品设置")
				Command2(0).Enabled = True
			ElseIf Index = 3 Then
				Command2(0).Enabled = False
				ShowText1.ShowTextWord(Split(alllow, "||")(3), "参赛须知")
				Command2(0).Enabled = True
			ElseIf Index = 4 Then
				WebBrowser1.Visible = True
				Dim mv As String
				' The trimming changes the shared fields themselves, so a value like "A,B" stays
				' "A" for every later call.
				If InStr(mypcname, ",") > 0 Then
					mypcname = Split(mypcname, ",")(0)
				End If
				If InStr(roomname, ",") > 0 Then
					roomname = Split(roomname, ",")(0)
				End If
				If InStr(nickname, ",") > 0 Then
					nickname = Split(nickname, ",")(0)
				End If
				' Room number, roomer and the CCAR, CTRANS and run flags are inserted unencoded.
				' Only roomname, nickname and later mypcname pass through UrlEncode.
				mv = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
				WebBrowser1.Navigate(New System.Uri(softweb & "rbr/baomin.asp?" & mv & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
				' Navigation has already started when the modal Form2 opens, so it only appears
				' when no uid is set.
				If uid = "" Then
					Form2.ShowDialog()
				End If
			ElseIf Index = 5 Then
				' Indexes 5 and 6 show fixed text, and any other index does nothing.
				ShowText1.ShowTextWord("建设中....", "赛事列表")
			ElseIf Index = 6 Then
				ShowText1.ShowTextWord("建设中....", "我的赛事")
			End If
		End If
	End Sub

	Public Sub mvlist_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		WebBrowser1.Visible = True
		Dim mv As String

		If InStr(mypcname, ",") > 0 Then
			mypcname = Split(mypcname, ",")(0)
		End If
		If InStr(roomname, ",") > 0 Then
			roomname = Split(roomname, ",")(0)
		End If
		If InStr(nickname, ",") > 0 Then
			nickname = Split(nickname, ",")(0)
		End If
		WebBrowser1.BringToFront()

		' Builds the same query as index 4 of Command2_Click but targets mvlist.asp.
		mv = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun

		WebBrowser1.Navigate(New System.Uri(softweb & "rbr/mvlist.asp?" & mv & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
	End Sub

	Public Sub mymv_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		WebBrowser1.Visible = True
		WebBrowser1.BringToFront()
		Dim mv As String
		If InStr(mypcname, ",") > 0 Then
			mypcname = Split(mypcname, ",")(0)
		End If
		If InStr(roomname, ",") > 0 Then
			roomname = Split(roomname, ",")(0)
		End If
		If InStr(nickname, ",") > 0 Then
			nickname = Split(nickname, ",")(0)
		End If

		' Starts with "&" because rid is placed first in the URL below.
		mv = "&room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun

		WebBrowser1.Navigate(New System.Uri(softweb & "rbr/mymv.asp?rid=" & raceid & mv & "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
	End Sub

	Public Sub prizes_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' This handler has no empty-alllow check, so it relies on alllow already holding at least
		' three segments.
		ShowText1.ShowTextWord(Split(alllow, "||")(2), "奖品设置")
	End Sub

	Public Sub rules_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rules.Click
		If Timer8.Enabled = True Then
			Timer8.Enabled = False
		End If

		ShowText1.ShowTextWord(Split(alllow, "||")(0), "比赛规则")
	End Sub

	Public Sub fordesign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles fordesign.Click
		' Opening this text also enables the adminlogin control as a side effect.
		adminlogin.Enabled = True
		ShowText1.ShowTextWord("        关于作者BR本软件大厅部分由bbs.forum.example论坛会员racer2000独立设计制作，QQ10000000，author@mail.example，个人网站：http://www.author.example", "关于作者")
	End Sub

	Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
	End Sub
End Class
