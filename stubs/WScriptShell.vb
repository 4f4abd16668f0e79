' Stand-in for the WScript.Shell COM object, which this machine lacks: Run starts the command
' line's program, found on the PATH, with the rest of the line as its arguments.
Imports System.Runtime.InteropServices

<ComVisible(True), ProgId("WScript.Shell")>
Public Class WScriptShell
    Public Function Run(ByVal command As String) As Integer
        Dim parts() As String = command.Trim().Split(New Char() {" "c}, 2)
        Dim start As New ProcessStartInfo(parts(0).Trim(""""c), If(parts.Length > 1, parts(1), ""))
        start.UseShellExecute = False
        Process.Start(start)
        Return 0
    End Function
End Class
