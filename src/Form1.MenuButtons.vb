' Handles the form's menu buttons, each of which opens a web page in the embedded WebBrowser1 or,
' for one button, in the system's default browser. The b?1 controls take part in a hover scheme: a
' MouseMove hides the control under the pointer and shows the others again, and MouseDown or a
' click shows it again. Before navigating, each click handler closes an on-form panel of controls
' and stops Timer8. It then cuts the shared mypcname, roomname and nickname fields at their first
' comma and passes them with the room and session fields as query parameters to a page under
' softweb. Option Strict Off lets the numeric or Object fields join the query string without
' explicit conversion.
Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Opens the admin login page inside WebBrowser1. Unlike the menu handlers below, it leaves the
	''' controls panel, the input controls and Timer8 as they are.
	''' </summary>
	Sub adminlogin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles adminlogin.Click
        WebBrowser1.Visible = True
        ' InStr returns 0 when there is no comma, so the value is cut only when a comma exists.
        ' Split(...)(0) keeps only the text before the first comma, so "Alpha,Beta" becomes
        ' "Alpha". The shared field itself is overwritten, so later handlers and any other code
        ' reading it see the shortened value.
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        Dim tmpvar As String
        ' roomname, nickname and mypcname are URL-encoded, so an &, = or # inside them stays part
        ' of the value when the page splits the query.
        tmpvar = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
        ' New Uri(string) throws UriFormatException unless softweb plus the path forms an absolute
        ' URI. softweb is joined directly to "rbr/...", so it must end with a slash. mypcname is
        ' appended after tmpvar, so it is always the last query parameter.
        WebBrowser1.BringToFront()
        WebBrowser1.Navigate(New Uri(softweb + "rbr/adminlogin.asp?" & tmpvar + "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub


    ''' <summary>
    ''' Shows b11 again when pressed, undoing the hide from the MouseMove handler below.
    ''' </summary>
    Private Sub b11_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b11.MouseDown
        b11.Visible = True
    End Sub

    ''' <summary>
    ''' Moving over b11 hides it and shows b21, b31, b41, b61, b71 and b81. This clears the hidden
    ''' state that any earlier hover left on those controls. b51 is not in this list.
    ''' </summary>
    Private Sub b11_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b11.MouseMove
        b11.Visible = False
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
        If b81.Visible = False Then
            b81.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens menu page 1 in WebBrowser1. It follows the same sequence as b32_Click and b42_Click:
    ''' close the panel, hide the input controls, stop Timer8, show the hovered control again, trim
    ''' the fields, then navigate.
    ''' </summary>
    Private Sub b12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b12.Click
        ' Button8's visibility marks the panel as open. The w, d and s controls, both group boxes
        ' and sall are hidden only while it is visible. Button8 is hidden last, so a second click
        ' skips this block until other code shows Button8 again.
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
        ' Hides Button7, the three labels and the two text boxes whether or not the panel was
        ' open.
        Button7.Visible = False
        Label17.Visible = False
        Label14.Visible = False
        TextBox2.Visible = False
        Label15.Visible = False
        TextBox5.Visible = False
        Button7.Visible = False
        ' Timer8 is stopped so it does not keep running behind the web page. The handler never
        ' restarts it.
        If Timer8.Enabled = True Then Timer8.Enabled = False
        ' MouseMove may have hidden b11, so it is shown again before the page opens.
        b11.Visible = True
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        ' WebBrowser1 is made visible here, and BringToFront below puts it above the other
        ' controls on the form.
        WebBrowser1.Visible = True
        Dim tmpvar As String
        tmpvar = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
        WebBrowser1.BringToFront()
        ' With roomnumber 5 and nickname "Ace Driver", the address becomes softweb &
        ' "rbr/default.asp?menu=1&room=5&roomer=…&nickname=Ace+Driver…&mypcname=…".
        ' WebUtility.UrlEncode turns the space into "+". The menu value is the only part that
        ' differs from the other menu handlers.
        WebBrowser1.Navigate(New Uri(softweb + "rbr/default.asp?menu=1&" & tmpvar + "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub

    ''' <summary>
    ''' Shows b21 again when pressed, undoing the hover hide.
    ''' </summary>
    Private Sub b21_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b21.MouseDown
        b21.Visible = True
    End Sub

    ''' <summary>
    ''' Hides b21 and shows b31, b41, b61, b71 and b81. b11 is not in this set, so a b11 hidden by
    ''' an earlier hover stays hidden after this move.
    ''' </summary>
    Private Sub b21_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b21.MouseMove
        b21.Visible = False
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
        If b81.Visible = False Then
            b81.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Handles clicks on both b22 and b21. Unlike the other menu handlers, it opens its page
    ''' outside the form, so WebBrowser1 is neither shown nor navigated.
    ''' </summary>
    Private Sub b22_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b22.Click, b21.Click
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
        If Timer8.Enabled = True Then Timer8.Enabled = False
        Button7.Visible = False
        Label17.Visible = False
        Label14.Visible = False
        TextBox2.Visible = False
        Label15.Visible = False
        TextBox5.Visible = False
        Button7.Visible = False
        ' After the same panel close and Timer8 stop as the other handlers, b21 is shown again
        ' because the pointer's MouseMove may have hidden it.
        b21.Visible = True
        Dim httpurl As Object
        ' The address is fixed rather than built from softweb. It carries none of the room,
        ' nickname or machine fields, so the trimming step used elsewhere is not needed here.
        httpurl = "http://www.rally-club.example/rbr/gobbs.asp?comeform=soft"
        ' ShellExecute with the "open" verb passes the address to the shell, which opens it in the
        ' default browser. The last argument, 1, is the Win32 show-normal window flag. The form
        ' handle is passed as the owner window.
        ShellExecute(Me.Handle.ToInt32, "open", httpurl, Nothing, Nothing, 1)
        httpurl = Nothing
    End Sub

    Private Sub b31_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b31.MouseDown
        b31.Visible = True
    End Sub

    Private Sub b31_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b31.MouseMove
        b31.Visible = False
        If b21.Visible = False Then
            b21.Visible = True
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
        If b81.Visible = False Then
            b81.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Handles clicks on both b32 and b31 and opens menu page 3 in WebBrowser1. Here WebBrowser1 is
    ''' shown and brought to the front before the fields are trimmed, but the order does not change
    ''' the result because navigation comes last.
    ''' </summary>
    Private Sub b32_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b32.Click, b31.Click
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
        If Timer8.Enabled = True Then Timer8.Enabled = False
        b31.Visible = True
        WebBrowser1.Visible = True
        WebBrowser1.BringToFront()
        ' The fields are trimmed before UrlEncode runs, so no encoded comma ever reaches the page.
        If InStr(mypcname, ",") > 0 Then
            mypcname = Split(mypcname, ",")(0)
        End If
        If InStr(roomname, ",") > 0 Then
            roomname = Split(roomname, ",")(0)
        End If
        If InStr(nickname, ",") > 0 Then
            nickname = Split(nickname, ",")(0)
        End If
        Dim tmpvar As String
        tmpvar = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun
        ' Uses the same query as b12_Click. Only menu=3 differs.
        WebBrowser1.Navigate(New Uri(softweb + "rbr/default.asp?menu=3&" & tmpvar + "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub

    ''' <summary>
    ''' Shows b41 again when pressed, undoing the hover hide.
    ''' </summary>
    Private Sub b41_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b41.MouseDown
        b41.Visible = True
    End Sub

    ''' <summary>
    ''' Hides b41 and shows b21, b31, b61, b71 and b81.
    ''' </summary>
    Private Sub b41_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b41.MouseMove
        b41.Visible = False
        If b21.Visible = False Then
            b21.Visible = True
        End If
        If b31.Visible = False Then
            b31.Visible = True
        End If
        If b61.Visible = False Then
            b61.Visible = True
        End If
        If b71.Visible = False Then
            b71.Visible = True
        End If
        If b81.Visible = False Then
            b81.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Opens menu page 4. Only b42.Click is wired here, so a click on b41 itself does not open this
    ''' page from this file.
    ''' </summary>
    Private Sub b42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles b42.Click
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
        If Timer8.Enabled = True Then Timer8.Enabled = False
        b41.Visible = True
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
        Dim tmpvar As String
        ' This is the only query in the file that adds mcode. It is appended after rbrnetisrun and
        ' before mypcname, so the page receives one more parameter than the menu 1 and 3 pages.
        tmpvar = "room=" & roomnumber & "&roomer=" & roomer & "&roomname=" & Net.WebUtility.UrlEncode(roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & Net.WebUtility.UrlEncode(nickname) & "&rbrisrun=" & rbrisrun & "&rbrnetisrun=" & rbrnetisrun & "&mcode=" & mcode
        WebBrowser1.Navigate(New Uri(softweb + "rbr/default.asp?menu=4&" & tmpvar + "&mypcname=" & Net.WebUtility.UrlEncode(mypcname)))
    End Sub

    ''' <summary>
    ''' The b51 MouseDown and MouseMove handlers have empty bodies, so pressing or moving over b51
    ''' changes no visibility. No MouseMove handler in this file shows b51.
    ''' </summary>
    Private Sub b51_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b51.MouseDown
    End Sub

    Private Sub b51_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles b51.MouseMove
    End Sub
End Class
