Imports System.Net
Imports System.Reflection
Imports System.Threading
Imports 工程1

''' <summary>
''' Runs the lobby as Sub Main does, on a UI thread of its own, against the lobby server stand-in
''' on a free port of this machine; raises the events its controls would raise; and answers the
''' windows it opens.
''' </summary>
Public Module Harness
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Public ReadOnly Port As Integer = StartServer()
    Public ReadOnly Softweb As String = "http://127.0.0.1:" & Port & "/"
    Public Lobby As Form1
    Private uiThread As Thread
    Private ReadOnly pending As New Stack(Of IAsyncResult)

    ''' <summary>Starts the lobby server stand-in on a free port and returns the port.</summary>
    Private Function StartServer() As Integer
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        StartServer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim port As String = CStr(StartServer)
        Dim server As New Thread(Sub() LobbyServer.Server.Main({port}))
        server.IsBackground = True
        server.Start()
    End Function

    ''' <summary>Starts a new lobby from the shipped config.txt, with this machine's server and any further settings lines.</summary>
    Public Function Start(Optional ByVal nickname As String = "driver1", Optional ByVal settings As String = "") As Form1
        [Stop]()
        Dim config As String = File.ReadAllText(Path.Combine(Folder, "../../../../src/config.txt"))
        config = config.Replace("http://127.0.0.1:8350/", Softweb).Replace("nickname:driver1", "nickname:" & nickname)
        File.WriteAllText(Path.Combine(Folder, "config.txt"), config.Replace("GPATH:", "GPATH:" & Folder & "game\RichardBurnsRally_SSE.exe") & settings)
        Do While Page("rbr/gamelist.asp?page=1").Contains("roomid:")
            Page("rbr/alllow.asp?menu=killroom&roomid=" & Between(Page("rbr/gamelist.asp?page=1"), "roomid:", "||"))
        Loop
        uiThread = New Thread(AddressOf Form1.Main)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        Lobby = WaitFor(Function() Application.OpenForms.OfType(Of Form1).FirstOrDefault(Function(f) f.IsHandleCreated))
        ' Form1_Load pumps messages on its way; its last step shows this machine's address.
        WaitFor(Function() Lobby.NowipToolStripMenuItem.Text.StartsWith("当前:"))
        Return Lobby
    End Function

    ''' <summary>Closes every window of the last lobby and ends the stand-ins it started.</summary>
    Public Sub [Stop]()
        If Lobby IsNot Nothing Then
            Ui(Sub()
                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                       f.Dispose()
                   Next
               End Sub)
            uiThread.Join(10000)
            Lobby = Nothing
            pending.Clear()
            ' The closed lobby's fonts are freed now, while no other thread uses GDI+: freed by the
            ' finalizer while the next lobby makes its own, libgdiplus has aborted the run.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End If
        For Each name As String In {"RBRnet", "RBRnet22", "RBRnet-ded", "RichardBurnsRally_SSE"}
            For Each p As Process In Process.GetProcessesByName(name)
                ' One that ended since it was listed (the lobby ends them too) throws; the rest must still go.
                Try
                    p.Kill()
                    p.WaitForExit(5000)
                Catch e As InvalidOperationException
                End Try
            Next
        Next
    End Sub

    Public Sub Ui(ByVal action As Action)
        Lobby.Invoke(action)
    End Sub

    Public Function Ui(Of T)(ByVal value As Func(Of T)) As T
        Return CType(Lobby.Invoke(value), T)
    End Function

    ''' <summary>Raises an event of a control or timer on the UI thread, as a click or a tick does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, Optional ByVal e As EventArgs = Nothing)
        If e Is Nothing Then e = If(method.StartsWith("OnMouse"), New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0), EventArgs.Empty)
        Ui(Sub() target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e}))
    End Sub

    ''' <summary>Waits up to 20 s for a value other than Nothing or False, read on the UI thread once a lobby runs.</summary>
    Public Function WaitFor(Of T)(ByVal value As Func(Of T)) As T
        Dim deadline As Date = Now.AddSeconds(20)
        Do
            Dim current As T = If(Lobby Is Nothing, value(), Ui(value))
            If current IsNot Nothing AndAlso Not current.Equals(False) Then Return current
            Thread.Sleep(100)
        Loop While Now < deadline
        Throw New TimeoutException()
    End Function

    ''' <summary>Starts action on the UI thread and returns the window it opens.</summary>
    Public Function Opens(ByVal action As Action) As Form
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        pending.Push(Lobby.BeginInvoke(action))
        Return WaitFor(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f)))
    End Function

    ''' <summary>Closes a window Opens returned, waits for the action that opened it, and returns the window's caption and message.</summary>
    Public Function Closes(ByVal window As Form) As String
        Dim message As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Closes = window.Text & ":" & If(message Is Nothing, "", message.GetValue(window))
        Ui(Sub() window.Close())
        Finished()
    End Function

    ''' <summary>Waits for the last action Opens started.</summary>
    Public Sub Finished()
        Lobby.EndInvoke(pending.Pop())
    End Sub

    ''' <summary>A page of the lobby server stand-in, as the lobby reads it.</summary>
    Public Function Page(ByVal address As String) As String
        Return Text.Encoding.GetEncoding("GB2312").GetString(New WebClient().DownloadData(Softweb & address))
    End Function

    Public Function Between(ByVal text As String, ByVal start As String, ByVal [end] As String) As String
        Return Split(Split(text, start)(1), [end])(0)
    End Function

    Public Function Running(ByVal name As String) As Process
        Return Process.GetProcessesByName(name).FirstOrDefault()
    End Function
End Module
