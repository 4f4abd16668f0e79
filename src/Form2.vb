Public Class Form2
    ''' <summary>
    ''' Shows the driver's id and name last stored in Form1.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = Form1.uid
        TextBox2.Text = Form1.nickname
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty value is refused and the dialog stays open.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            MsgBox("提示：车手ID和英文名不能为空值...", MsgBoxStyle.OkOnly, "提示 ...")
            Exit Sub
        End If
        Form1.uid = TextBox1.Text
        Form1.nickname = TextBox2.Text
        Form1.TextBox2.Text = TextBox2.Text
        Me.Close()
    End Sub
End Class
