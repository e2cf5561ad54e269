Imports System.IO

''' <summary>
''' The e-commerce upload's calls to the central token issuer and to the receiver, each run through
''' the helper classes of frmFrmPMSDataIntegration. Receiver and Owner are the service and form of
''' the upload run in progress; the run sets them before its first call.
''' </summary>
Friend NotInheritable Class EcomPMSDataUpload

    Friend Shared Receiver As pmsservice.pmsWebService
    Friend Shared Owner As frmFrmPMSDataIntegration

    ''' <summary>
    ''' Data-audit requests waiting for their receiver result, keyed by the token issued for them.
    ''' </summary>
    Private Shared ReadOnly PendingAudits As New Dictionary(Of String, frmFrmPMSDataIntegration.DataAuditRequest)(StringComparer.Ordinal)

    Private Sub New()
    End Sub

    Friend Shared Function asAuthorizeFileContentUploadV2(fileName As String, payloadSha256 As String, uploadAuthorization As EcommerceUploadAuthorizationSession) As String
        Dim upload As New frmFrmPMSDataIntegration.TableFileUpload(Nothing) With {
            .UploadAuth = uploadAuthorization, .FileName = fileName, .PayloadSha256 = payloadSha256}
        Return upload.IssueFileToken()
    End Function

    ''' <summary>
    ''' Sends one chunk of a generated payload file; its total length is that of the file in the
    ''' upload folder, PMS-IE\Ecommerce.
    ''' </summary>
    Friend Shared Function asAppendFileContentV2(fileName As String, chunk As Byte(), offset As Long, payloadSha256 As String, authorization As String) As String
        Dim upload As New frmFrmPMSDataIntegration.TableFileUpload(Nothing) With {
            .FileName = fileName, .Chunk = chunk, .Offset = offset, .PayloadSha256 = payloadSha256,
            .Authorization = authorization, .Service = Receiver, .Owner = Owner,
            .TotalLength = New FileInfo(Path.Combine(Application.StartupPath, "PMS-IE", "Ecommerce", fileName)).Length}
        Return upload.UploadFileChunk()
    End Function

    Friend Shared Function asAuthorizeProductImageContentUploadV2(fileName As String, sha256 As String, length As Long, uploadAuthorization As EcommerceUploadAuthorizationSession) As String
        Dim upload As New frmFrmPMSDataIntegration.ImageChunkUpload(Nothing) With {
            .UploadAuth = uploadAuthorization, .UserId = fileName, .Fingerprint = New ProductImageFingerprint(length, sha256, 0)}
        Return upload.IssueUploadToken()
    End Function

    ''' <summary>
    ''' Sends one chunk of a product image of ProductPhotograph, with that file's write time.
    ''' </summary>
    Friend Shared Function asAppendProductImageContentV2(fileName As String, chunk As Byte(), offset As Long, sha256 As String, length As Long, authorization As String) As String
        Dim lastWriteUtcTicks As Long = New FileInfo(Path.Combine(Application.StartupPath, "ProductPhotograph", fileName)).LastWriteTimeUtc.Ticks
        Dim upload As New frmFrmPMSDataIntegration.ImageChunkUpload(Nothing) With {
            .UserId = fileName, .Fingerprint = New ProductImageFingerprint(length, sha256, lastWriteUtcTicks),
            .Service = Receiver, .Owner = Owner}
        Dim part As New frmFrmPMSDataIntegration.ImageChunkPart(Nothing) With {.Chunk = chunk}
        part.Position = New frmFrmPMSDataIntegration.ImageChunkPosition(Nothing) With {.Offset = offset, .Authorization = authorization, .Upload = upload}
        Return part.UploadChunk()
    End Function

    ''' <summary>
    ''' Issues the DATA_AUDIT token for a table's field list and answers "OK|" and the token; the
    ''' request waits for asProductDataAuditResultV2.
    ''' </summary>
    Friend Shared Function asProductDataAuditOperationV2(registrationNumber As String, tableName As String, fields As String, fieldsHash As String, receiver As pmsservice.pmsWebService, uploadAuthorization As EcommerceUploadAuthorizationSession) As String
        Dim context As New frmFrmPMSDataIntegration.DataAuditContext(Nothing) With {
            .UploadAuth = uploadAuthorization, .Service = receiver, .AccountId = registrationNumber}
        Dim table As New frmFrmPMSDataIntegration.DataAuditTable(Nothing) With {.TableName = tableName}
        table.Entry = New frmFrmPMSDataIntegration.DataAuditEntry(Nothing) With {.Context = context}
        Dim request As New frmFrmPMSDataIntegration.DataAuditRequest(Nothing) With {
            .PayloadDigest = fieldsHash, .AuditPayload = fields, .Table = table}
        request.AuditToken = request.IssueAuditToken()
        SyncLock PendingAudits
            PendingAudits(request.AuditToken) = request
        End SyncLock
        Return "OK|" & request.AuditToken
    End Function

    ''' <summary>
    ''' The receiver's PMSAUD1 audit of the request the token was issued for.
    ''' </summary>
    Friend Shared Function asProductDataAuditResultV2(registrationNumber As String, auditToken As String, receiver As pmsservice.pmsWebService) As String
        Dim request As frmFrmPMSDataIntegration.DataAuditRequest = Nothing
        SyncLock PendingAudits
            If Not PendingAudits.TryGetValue(auditToken, request) Then
                Throw New InvalidOperationException("No data-audit request was authorized for this token.")
            End If
            PendingAudits.Remove(auditToken)
        End SyncLock
        request.Table.Entry.Context.Service = receiver
        request.Table.Entry.Context.AccountId = registrationNumber
        Return request.GetServerAudit()
    End Function

    Friend Shared Function asProductImageInventoryOperationV2(registrationNumber As String, receiver As pmsservice.pmsWebService, uploadAuthorization As EcommerceUploadAuthorizationSession) As String
        Dim context As New frmFrmPMSDataIntegration.ImageInventoryContext(Nothing) With {
            .UploadAuth = uploadAuthorization, .Service = receiver, .AccountId = registrationNumber}
        Return context.IssueInventoryToken()
    End Function

    Friend Shared Function asProductImageInventoryResultV2(registrationNumber As String, inventoryToken As String, receiver As pmsservice.pmsWebService) As String
        Dim scope As New frmFrmPMSDataIntegration.ImageInventoryScope(Nothing) With {.Scope = inventoryToken}
        scope.Context = New frmFrmPMSDataIntegration.ImageInventoryContext(Nothing) With {.Service = receiver, .AccountId = registrationNumber}
        Return scope.GetImageInventory()
    End Function

End Class
