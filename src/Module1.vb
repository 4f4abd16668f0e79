''' <summary>
''' Helpers that fetch a web page as text and run a console command without a window. GetBody
''' downloads the raw response bytes with a synchronous XMLHTTP GET and passes them to BytesToBstr,
''' which decodes them in the given charset through an ADODB.Stream. CmdExecute pipes a command into
''' cmd and returns its error output.
''' </summary>
Module Module1
    Function GetBody(ByVal URL As String, Optional ByVal Coding As String = "GB2312") As Object
        ' On Error Resume Next lets each later step run after a failure, so a failed request still
        ' goes on to BytesToBstr.
        On Error Resume Next
        Dim Http
        Http = CreateObject("Microsoft.XMLHTTP")
        With Http
            .Open("Get", URL, False)
            .setRequestHeader("If-Modified-Since", "0")
            .Send()
            GetBody = .ResponseBody
        End With
        GetBody = BytesToBstr(GetBody, Coding)
        Http = Nothing
    End Function
    ' Puts the characters SendKeys reads as codes (+ ^ % ~ ( ) { } [ ]) in braces, so the text is typed as it is.
    Function SendKeysText(ByVal value As String) As String
        SendKeysText = System.Text.RegularExpressions.Regex.Replace(value, "[+^%~(){}\[\]]", "{$0}")
    End Function
    Function BytesToBstr(ByVal strBody, ByVal CodeBase)
        Dim objstream
        objstream = CreateObject("ADODB.Stream")
        With objstream
            ' The bytes are written in binary mode (Type 1, read/write Mode 3). The stream is
            ' rewound, because the type can only change at position 0. It then switches to text
            ' mode (Type 2), so ReadText decodes the same bytes with the charset.
            .Type = 1
            .Mode = 3
            .Open()
            .Write(strBody)
            .Position = 0
            .Type = 2
            .Charset = CodeBase
            BytesToBstr = .ReadText()
            .Close()
        End With
        objstream = Nothing
    End Function
    Function CmdExecute(ByVal ExecuteCommand As String) As String
        Dim MyProcess As New Process
        MyProcess.StartInfo.FileName = "cmd"
        MyProcess.StartInfo.UseShellExecute = False
        MyProcess.StartInfo.RedirectStandardInput = True
        MyProcess.StartInfo.RedirectStandardOutput = True
        MyProcess.StartInfo.RedirectStandardError = True
        MyProcess.StartInfo.CreateNoWindow = True
        Try
            MyProcess.Start()
            ' Writing "exit" after the command ends the shell, which lets ReadToEnd return.
            MyProcess.StandardInput.WriteLine(ExecuteCommand)
            MyProcess.StandardInput.WriteLine("exit")
            ' Only standard error is returned, so a command that succeeds silently gives an empty
            ' string; a failed start returns the exception message instead.
            CmdExecute = MyProcess.StandardError.ReadToEnd()
            MyProcess.WaitForExit()
            MyProcess.Close()
        Catch e As Exception
            CmdExecute = e.Message
        End Try
        MyProcess.Dispose()
    End Function
End Module
