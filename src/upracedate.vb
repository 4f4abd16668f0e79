Public Class upracedate
    ''' <summary>
    ''' Starts the results sync: Form1's uprace timer uploads the dumped race pages.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.uprace.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.uprace.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = False
    End Sub
End Class
