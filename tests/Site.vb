''' <summary>
''' Runs the README's start command on a free port for the tests, and stops it when they end.
''' </summary>
Public Class Site
    Implements IDisposable

    Public ReadOnly Client As HttpClient
    Private ReadOnly Server As Process

    Public Sub New()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim start As New ProcessStartInfo("bash", Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../start.sh")))
        start.Environment("PORT") = port.ToString()
        Server = Process.Start(start)
        Client = New HttpClient With {.BaseAddress = New Uri($"http://127.0.0.1:{port}/HelpDeskWSSite_SingleVersion/")}
        ' The first request compiles the page, so the wait is long.
        Dim deadline = DateTime.Now.AddMinutes(3)
        Do
            Try
                If Client.GetAsync("").Result.IsSuccessStatusCode Then Return
            Catch ex As AggregateException
            End Try
            If Server.HasExited OrElse DateTime.Now > deadline Then
                Dispose()
                Throw New InvalidOperationException("The site did not start.")
            End If
            Threading.Thread.Sleep(500)
        Loop
    End Sub

    Public Function GetPage() As String
        Return Client.GetStringAsync("").Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", Server.Id.ToString()).WaitForExit()
        Server.WaitForExit()
    End Sub
End Class
