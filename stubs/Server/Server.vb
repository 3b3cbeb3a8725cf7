' Stand-in for the launcher's update site, game server and key server, which can't be had here.
' An HttpListener on 127.0.0.1:8888 (so the status check's TCP connection to that port succeeds):
' GET /updtest/<file> serves the file from the folder given as the first argument; every POST to
' /conf_keys2.php is answered "inexistente": a key server's stand-in always refuses a code.
Imports System.IO
Imports System.Net
Imports System.Text

Module Server
    Sub Main(ByVal args As String())
        Dim pasta As String = Path.GetFullPath(args(0))
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:8888/")
        listener.Start()
        Console.WriteLine("Stand-in server on http://127.0.0.1:8888/, serving " & pasta & " at /updtest/")
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim caminho As String = ctx.Request.Url.AbsolutePath
            Dim arquivo As String = Path.Combine(pasta, caminho.Substring(Math.Min(9, caminho.Length)))
            Dim resposta As Byte() = {}
            If ctx.Request.HttpMethod = "POST" AndAlso caminho = "/conf_keys2.php" Then
                resposta = Encoding.UTF8.GetBytes("inexistente")
            ElseIf caminho.StartsWith("/updtest/") AndAlso File.Exists(arquivo) Then
                resposta = File.ReadAllBytes(arquivo)
            Else
                ctx.Response.StatusCode = 404
            End If
            Console.WriteLine(ctx.Request.HttpMethod & " " & caminho & " " & ctx.Response.StatusCode)
            ctx.Response.ContentLength64 = resposta.Length
            ctx.Response.OutputStream.Write(resposta, 0, resposta.Length)
            ctx.Response.Close()
        Loop
    End Sub
End Module
