' Manages the main lobby window: it keeps the window alive and sized, handles its menu and picture
' clicks, and controls shutdown. Closing by the user only minimizes the form, so the program
' really exits only through quit_Click, which saves settings and then ends. homepage_Click resets
' the visible panel and loads the lobby page, passing the form's current room, car and player
' fields in the query string.
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label

    Private Sub Form1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close is turned into a minimize; other close reasons proceed normally.
        If eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            eventArgs.Cancel = True
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        End If
    End Sub
    Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Sizes are worked out in twips and converted to pixels. Below 15320 by 10950 twips the
        ' form is enlarged, and that change raises Resize again.
        If Me.WindowState <> System.Windows.Forms.FormWindowState.Minimized Then
            Me.Command1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 120)
            Me.Command1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 600)
            Me.Image1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 100)
            Me.Image1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 860)
            If VB6.PixelsToTwipsX(Me.Width) < 15320 Then Me.Width = VB6.TwipsToPixelsX(15320)
            If VB6.PixelsToTwipsY(Me.Height) < 10950 Then Me.Height = VB6.TwipsToPixelsY(10950)
            ' The browser stretches with the form only while its Top sits at 2765 twips; in any
            ' other position it keeps a fixed 12625 by 7775 twip size.
            If Me.WebBrowser1.Top = CInt(VB6.TwipsToPixelsY(2765)) Then
                Me.WebBrowser1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 2725)
                Me.WebBrowser1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 3225)
            Else
                Me.WebBrowser1.Width = VB6.TwipsToPixelsX(12625)
                Me.WebBrowser1.Height = VB6.TwipsToPixelsY(7775)
            End If
        End If
    End Sub
    Public Sub forsoft_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles forsoft.Click
        ShowText1.ShowTextWord("DK LOBBY v" & SoftVer1 & " 大厅部分版权全部属于 tortatec 个人所有，任何单位或者个人将本软件用于商业用途必须经版权所有人允许，否则追究法律责任。", "关于软件")
    End Sub
    ''' <summary>
    ''' Moving over Image1 makes the six controls visible again, and only changes those that are
    ''' hidden.
    ''' </summary>
    Private Sub Image1_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Image1.MouseMove
        If b21.Visible = False Then b21.Visible = True

        If b31.Visible = False Then b31.Visible = True

        If b41.Visible = False Then b41.Visible = True

        If b61.Visible = False Then b61.Visible = True

        If b71.Visible = False Then b71.Visible = True

        If b81.Visible = False Then b81.Visible = True

    End Sub
    Private Sub Image2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image2.Click
        ' WScript.Shell is created late-bound, so run is resolved at runtime and a missing COM
        ' object fails only when clicked.
        Dim w As Object = Microsoft.VisualBasic.CreateObject("WScript.Shell")
        w.run("iexplore.exe http://www.lobbyforum.example/forum.php?mod=forumdisplay&fid=72")
        w = Nothing
    End Sub
    Public Sub readme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles readme.Click
        Dim w As Object = Microsoft.VisualBasic.CreateObject("WScript.Shell")
        ' The readme path is appended to softweb with its own leading slash.
        w.run("iexplore.exe " & Me.softweb & "/rbr/readme.asp")
        w = Nothing
    End Sub
    Public Sub quit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles quit.Click
        Dim inipath = My.Application.Info.DirectoryPath & "\RBRnet.ini"
        Dim inifile = FreeFile()
        ' The whole ini file is read into strline, one line at a time, each line ending in vbCrLf.
        FileOpen(inifile, inipath, OpenMode.Input)
        Dim strline As String
        Dim iniline As String
        While Not (EOF(inifile))
            iniline = LineInput(inifile)
            strline += iniline + vbCrLf
        End While
        FileClose(inifile)
        ' CCAR= is checked before CAR=, because CAR= also matches inside CCAR=. For the line
        ' "CCAR=abc", splitting on "CCAR=" leaves "abc" plus the following lines, and splitting
        ' that on vbCrLf keeps "abc". The transmission value is read only when a car key was
        ' found.
        If InStr(strline, "CCAR=") > 0 Then
            Me.CCAR = Split(Split(strline, "CCAR=")(1), vbCrLf)(0)
            If InStr(strline, "CTRANS=") > 0 Then
                Me.CTRANS = Split(Split(strline, "CTRANS=")(1), vbCrLf)(0)
            End If
        Else
            If InStr(strline, "CAR=") > 0 Then
                Me.CCAR = Split(Split(strline, "CAR=")(1), vbCrLf)(0)
                If InStr(strline, "TRANS=") > 0 Then
                    Me.CTRANS = Split(Split(strline, "TRANS=")(1), vbCrLf)(0)
                End If
            End If
        End If
        Dim mystr = My.Application.Info.DirectoryPath & "\config.txt"
        Dim Myline As String
        Dim mfile As Integer
        mfile = FreeFile()
        ' Each setting is written as a name:value line. Output mode replaces any earlier
        ' config.txt.
        Myline = "softweb:" & softweb & vbCrLf & "uid:" & uid & vbCrLf & "rbrpass:" & rbrpass & vbCrLf & "dedpass:" & dedpass & vbCrLf & "nickname:" & nickname & vbCrLf & "pcport:" & pcport & vbCrLf & "roomname:" & roomname & vbCrLf & _
        "rbrver:" & rbrver & vbCrLf & "myip:" & myip & vbCrLf & "vol:" & vol & vbCrLf & "GPATH:" & GPATH & vbCrLf & "CCAR:" & CCAR & vbCrLf & "CTRANS:" & CTRANS & vbCrLf & "mypcip:" & mypcip
        FileOpen(mfile, mystr, OpenMode.Output)
        PrintLine(mfile, Myline)
        FileClose(mfile)
        End
    End Sub
    Public Sub homepage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles homepage.Click
        ' Stopping Timer8 and hiding the other panel controls leaves the browser as the only
        ' visible content.
        If Me.Timer8.Enabled Then Me.Timer8.Enabled = False
        Me.Button7.Visible = False
        Me.Label17.Visible = False
        Me.Label14.Visible = False
        Me.TextBox2.Visible = False
        Me.Label15.Visible = False
        Me.TextBox5.Visible = False
        Me.Button7.Visible = False
        If Me.image4.Visible Then
            Me.image4.Visible = False
            Me.PictureBox1.Visible = False
            Me.PictureBox2.Visible = False
            Me.PictureBox3.Visible = False
            Me.PictureBox4.Visible = False
            Me.PictureBox5.Visible = False
            Me.PictureBox6.Visible = False
        End If
        Me.WebBrowser1.Visible = True
        Me.WebBrowser1.BringToFront()
        ' Only the text before the first comma is kept, so a stored "name,extra" becomes "name".
        If InStr(Me.mypcname, ",") > 0 Then
            Me.mypcname = Split(Me.mypcname, ",")(0)
        End If
        If InStr(Me.roomname, ",") > 0 Then
            Me.roomname = Split(Me.roomname, ",")(0)
        End If
        If InStr(Me.nickname, ",") > 0 Then
            Me.nickname = Split(Me.nickname, ",")(0)
        End If
        ' Room name, nickname and PC name are URL-encoded. CCAR, CTRANS and the numeric and flag
        ' fields are inserted as they are.
        Dim sdata As String = "room=" & Me.roomnumber & "&roomer=" & Me.roomer & "&roomname=" & Net.WebUtility.UrlEncode(Me.roomname) & "&CCAR=" & CCAR & "&CTRANS=" & CTRANS & "&nickname=" & _
        Net.WebUtility.UrlEncode(Me.nickname) & "&rbrisrun=" & Me.rbrisrun & "&rbrnetisrun=" & Me.rbrnetisrun
        ' Appending the current time as a123 makes the URL differ on each click.
        Me.WebBrowser1.Navigate(New Uri(Me.softweb & "rbr/default.asp?" & sdata & "&mypcname=" & Net.WebUtility.UrlEncode(Me.mypcname) & "&a123=" & Now))
    End Sub
End Class
