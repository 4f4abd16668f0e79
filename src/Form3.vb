''' <summary>
''' Dialog that loads the hour, minute and second values kept on Form1, saves any numeric edits back
''' to them, and turns them into a delay in seconds. It then runs a shutdown, restart or abort
''' command through CmdExecute and closes.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.shou
        TextBox2.Text = Form1.smin
        TextBox3.Text = Form1.ssec
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ssecnum As Integer
        ' A box that is not numeric leaves the stored Form1 value as it was.
        If IsNumeric(TextBox1.Text) Then Form1.shou = CInt(TextBox1.Text)
        If IsNumeric(TextBox2.Text) Then Form1.smin = CInt(TextBox2.Text)
        If IsNumeric(TextBox3.Text) Then Form1.ssec = CInt(TextBox3.Text)
        ' The total delay is in seconds; for example, 1 h 2 min 5 s gives 3600 + 120 + 5 = 3725.
        ssecnum = Form1.shou * 60 * 60
        ssecnum += Form1.smin * 60
        ssecnum += Form1.ssec
        ' With no radio button checked, no command runs but the form still closes.
        If RadioButton1.Checked Then
            CmdExecute("Shutdown -s -t " & ssecnum)
        ElseIf RadioButton2.Checked Then
            CmdExecute("Shutdown -r -t " & ssecnum)
        ElseIf RadioButton3.Checked Then
            CmdExecute("shutdown -a")
        End If
        Me.Close()
    End Sub
End Class
