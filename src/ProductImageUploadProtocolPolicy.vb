' Reads the server's pipe-separated capability reply to choose an upload protocol, allow chunk
' fallback or missing-image downloads, and classify whole-upload replies and capability-call
' errors. Every token check matches a whole segment, ignoring case and surrounding spaces.
Option Strict On

Public NotInheritable Class ProductImageUploadProtocolPolicy

    Private Sub New()
    End Sub

    Public Shared Function SelectProtocol(ByVal capabilityResponse As String) As ProductImageUploadProtocol
        ' "OK|AUTH_TOKEN_V1|IMAGE_WHOLE_V2|IMAGE_CHUNK_V2" gives AdvancedWhole. A blank reply or
        ' one missing any of the three tokens gives Blocked.
        If HasCapabilityToken(capabilityResponse, "AUTH_TOKEN_V1") AndAlso
           HasCapabilityToken(capabilityResponse, "IMAGE_WHOLE_V2") AndAlso
           HasCapabilityToken(capabilityResponse, "IMAGE_CHUNK_V2") Then
            Return ProductImageUploadProtocol.AdvancedWhole
        End If

        Return ProductImageUploadProtocol.Blocked
    End Function

    Public Shared Function CanUseAuthenticatedChunkFallback(ByVal capabilityResponse As String) As Boolean
        Return HasCapabilityToken(capabilityResponse, "AUTH_TOKEN_V1") AndAlso
               HasCapabilityToken(capabilityResponse, "IMAGE_CHUNK_V2")
    End Function

    Public Shared Function CanDownloadMissingImages(ByVal capabilityResponse As String) As Boolean
        Return HasCapabilityToken(capabilityResponse, "AUTH_TOKEN_V1") AndAlso
               HasCapabilityToken(capabilityResponse, "IMAGE_DOWNLOAD_V1")
    End Function

    Public Shared Function ShouldFallbackAfterWholeResponse(ByVal response As String) As Boolean
        If String.IsNullOrWhiteSpace(response) Then
            Return True
        End If

        ' A blank reply, "FAILED|TRANSIENT|…" or "FAILED|SERVER|…" allows fallback, while
        ' "FAILED|AUTH|x" does not.
        Return response.StartsWith("FAILED|TRANSIENT|", StringComparison.OrdinalIgnoreCase) OrElse
               response.StartsWith("FAILED|SERVER|", StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function HasCapabilityToken(ByVal response As String,
                                               ByVal token As String) As Boolean
        If String.IsNullOrWhiteSpace(response) Then
            Return False
        End If

        For Each value As String In response.Split(New Char() {"|"c})
            If String.Equals(value.Trim(), token, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next

        Return False
    End Function

    Public Shared Function IsCapabilityMethodUnavailable(ByVal exception As Exception) As Boolean
        If exception Is Nothing Then
            Return False
        End If

        Dim value As String = exception.ToString()
        ' AndAlso binds tighter than OrElse, so the result is True when both "SOAPAction" and
        ' "recogn" appear, or when the method-not-found text appears. ToString includes inner
        ' exceptions.
        Return value.IndexOf("SOAPAction", StringComparison.OrdinalIgnoreCase) >= 0 AndAlso
               value.IndexOf("recogn", StringComparison.OrdinalIgnoreCase) >= 0 OrElse
               value.IndexOf("asGetEcommerceUploadCapabilities was not found", StringComparison.OrdinalIgnoreCase) >= 0
    End Function

End Class
