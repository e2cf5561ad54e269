' Stand-in for the vendor's web service, which this machine cannot reach:
' PmsServer.exe <port> <data folder> self-hosts the ASMX class PmsWebService on
' http://127.0.0.1:<port>/pmswebservice.asmx (SOAP 1.1, document/literal, namespace
' http://tempuri.org/), keeping its data in <data folder>/pmsserver.db (SQLite) and
' <data folder>/files. A GET with an absolute URI (a client whose http_proxy points here) is
' answered from the files folder: <files>/<host>/<path>; any other request is a service call,
' whatever host it names. Licence verdicts always refuse.
Imports System.Net
Imports System.Web.Hosting

Module Program

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: PmsServer.exe <port> <data folder>")
            Return 2
        End If
        Dim port As Integer = CInt(args(0))
        Dim dataFolder As String = Path.GetFullPath(args(1))
        Dim site As String = PrepareSite(dataFolder)
        Store.Prepare(dataFolder)
        Dim host = CType(ApplicationHost.CreateApplicationHost(GetType(AspHost), "/", site), AspHost)
        host.Configure(dataFolder, "http://127.0.0.1:" & port.ToString(), AppDomain.CurrentDomain.BaseDirectory)

        Dim listener As New HttpListener()
        ' Any host: a request sent through the stand-in as web proxy names the host it was meant for.
        listener.Prefixes.Add("http://*:" & port.ToString() & "/")
        listener.Start()
        Console.WriteLine("PmsServer listening on http://127.0.0.1:" & port.ToString() & "/pmswebservice.asmx")
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(context, host))
        End While
        Return 0
    End Function

    ''' <summary>
    ''' The ASP.NET site: the .asmx directive and this assembly in bin/.
    ''' </summary>
    Private Function PrepareSite(dataFolder As String) As String
        Dim site As String = Path.Combine(dataFolder, "site")
        Dim bin As String = Path.Combine(site, "bin")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(site, "pmswebservice.asmx"), "<%@ WebService Language=""VB"" Class=""PmsServer.PmsWebService"" %>")
        File.Copy(GetType(Program).Assembly.Location, Path.Combine(bin, "PmsServer.dll"), True)
        Return site
    End Function

    Private Sub Serve(context As HttpListenerContext, host As AspHost)
        ' Every answer closes its connection. A kept-alive connection was closed by the listener
        ' without the client being told, and the next call sent on it waited until it timed out.
        context.Response.KeepAlive = False
        Try
            Dim request As HttpListenerRequest = context.Request
            Dim body As Byte()
            Using buffer As New MemoryStream()
                request.InputStream.CopyTo(buffer)
                body = buffer.ToArray()
            End Using
            If request.HttpMethod = "GET" AndAlso request.RawUrl.StartsWith("http://", StringComparison.OrdinalIgnoreCase) AndAlso Not request.Url.IsLoopback Then
                ServeFile(context, New Uri(request.RawUrl))
                Return
            End If
            Dim headers As New List(Of String())()
            For Each name As String In request.Headers.AllKeys
                headers.Add(New String() {name, request.Headers(name)})
            Next
            Dim path As String = request.Url.AbsolutePath
            Dim query As String = request.Url.Query.TrimStart("?"c)
            Dim answer As AspAnswer = host.Process(request.HttpMethod, path, query, headers.ToArray(), body)
            context.Response.StatusCode = answer.Status
            For Each header As String() In answer.Headers
                If String.Equals(header(0), "Content-Length", StringComparison.OrdinalIgnoreCase) Then Continue For
                If String.Equals(header(0), "Content-Type", StringComparison.OrdinalIgnoreCase) Then
                    context.Response.ContentType = header(1)
                Else
                    context.Response.AddHeader(header(0), header(1))
                End If
            Next
            context.Response.ContentLength64 = answer.Body.Length
            context.Response.OutputStream.Write(answer.Body, 0, answer.Body.Length)
        Catch ex As Exception
            Console.Error.WriteLine(ex.ToString())
            Try
                context.Response.StatusCode = 500
            Catch
            End Try
        Finally
            context.Response.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A plain download of a hard-coded host: the file &lt;files&gt;/&lt;host&gt;/&lt;path&gt;.
    ''' </summary>
    Private Sub ServeFile(context As HttpListenerContext, url As Uri)
        Dim relative As String = Uri.UnescapeDataString(url.AbsolutePath).TrimStart("/"c)
        Dim file As String = IO.Path.GetFullPath(IO.Path.Combine(Store.FilesFolder, url.Host, relative))
        If Not file.StartsWith(Store.FilesFolder, StringComparison.Ordinal) OrElse Not IO.File.Exists(file) Then
            context.Response.StatusCode = 404
            Return
        End If
        Dim content As Byte() = IO.File.ReadAllBytes(file)
        context.Response.ContentType = "application/octet-stream"
        context.Response.ContentLength64 = content.Length
        context.Response.OutputStream.Write(content, 0, content.Length)
    End Sub

End Module
