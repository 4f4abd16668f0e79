' Stand-in for the Microsoft.XMLHTTP COM object, which this machine lacks: a synchronous HTTP
' request with the members Module1.GetBody calls.
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("Microsoft.XMLHTTP")>
Public Class XmlHttp
    Private method As String
    Private url As String
    Public ResponseBody As Byte()

    Public Sub Open(ByVal method As String, ByVal url As String, Optional ByVal async As Boolean = False)
        Me.method = method
        Me.url = url
    End Sub

    Public Sub setRequestHeader(ByVal name As String, ByVal value As String)
        ' Keeps nothing: the lobby only sets If-Modified-Since, which HttpWebRequest refuses as a plain header.
    End Sub

    Public Sub Send()
        ' New Uri escapes the spaces and the Chinese text of the address as a browser does.
        Dim request As HttpWebRequest = CType(WebRequest.Create(New Uri(url)), HttpWebRequest)
        request.Method = method.ToUpperInvariant()
        Dim response As WebResponse
        Try
            response = request.GetResponse()
        Catch e As WebException When e.Response IsNot Nothing
            response = e.Response
        End Try
        Using body As New MemoryStream
            response.GetResponseStream().CopyTo(body)
            ResponseBody = body.ToArray()
        End Using
        response.Close()
    End Sub
End Class
