''' <summary>
''' The board's side of a serial link for the tests. socat joins two pseudo-terminals: Form1 opens
''' one by its link path, and this class opens the other, reads the exact bytes Form1 writes and
''' writes the board's frames back. The link on Form1's side outlives a close of the port.
''' </summary>
Public NotInheritable Class BoardLink
    Implements IDisposable

    Public ReadOnly AppPath As String
    ReadOnly folder As String
    ReadOnly socat As Process
    ReadOnly board As SerialPort

    Public Sub New(Optional ByVal appPath As String = Nothing)
        folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Me.AppPath = If(appPath, Path.Combine(folder, "app"))
        Dim boardPath As String = Path.Combine(folder, "board")
        socat = Process.Start(New ProcessStartInfo("socat",
            "PTY,link=" & Me.AppPath & ",raw,echo=0,ignoreeof PTY,link=" & boardPath & ",raw,echo=0") With {.UseShellExecute = False})
        Dim waited As Integer = 0
        Do Until (File.Exists(Me.AppPath) And File.Exists(boardPath)) Or waited > 5000
            Threading.Thread.Sleep(20)
            waited += 20
        Loop
        board = New SerialPort(boardPath, 115200)
        board.Open()
    End Sub

    ''' <summary>Runs the forms' messages and timers for ms milliseconds, then returns what Form1 wrote.</summary>
    Public Function Read(Optional ByVal ms As Integer = 300) As String
        Pump(ms)
        ' Under Mono, ReadExisting with nothing waiting blocks until something comes.
        Return If(board.BytesToRead > 0, board.ReadExisting(), "")
    End Function

    Public Sub Send(ByVal frame As String)
        board.Write(frame)
    End Sub

    Public Shared Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Directory.Exists(folder) Then Return
        board.Close()
        socat.Kill()
        socat.WaitForExit()
        If File.Exists(AppPath) Then File.Delete(AppPath)
        Directory.Delete(folder, True)
    End Sub
End Class
