' Part of the stand-in web service (see Program.vb): runs one HTTP request through ASP.NET in the
' site's application domain.
Imports System.Web
Imports System.Web.Hosting

<Serializable>
Public NotInheritable Class AspAnswer
    Public Status As Integer = 200
    Public Headers As New List(Of String())()
    Public Body As Byte() = New Byte() {}
End Class

Public NotInheritable Class AspHost
    Inherits MarshalByRefObject

    Public Sub Configure(dataFolder As String, baseUrl As String, programFolder As String)
        Store.ProgramFolder = programFolder
        Store.DataFolder = dataFolder
        Store.BaseUrl = baseUrl
    End Sub

    Public Function Process(verb As String, path As String, query As String, headers As String()(), body As Byte()) As AspAnswer
        Dim worker As New ListenerWorkerRequest(verb, path, query, headers, body)
        HttpRuntime.ProcessRequest(worker)
        worker.Finished.WaitOne(TimeSpan.FromMinutes(5))
        Return worker.Answer
    End Function

    ''' <summary>
    ''' Without this override a MarshalByRefObject gets a remoting lease that ends after a few idle
    ''' minutes. Returning Nothing keeps the cross-domain host alive as long as its application
    ''' domain lives.
    ''' </summary>
    Public Overrides Function InitializeLifetimeService() As Object
        Return Nothing
    End Function
End Class

''' <summary>
''' Passes verb, paths, headers and body of the listener's request to ASP.NET and collects the
''' response.
''' </summary>
Friend NotInheritable Class ListenerWorkerRequest
    Inherits SimpleWorkerRequest

    Private ReadOnly _verb As String
    Private ReadOnly _path As String
    Private ReadOnly _query As String
    Private ReadOnly _headers As String()()
    Private ReadOnly _body As Byte()
    Private ReadOnly _output As New MemoryStream()
    Friend ReadOnly Answer As New AspAnswer()
    Friend ReadOnly Finished As New Threading.ManualResetEvent(False)

    Public Sub New(verb As String, path As String, query As String, headers As String()(), body As Byte())
        MyBase.New(path.TrimStart("/"c), query, New StringWriter())
        _verb = verb
        _path = path
        _query = query
        _headers = headers
        _body = body
    End Sub

    ''' <summary>
    ''' SimpleWorkerRequest on its own reports every request as GET, but this override passes on the
    ''' listener's verb.
    ''' </summary>
    Public Overrides Function GetHttpVerbName() As String
        Return _verb
    End Function

    Public Overrides Function GetUriPath() As String
        Return _path
    End Function

    Public Overrides Function GetRawUrl() As String
        Return If(_query = "", _path, _path & "?" & _query)
    End Function

    Public Overrides Function GetFilePath() As String
        Return _path
    End Function

    Public Overrides Function GetKnownRequestHeader(index As Integer) As String
        Return FindHeader(HttpWorkerRequest.GetKnownRequestHeaderName(index))
    End Function

    Public Overrides Function GetUnknownRequestHeader(name As String) As String
        Return FindHeader(name)
    End Function

    Public Overrides Function GetUnknownRequestHeaders() As String()()
        Return _headers.Where(Function(h) HttpWorkerRequest.GetKnownRequestHeaderIndex(h(0)) < 0).ToArray()
    End Function

    Private Function FindHeader(name As String) As String
        For Each header As String() In _headers
            If String.Equals(header(0), name, StringComparison.OrdinalIgnoreCase) Then Return header(1)
        Next
        Return Nothing
    End Function

    Public Overrides Function GetPreloadedEntityBody() As Byte()
        Return _body
    End Function

    Public Overrides Function IsEntireEntityBodyIsPreloaded() As Boolean
        Return True
    End Function

    Public Overrides Function GetTotalEntityBodyLength() As Integer
        Return _body.Length
    End Function

    Public Overrides Function ReadEntityBody(buffer() As Byte, size As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' SimpleWorkerRequest drops the status and the response headers. This override and the two
    ''' header overrides below keep them in Answer instead.
    ''' </summary>
    Public Overrides Sub SendStatus(statusCode As Integer, statusDescription As String)
        Answer.Status = statusCode
    End Sub

    Public Overrides Sub SendKnownResponseHeader(index As Integer, value As String)
        Answer.Headers.Add(New String() {HttpWorkerRequest.GetKnownResponseHeaderName(index), value})
    End Sub

    Public Overrides Sub SendUnknownResponseHeader(name As String, value As String)
        Answer.Headers.Add(New String() {name, value})
    End Sub

    Public Overrides Sub SendResponseFromMemory(data() As Byte, length As Integer)
        _output.Write(data, 0, length)
    End Sub

    Public Overrides Sub FlushResponse(finalFlush As Boolean)
        If finalFlush Then Answer.Body = _output.ToArray()
    End Sub

    Public Overrides Sub EndOfRequest()
        Answer.Body = _output.ToArray()
        Finished.Set()
    End Sub
End Class
