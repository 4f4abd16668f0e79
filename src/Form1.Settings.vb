Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The end of the start: Form1_Load switches Timer1 on, and its one tick takes the Command1
    ''' cover away and enables the menus.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switching the timer off first makes this a one-shot tick, so Command1 is hidden and the
        ' menus are enabled once rather than on every interval.
        Timer1.Enabled = False
        Command1.Visible = False
        mainmenu.Enabled = True
        homepage.Enabled = True
        RunmeToolStripMenuItem.Enabled = True
        help.Enabled = True
    End Sub

    Private Sub inputuid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inputuid.Click
        ' ShowDialog blocks here until Form2 closes, so this handler returns only after that
        ' dialog ends.
        Form2.ShowDialog()
    End Sub

    ''' <summary>
    ''' The lobby's picture buttons: PictureBox1/4 the room list, PictureBox2/5 the room settings,
    ''' PictureBox3/6 the dedicated server's tracks. Button8_Click calls it with a plain EventArgs.
    ''' </summary>
    Private Sub PictureButtons_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseDown, PictureBox2.MouseDown, PictureBox3.MouseDown, PictureBox4.MouseDown, PictureBox5.MouseDown, PictureBox6.MouseDown
        Dim settings() As Control = {Label13, Label14, Label15, Label16, Label17, Label18, Label19, Label20, Label21, Label22, TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, CheckBox1, CheckBox2, CheckBox3, ComboBox1, ListBox1, Button1}
        Dim tracks() As Control = {GroupBox1, GroupBox2, w0, w1, w2, d0, d1, d2, d3, sall, Button8}
        Dim pictures() As Control = {PictureBox1, PictureBox2, PictureBox3, PictureBox4, PictureBox5, PictureBox6, Label11}
        ' Only the room-list branch enables Timer8 again, so it runs only while that page is
        ' shown.
        Timer8.Enabled = False
        Button7.Visible = False
        For Each c As Control In Me.Controls
            ' Like "s###" matches s plus three digits, such as s401 or s719, but not sall.
            ' Me.Controls holds only the form's direct children, so controls inside GroupBox1 or
            ' GroupBox2 are not reached here.
            If c.Name Like "j##" Or c.Name Like "s###" Or c.Name Like "page*" Or c.Name = "listpage" Then c.Visible = False
        Next
        For Each c As Control In settings
            c.Visible = False
        Next
        For Each c As Control In tracks
            c.Visible = False
        Next

        ' Any sender other than PictureBox1, 2, 4 or 5 falls to the last branch and shows the
        ' tracks.
        If sender Is PictureBox1 Or sender Is PictureBox4 Then
            For Each c As Control In pictures
                c.Visible = False
            Next
            listpage.Text = "1"
            listpage.Visible = True
            pageback.Visible = True
            pagego.Visible = True
            Label12.Visible = True
            ' Calling the tick handler directly fills the page at once instead of after Timer8's
            ' first interval.
            Timer8_Tick(Timer8, e)
            Timer8.Enabled = True
        ElseIf sender Is PictureBox2 Or sender Is PictureBox5 Then
            ' Label, box and note side by side in rows, right of the pictures.
            Dim rows()() As Control = {New Control() {Label19, TextBox3, Label20}, New Control() {Label13, TextBox1, Label18}, New Control() {Label14, TextBox2, Label17}, New Control() {Label16, ComboBox1, ListBox1}, New Control() {Label15, TextBox5, CheckBox1}, New Control() {Label21, TextBox4, Label22}, New Control() {CheckBox2, CheckBox3}}
            ' Each row starts 10 px below the tallest control of the row above. For example, rows
            ' 20 px high land at image4.Top + 60, + 90 and + 120.
            Dim y As Integer = image4.Top + 60
            For Each row() As Control In rows
                Dim x As Integer = image4.Left + 30 + PictureBox1.Width + 20
                For Each c As Control In row
                    c.Location = New Point(x, y)
                    x = c.Right + 10
                Next
                y += row.Max(Function(c) c.Height) + 10
            Next
            ' Button1 goes under the last row, lined up with the second column.
            Button1.Location = New Point(TextBox3.Left, y)
            For Each c As Control In settings
                c.Visible = True
                c.BringToFront()
            Next
        Else
            For Each c As Control In pictures
                c.Visible = False
            Next
            Label12.Visible = False
            For Each c As Control In Me.Controls
                ' The colon puts both statements inside the single-line If, so only matching
                ' controls are shown and raised.
                If c.Name Like "s###" Then c.Visible = True : c.BringToFront()
            Next
            For Each c As Control In tracks
                c.Visible = True
                c.BringToFront()
            Next
        End If
    End Sub

End Class
