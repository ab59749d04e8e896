' Stand-in for the public-IP lookup service that Form1.LoadSettings asks at My.Settings.PublicIPUrl.
' It listens on 127.0.0.1 only and answers each request with the caller's address as plain text.
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module PublicIpStub

    Sub Main(args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8765)
        Start(port)
        Console.WriteLine("Public IP stand-in listening on http://127.0.0.1:" & port & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Function Start(port As Integer) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim worker As New Thread(Sub() Serve(listener))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener)
        While listener.IsListening
            Try
                Dim context As HttpListenerContext = listener.GetContext()
                ' Gives the connecting socket's own address, so a client on this machine gets a
                ' loopback address rather than the public address the real lookup reports.
                Dim body As Byte() = Encoding.ASCII.GetBytes(context.Request.RemoteEndPoint.Address.ToString())
                context.Response.ContentType = "text/plain"
                context.Response.OutputStream.Write(body, 0, body.Length)
                context.Response.Close()
            Catch ex As Exception
            End Try
        End While
    End Sub
End Module
