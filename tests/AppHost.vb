''' <summary>
''' Starts the application with start.sh on a free loopback port and stops it, both servers, when the tests end.
''' </summary>
Public Class AppHost
    Implements IDisposable

    Public ReadOnly Client As New HttpClient()
    Public ReadOnly Url As String
    Private ReadOnly app As Process

    Public Sub New()
        Dim root = AppContext.BaseDirectory
        ' Walks up one parent directory at a time from the build output directory until it reaches
        ' the one holding start.sh.
        Do Until IO.File.Exists(IO.Path.Combine(root, "start.sh"))
            root = IO.Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' Port 0 makes the OS pick a free loopback port, which is released again so start.sh can
        ' bind it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Url = $"http://127.0.0.1:{port}/UCSFrm.aspx"
        app = Process.Start("bash", {IO.Path.Combine(root, "start.sh"), CStr(port)})
        Dim deadline = Now.AddMinutes(2)
        ' Polls every half second until the page answers with a success status; connection
        ' failures surface from Result as AggregateException and are retried, and after two
        ' minutes a TimeoutException naming the URL is thrown.
        Do
            Try
                If Client.GetAsync(Url).Result.IsSuccessStatusCode Then Exit Do
            Catch ex As AggregateException
            End Try
            If Now > deadline Then Throw New TimeoutException(Url)
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' kill signals the bash process, then Dispose waits for it to exit.
        Process.Start("kill", CStr(app.Id)).WaitForExit()
        app.WaitForExit()
        Client.Dispose()
    End Sub
End Class
