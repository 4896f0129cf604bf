' Stand-in for the licence servers that the settings LicenseServer, ReActivationServer and
' AutoCheckServer name. It answers every request with a refusal and never grants a licence.
' Usage: mono LicenseServer.exe [prefix], the prefix defaulting to http://localhost:8765/
Imports System.IO
Imports System.Net

Public Module LicenseServer
    Public Const Refusal As String = "REFUSED"

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://localhost:8765/")
        Start(prefix)
        Console.WriteLine("Licence server stand-in refusing every request on " & prefix)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Start(prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener)) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener)
        Do While listener.IsListening
            Try
                Dim ctx = listener.GetContext()
                Using reader As New StreamReader(ctx.Request.InputStream)
                    reader.ReadToEnd()
                End Using
                Dim body = Text.Encoding.UTF8.GetBytes(Refusal)
                ctx.Response.ContentLength64 = body.Length
                ctx.Response.OutputStream.Write(body, 0, body.Length)
                ctx.Response.Close()
            Catch ex As HttpListenerException
                Exit Do
            Catch ex As ObjectDisposedException
                Exit Do
            End Try
        Loop
    End Sub
End Module
