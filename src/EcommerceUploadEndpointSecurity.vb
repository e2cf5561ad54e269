''' <summary>
''' Normalizes and checks web-service endpoint URLs before they are used. BuildReceiverServiceUrl
''' takes a configured address, rejects non-HTTP schemes and embedded credentials, and points the
''' path at pmswebservice.asmx. It then upgrades remote HTTP to HTTPS through
''' PreferHttpsForRemoteEndpoint and finally enforces RequireHttpsOrLoopback. Every public method
''' first passes through RequireHttpOrHttps, and in the scheme messages a blank role falls back to
''' "Upload endpoint".
''' </summary>
Friend NotInheritable Class EcommerceUploadEndpointSecurity
    Private Sub New()
    End Sub

    Public Shared Function BuildReceiverServiceUrl(configuredReceiverUrl As String,
                                                   Optional endpointRole As String = "V2 data receiver") As String
        RequireHttpOrHttps(configuredReceiverUrl, endpointRole)
        Dim base As New Uri(configuredReceiverUrl.Trim(), UriKind.Absolute)
        If Not String.IsNullOrWhiteSpace(base.UserInfo) Then
            Throw New InvalidOperationException(endpointRole & " must not contain embedded credentials.")
        End If

        Dim segments As New List(Of String)()
        ' Empty and whitespace-only segments are dropped, so repeated slashes collapse. The
        ' service file is appended only when the last segment is not already that file. For
        ' example, /api//v2/ becomes /api/v2/pmswebservice.asmx, while /api/PMSWebService.asmx
        ' stays as it is.
        For Each segment As String In base.AbsolutePath.Split("/"c)
            Dim trimmed As String = segment.Trim()
            If trimmed.Length > 0 Then segments.Add(trimmed)
        Next
        If segments.Count = 0 OrElse
           Not String.Equals(segments(segments.Count - 1), "pmswebservice.asmx", StringComparison.OrdinalIgnoreCase) Then
            segments.Add("pmswebservice.asmx")
        End If

        Dim builder As New UriBuilder(base)
        builder.Path = "/" & String.Join("/", segments.ToArray())
        ' Query and fragment are cleared, so only scheme, host, port and path survive.
        builder.Query = String.Empty
        builder.Fragment = String.Empty
        Dim resolvedUrl As String = PreferHttpsForRemoteEndpoint(builder.Uri.AbsoluteUri, endpointRole)
        RequireHttpsOrLoopback(resolvedUrl, endpointRole)
        Return resolvedUrl
    End Function

    Public Shared Sub RequireHttpsOrLoopback(endpointUrl As String, endpointRole As String)
        RequireHttpOrHttps(endpointUrl, endpointRole)
        Dim endpoint As New Uri(endpointUrl.Trim(), UriKind.Absolute)
        If Not String.Equals(endpoint.Scheme, Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase) AndAlso
           Not endpoint.IsLoopback Then
            Throw New InvalidOperationException(
                (If(String.IsNullOrWhiteSpace(endpointRole), "Upload endpoint", endpointRole.Trim())) &
                " must use HTTPS unless it is a loopback address.")
        End If
    End Sub

    Public Shared Function PreferHttpsForRemoteEndpoint(endpointUrl As String, endpointRole As String) As String
        RequireHttpOrHttps(endpointUrl, endpointRole)
        Dim endpoint As New Uri(endpointUrl.Trim(), UriKind.Absolute)
        ' Only non-loopback http is rewritten; loopback http and any https pass through unchanged.
        If String.Equals(endpoint.Scheme, Uri.UriSchemeHttp, StringComparison.OrdinalIgnoreCase) AndAlso
           Not endpoint.IsLoopback Then
            Dim builder As New UriBuilder(endpoint)
            builder.Scheme = Uri.UriSchemeHttps
            ' Resetting the port to -1 lets https use its own default instead of carrying over 80;
            ' an explicit port such as 8080 is kept.
            If endpoint.IsDefaultPort Then builder.Port = -1
            endpoint = builder.Uri
        End If
        ' The trailing slash is trimmed, so an address with a bare host ends without a slash.
        Return endpoint.AbsoluteUri.TrimEnd("/"c)
    End Function

    ''' <summary>
    ''' Null, blank, relative and non-HTTP(S) input all throw InvalidOperationException rather than
    ''' ArgumentException.
    ''' </summary>
    Private Shared Sub RequireHttpOrHttps(endpointUrl As String, endpointRole As String)
        Dim endpoint As Uri = Nothing
        If String.IsNullOrWhiteSpace(endpointUrl) OrElse
           Not Uri.TryCreate(endpointUrl.Trim(), UriKind.Absolute, endpoint) OrElse
           (Not String.Equals(endpoint.Scheme, Uri.UriSchemeHttp, StringComparison.OrdinalIgnoreCase) AndAlso
            Not String.Equals(endpoint.Scheme, Uri.UriSchemeHttps, StringComparison.OrdinalIgnoreCase)) Then
            Throw New InvalidOperationException(
                (If(String.IsNullOrWhiteSpace(endpointRole), "Upload endpoint", endpointRole.Trim())) &
                " must use HTTP or HTTPS.")
        End If
    End Sub
End Class
