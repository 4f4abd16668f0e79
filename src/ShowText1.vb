' Shows a text in a modal dialog, with line-break markers in it turned into real line breaks and
' an optional caller-given title. ShowTextWord rewrites the text, puts it in Text1 and shows the
' form. While it is open, KeyDown closes the form or scrolls Text1 by sending EM_LINESCROLL
' through the user32 SendMessageA call, and Resize keeps Text1 sized to the form.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class ShowText1
    Inherits System.Windows.Forms.Form
    Public readme1 As String
    Const EM_LINESCROLL As Integer = &HB6
    Declare Function SendMessageBynum Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' TextWord1 is ByRef, so the caller's variable also ends up holding the rewritten text. Empty
    ''' text shows nothing, and "bb" shows the dialog with Text1 left unchanged.
    ''' </summary>
    Public Function ShowTextWord(ByRef TextWord1 As String, ByRef TextWord2 As String) As Boolean
        If TextWord2 = "" Then
            Me.Text = "我的规则 - 上下箭头键翻页，ESC/DEL/退格键关闭窗口"
        Else
            Me.Text = TextWord2 & " - 上下箭头键翻页，ESC/DEL/退格键关闭窗口"
        End If
        If TextWord1 <> "" Then
            If Not TextWord1 = "bb" Then
                ' RBR is parked as RDR so the BR replacement below can't split it. For example,
                ' "xRBRy" comes back as "xRBRy", while "aBRb" becomes a, a line break, then b.
                ' Lowercase rbr comes back uppercase.
                TextWord1 = Replace(TextWord1, "RBR", "RDR") 'RDR 先做占位符，不然会查成替换后的
                TextWord1 = Replace(TextWord1, "rbr", "RDR") '因为刚换的进替换条件的
                ' <BR> must be replaced before the bare BR, or its angle brackets would be left
                ' around the new line break.
                TextWord1 = Replace(TextWord1, "<BR>", vbCrLf) '更要快SZ方括号
                TextWord1 = Replace(TextWord1, "BR", vbCrLf) '要快SZ方括号
                TextWord1 = Replace(TextWord1, "<br>", vbCrLf) '更要快SZ方括号
                TextWord1 = Replace(TextWord1, "RDR", "RBR") '再将占位符换掉   
                Text1.Text = TextWord1
            End If
            Me.ShowDialog()
            Exit Function '结束直接不运行下面的，否则会清掉前面改的。0.70
        End If
    End Function

    Private Sub ShowText1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim KeyCode As Short = eventArgs.KeyCode
        ' These keys reach the form even while Text1 has focus, because Load sets KeyPreview.
        If KeyCode = System.Windows.Forms.Keys.Escape Or KeyCode = System.Windows.Forms.Keys.Delete Or KeyCode = System.Windows.Forms.Keys.Back Then
            Me.Close()
        End If
        If KeyCode = System.Windows.Forms.Keys.Down Then
            ' EM_LINESCROLL takes the horizontal character count in wParam and the vertical line
            ' count in lParam, so this scrolls 14 lines down and -14 scrolls up.
            Call ScrollText(Me.Text1.Handle.ToInt32, 0, 14)
        End If
        If KeyCode = System.Windows.Forms.Keys.Up Then
            Call ScrollText(Me.Text1.Handle.ToInt32, 0, -14)
        End If


    End Sub
    Function ScrollText(ByVal hwnd As Integer, ByVal Horizontal As Integer, ByVal Vertical As Integer) As Boolean 'THE END msg
        ScrollText = SendMessageBynum(hwnd, EM_LINESCROLL, Horizontal, Vertical)
    End Function
    Private Sub ShowText1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The start size is given in twips and converted to pixels for the current screen.
        ' Select(0, 0) puts the caret at the start instead of selecting all the text.
        Me.Width = VB6.TwipsToPixelsX(13995)
        Me.Height = VB6.TwipsToPixelsY(8880)
        Text1.Select(0, 0)
        Me.KeyPreview = True
    End Sub

    Private Sub ShowText1_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Hide()
    End Sub
    Private Sub ShowText1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ' Keeps Text1 405 twips narrower and 700 twips shorter than the form, so it is 13590 twips
        ' wide at the start size.
        Text1.Width = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Width) - 405)
        Text1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Height) - 700)

    End Sub

    Private Sub ShowText1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text1.TextChanged

    End Sub
End Class
