''' <summary>
''' Reads receiver replies to decide on schema recovery and retry, and whether the receiver offers
''' the full atomic-table feature set. Every check is a string test with no state.
''' </summary>
Public NotInheritable Class EcommerceUploadFailurePolicy
    Private Sub New()
    End Sub

    Public Shared Function ShouldAttemptSchemaRecovery(receiverResult As String) As Boolean
        ' Null never matches, and the prefix test ignores case, so "failed|schema|..." also
        ' qualifies.
        Return receiverResult IsNot Nothing AndAlso
               receiverResult.StartsWith("FAILED|SCHEMA|", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Shared Function ShouldRetryWithCompleteSnapshot(receiverResult As String,
                                                           attemptedCompleteSnapshot As Boolean) As Boolean
        ' Retries only when the failed attempt was not already a complete snapshot, so a failed
        ' complete-snapshot attempt is not retried.
        Return attemptedCompleteSnapshot = False AndAlso ShouldAttemptSchemaRecovery(receiverResult)
    End Function

    ''' <summary>
    ''' All seven tokens must appear, while their order and any extra tokens do not matter; a reply
    ''' naming only six of them returns False.
    ''' </summary>
    Public Shared Function SupportsAtomicTable(capabilityResponse As String) As Boolean
        Return HasCapabilityToken(capabilityResponse, "AUTH_TOKEN_V1") AndAlso
               HasCapabilityToken(capabilityResponse, "TABLE_FILE_V2") AndAlso
               HasCapabilityToken(capabilityResponse, "TABLE_ATOMIC_V2") AndAlso
               HasCapabilityToken(capabilityResponse, "TABLE_SCHEMA_V3") AndAlso
               HasCapabilityToken(capabilityResponse, "TABLE_MERGE_RECOVERY_V4") AndAlso
               HasCapabilityToken(capabilityResponse, "IMAGE_WHOLE_V2") AndAlso
               HasCapabilityToken(capabilityResponse, "IMAGE_CHUNK_V2")
    End Function

    Private Shared Function HasCapabilityToken(response As String, token As String) As Boolean
        If String.IsNullOrWhiteSpace(response) Then Return False
        ' Tokens are split on pipes, trimmed and matched ignoring case; a blank response contains
        ' no tokens.
        For Each current As String In response.Split("|"c)
            If String.Equals(current.Trim(), token, StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
        Next
        Return False
    End Function
End Class
