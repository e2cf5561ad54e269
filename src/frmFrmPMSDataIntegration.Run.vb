Imports System.Data.OleDb
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The upload run of the form: Load and Shown, the buttons, and the steps that join the pieces of
''' the other parts (receiver, capabilities, authorisation, schema maintenance, tables, images,
''' audits and the summary).
''' </summary>
Partial Public Class frmFrmPMSDataIntegration

    ''' <summary>
    ''' Set by the /upload helper run: Shown starts the upload once and closes the form, leaving
    ''' _automatedUploadExitCode as the process exit code.
    ''' </summary>
    Friend AutomatedUpload As Boolean

    ''' <summary>
    ''' conStr is taken from the hidden label each time the form loads. The diagnostic log path is
    ''' set even when debug mode is off.
    ''' </summary>
    Private Sub frmFrmPMSDataIntegration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        conStr = lblConstr.Text
        ' Debug mode depends only on whether the trigger file sits in the startup folder when the
        ' form loads. Creating or removing that file later has no effect until the form is loaded
        ' again.
        _uploadDebugEnabled = File.Exists(Path.Combine(Application.StartupPath, UploadDebugTriggerFileName))
        _uploadDiagnosticLogPath = Path.Combine(Application.StartupPath, UploadDiagnosticLogFileName)
        If _uploadDebugEnabled Then
            ' The details box exists only in debug mode. It is docked at the bottom with a fixed
            ' height of 120 and is read-only, so the run's diagnostics can be read but not edited.
            _uploadDebugDetails = New TextBox() With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical,
                                                     .Dock = DockStyle.Bottom, .Height = 120, .Name = "txtUploadDebugDetails"}
            Controls.Add(_uploadDebugDetails)
            AppendUploadDiagnosticLog("DATA UPLOAD FORM OPENED in debug mode for registration " & lblRegNo.Text.Trim())
        End If
    End Sub

    Private Sub frmFrmPMSDataIntegration_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The flag makes Shown start the automated upload at most once. In an interactive run,
        ' where AutomatedUpload is False, Shown does nothing.
        If Not AutomatedUpload OrElse _automatedUploadStarted Then Return
        _automatedUploadStarted = True
        ' The exit code is 0 only when RunEcommerceUpload returns True, meaning no failure was
        ' recorded, and 1 otherwise. Each call builds a fresh main service and authorization
        ' session.
        _automatedUploadExitCode = If(RunEcommerceUpload(CreateUploadAuthorization(New pmsservice.pmsWebService())), 0, 1)
        Environment.ExitCode = _automatedUploadExitCode
        Close()
    End Sub

    Private Sub btnStartUpload_Click(sender As Object, e As EventArgs) Handles btnStartUpload.Click
        ' The Boolean result is discarded here. The user sees the outcome only through lblInfo and
        ' lblProgress, which the run fills in itself.
        RunEcommerceUpload(CreateUploadAuthorization(New pmsservice.pmsWebService()))
    End Sub

    Private Sub btnDownloadMissingImages_Click(sender As Object, e As EventArgs) Handles btnDownloadMissingImages.Click
        ' The returned count is ignored. The text that DownloadMissingProductImages writes to
        ' lblInfo is the only feedback.
        DownloadMissingProductImages(CreateUploadAuthorization(New pmsservice.pmsWebService()))
    End Sub

    ''' <summary>
    ''' The upload authorisation session of this registration, its tokens issued by the main
    ''' service's asIssueEcommerceUploadToken.
    ''' </summary>
    Private Function CreateUploadAuthorization(mainService As pmsservice.pmsWebService) As EcommerceUploadAuthorizationSession
        ' A context holding only MainService and AccountId is enough here, because
        ' RequestUploadToken reads nothing else. Each token the session asks for therefore goes to
        ' the main service, never to the receiver.
        Dim sync As New ImageSyncContext(Nothing) With {.MainService = mainService, .AccountId = lblRegNo.Text.Trim()}
        Return New EcommerceUploadAuthorizationSession(lblRegNo.Text.Trim(), AddressOf sync.RequestUploadToken)
    End Function

    ''' <summary>
    ''' The main service and the registration's receiver (its address from asReturnValues) with the
    ''' receiver's capabilities.
    ''' </summary>
    Private Function ConnectReceiver() As ImageSyncContext
        Dim sync As New ImageSyncContext(Nothing) With {.MainService = New pmsservice.pmsWebService(), .AccountId = lblRegNo.Text.Trim()}
        ' The receiver address comes from the main service's registration values. It must be read
        ' before DownloadService exists, because the receiver URL is built from it.
        Dim receiverUrl As String = EcommerceUploadEndpointSecurity.BuildReceiverServiceUrl(ExecuteResponsiveOperation(
            AddressOf sync.ReadRegistrationValues, "Reading the receiver address...", "Receiver address lookup"))
        sync.DownloadService = New pmsservice.pmsWebService() With {.Url = receiverUrl}
        ' Capabilities are read only after DownloadService is set, because GetUploadCapabilities
        ' calls it. Scope holds the raw capabilities string, which later steps use for their
        ' policy checks and the schema stamp.
        sync.Scope = ExecuteResponsiveOperation(AddressOf sync.GetUploadCapabilities, "Reading the receiver capabilities...", "Receiver capabilities")
        Return sync
    End Function

    ''' <summary>
    ''' Runs the whole upload behind the given authorisation session and shows its summary in
    ''' lblInfo. True only for a run with no failure.
    ''' </summary>
    Friend Function RunEcommerceUpload(uploadAuthorization As EcommerceUploadAuthorizationSession) As Boolean
        Dim warnings As New List(Of String)()
        Dim failures As New List(Of String)()
        Dim timer As Stopwatch = Stopwatch.StartNew()
        ' Both buttons are disabled because DoEvents during the run still lets clicks through.
        ' They are re-enabled in Finally whatever happens.
        btnStartUpload.Enabled = False
        btnDownloadMissingImages.Enabled = False
        lblInfo.Text = ""
        Try
            conStr = lblConstr.Text
            ' A non-empty record report only adds a warning. The message box is skipped in
            ' automated runs so the helper process never waits on a dialog.
            Dim recordReport As String = asCheckRecords()
            If recordReport.Trim() <> "" Then
                warnings.Add(recordReport.Trim())
                If Not AutomatedUpload Then MsgBox(recordReport, MsgBoxStyle.Information, "PMS Data Integration")
            End If
            RemoveSpecialCharacterData()

            ' Any failure while connecting to the receiver is caught below and becomes an "Upload
            ' stopped" failure.
            Dim sync As ImageSyncContext = ConnectReceiver()
            Dim receiver As pmsservice.pmsWebService = sync.DownloadService
            ' Returning inside Try still runs Finally, but it skips the summary below. lblInfo
            ' therefore keeps the update-required message, and the run counts as failed, which
            ' gives exit code 1 in an automated run.
            If Not EcommerceUploadFailurePolicy.SupportsAtomicTable(sync.Scope) Then
                lblInfo.Text = WebsiteUpdateRequiredMessage
                Return False
            End If
            ' These shared fields are set before any table or image upload that goes through
            ' EcomPMSDataUpload.
            EcomPMSDataUpload.Receiver = receiver
            EcomPMSDataUpload.Owner = Me

            ' This is read once, before any table runs. The stamp is recorded further down only
            ' after a run with no failure, so a failed run repeats the complete ledger snapshots
            ' next time.
            Dim integrityRepairRequired As Boolean = EcommerceSchemaStampStore.RequiresCheck(conStr, LedgerFamilyRepairStampParameterName, LedgerFamilyRepairStampValue)
            ' Schema maintenance runs before the table list is read. Its failures only add
            ' warnings.
            RunServerSchemaMaintenance(sync, uploadAuthorization, warnings)

            Dim tableList As DataTable = ExecuteResponsiveOperation(Function() receiver.asGetEcommTableList(), "Reading the upload table list...", "Upload table list")
            ' UniqueId is the registration followed by the 14-digit local timestamp, for example
            ' "R12_" plus yyyyMMddHHmmss. ProductCodes is empty when "upload all" is checked. It
            ' can also be empty when userlogproduct has no rows, and ProcessTableRow then filters
            ' stock and product with WHERE 1=0.
            Dim uploader As New TableUploader() With {.Receiver = receiver, .RegistrationNo = lblRegNo.Text.Trim(), .ScriptGenerator = New clsGenerateScript(), .IntegrityRepairRequired = integrityRepairRequired,
                                          .UniqueId = lblRegNo.Text.Trim() & "_" & DateTime.Now.ToString("yyyyMMddHHmmss"), .ProductCodes = If(cbUploadAll.Checked, "", ChangedProductCodes()),
                                          .UploadedFieldNames = New Dictionary(Of String, IList(Of String))(StringComparer.OrdinalIgnoreCase)}
            ' One connection object serves every table. ProcessTableRow opens it only for MONEY
            ' and closes it in its Finally.
            uploader.Context = New UploadOperationContext(Nothing) With {.UploadAuth = uploadAuthorization, .Connection = New OleDbConnection(conStr), .Owner = Me}
            pbar.Minimum = 0
            ' Math.Max keeps the maximum at 1 for an empty table list. ProcessTableRow sets the
            ' value to its running count, which ends at Rows.Count.
            pbar.Maximum = Math.Max(1, tableList.Rows.Count)
            Dim rows As List(Of DataRow) = tableList.Rows.Cast(Of DataRow)().ToList()
            If AdvanceCheckBox.Checked Then
                ' In advanced mode each row goes to the coordinator keyed by its TableName. Failed
                ' tables are gathered into a single failure entry.
                Dim result As AdvancedUploadRunResult = AdvancedUploadRunCoordinator.Execute(rows, Function(row) Convert.ToString(row("TableName")), AddressOf uploader.ProcessTableRow)
                If result.HasFailures Then failures.Add("Tables not uploaded:" & vbCrLf & result.BuildFailedOnlySummary())
            Else
                ' In plain mode the first table that throws ends the loop, because ProcessTableRow
                ' rethrows. The Catch below records it, and images, audits and the log clearing
                ' are then skipped.
                For Each row As DataRow In rows
                    uploader.ProcessTableRow(row)
                Next
            End If

            ' Whether images go up depends only on the uploader's flags for the product table.
            If EcommerceUploadSelectionPolicy.ShouldUploadProductImages(uploader.ProductTableSeen, uploader.ProductTableCompleted) Then
                UploadProductImages(sync, uploadAuthorization, warnings, failures)
            End If
            If _uploadDebugEnabled Then
                ' Audits run only in debug mode and before the log-clearing check. Any failure
                ' they add therefore keeps the user logs for the next run.
                RunDevelopmentDataAudit(conStr, uploader.RegistrationNo, receiver, uploadAuthorization, uploader.UploadedFieldNames, failures)
                RunDevelopmentImageAudit(conStr, uploader.RegistrationNo, receiver, uploadAuthorization, failures, New HashSet(Of String)(StringComparer.OrdinalIgnoreCase))
            End If
            ' The policy gets only whether any failure was recorded. Clearing userlog and
            ' userlogproduct makes the next run without "upload all" incremental, because
            ' ChangedProductCodes and the per-table filters read those logs.
            If EcommerceUploadSelectionPolicy.ShouldAdvanceLocalSyncWatermark(failures.Count > 0) Then
                pmsRunQuery("DELETE FROM userlog", conStr)
                pmsRunQuery("DELETE FROM userlogproduct", conStr)
                If integrityRepairRequired Then EcommerceSchemaStampStore.RecordSuccess(conStr, LedgerFamilyRepairStampParameterName, LedgerFamilyRepairStampValue)
            End If
        Catch ex As Exception
            AppendUploadDiagnosticException("DATA UPLOAD FAILED", ex)
            ' An authorization refusal keeps its own message plus a support hint. Every other
            ' exception is reported as the upload having stopped.
            If TypeOf ex Is UnauthorizedAccessException Then
                failures.Add(ex.Message & " Please contact PMS Central Support Center.")
            Else
                failures.Add("Upload stopped: " & ex.Message)
            End If
        Finally
            timer.Stop()
            btnStartUpload.Enabled = True
            btnDownloadMissingImages.Enabled = True
        End Try

        ' The first line states the outcome and the elapsed time. Failures follow, then warnings,
        ' each on its own line. For example, one failure and two warnings give four lines.
        Dim summary As New StringBuilder(If(failures.Count = 0, "Upload completed", "Upload finished with errors") & " in " & FormatElapsedDuration(timer.Elapsed) & ".")
        For Each line As String In failures.Concat(warnings)
            summary.AppendLine().Append(line)
        Next
        lblInfo.Text = summary.ToString()
        lblProgress.Text = If(failures.Count = 0, "Upload completed.", "Upload finished with errors.")
        ' The same summary goes to the debug view, flagged as an error when any failure exists.
        ShowUploadDebugStatus(summary.ToString(), failures.Count > 0)
        Return failures.Count = 0
    End Function

    ''' <summary>
    ''' The product codes the user log holds, for the incremental product and stock upload.
    ''' </summary>
    Private Function ChangedProductCodes() As String
        Dim codes As New List(Of String)()
        For Each row As DataRow In pmsFillDataTable("SELECT DISTINCT pno1 FROM userlogproduct", conStr).Rows
            ' Val keeps only the leading number of each pno1. For example, "0042" becomes "42" and
            ' "A1" becomes "0". The joined list is placed unquoted inside an IN (...) filter.
            codes.Add(Val(Convert.ToString(row("pno1"))).ToString())
        Next
        ' An empty userlogproduct gives "".
        Return String.Join(",", codes.ToArray())
    End Function

    ''' <summary>
    ''' The optional backup and repair of the server-owned schema, once per receiver schema
    ''' (capabilities) stamp; a failure is a warning and never stops the upload.
    ''' </summary>
    Private Sub RunServerSchemaMaintenance(sync As ImageSyncContext, uploadAuthorization As EcommerceUploadAuthorizationSession, warnings As IList(Of String))
        Dim stamp As String
        Using sha As SHA256 = SHA256.Create()
            ' The stamp is the SHA-256 of the UTF-8 capabilities string as uppercase hex without
            ' dashes, cut to its first 32 of 64 characters. Any change in the capabilities text
            ' gives a new stamp, and so a new check.
            stamp = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(sync.Scope))).Replace("-", "").Substring(0, 32)
        End Using
        If Not EcommerceUploadSelectionPolicy.ShouldCheckNonUploadableSchema(True) OrElse
           Not EcommerceSchemaStampStore.RequiresCheck(conStr, MasterSchemaStampParameterName, stamp) Then Return
        Try
            Dim maintenance As New SchemaMaintenanceContext(Nothing) With {
                .Maintenance = New EcommerceServerSchemaMaintenance(lblRegNo.Text.Trim(), Application.StartupPath, uploadAuthorization, sync.DownloadService)}
            Dim result As EcommerceServerSchemaMaintenanceResult = ExecuteResponsiveOperation(
                AddressOf maintenance.RunBackupAndRepair, "Backing up server-owned data...", "Server schema backup and repair")
            ' The stamp is recorded only after BackupAndRepair returns. A failed maintenance is
            ' therefore tried again on the next run.
            EcommerceSchemaStampStore.RecordSuccess(conStr, MasterSchemaStampParameterName, stamp)
            ShowUploadDebugStatus("Server schema maintenance: " & result.RepairResult, False)
        Catch ex As Exception
            warnings.Add(EcommerceNonUploadableSchemaPolicy.BuildNonBlockingWarning(ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Sends the referenced product images of ProductPhotograph that the receiver's inventory
    ''' does not hold as they are: whole, with the chunked upload as fallback, keeping the local
    ''' status file beside them.
    ''' </summary>
    Private Sub UploadProductImages(sync As ImageSyncContext, uploadAuthorization As EcommerceUploadAuthorizationSession, warnings As IList(Of String), failures As IList(Of String))
        Dim receiver As pmsservice.pmsWebService = sync.DownloadService
        Dim protocol As ProductImageUploadProtocol = ProductImageUploadProtocolPolicy.SelectProtocol(sync.Scope)
        If protocol = ProductImageUploadProtocol.Blocked Then
            ' A blocked protocol is only a warning. The tables already uploaded still count as
            ' successful.
            warnings.Add(WebsiteUpdateRequiredMessage)
            Return
        End If
        Dim registrationNumber As String = lblRegNo.Text.Trim()
        ' The inventory operation is started first. Its token is then used to read the result.
        Dim inventoryToken As String = EcomPMSDataUpload.asProductImageInventoryOperationV2(registrationNumber, receiver, uploadAuthorization)
        Dim inventory As ProductImageUploadInventory = ProductImageUploadInventory.Parse(ExecuteResponsiveOperation(
            Function() EcomPMSDataUpload.asProductImageInventoryResultV2(registrationNumber, inventoryToken, receiver),
            "Reading the receiver image inventory...", "Receiver image inventory"))
        Dim imageDirectory As String = Path.Combine(Application.StartupPath, "ProductPhotograph")
        Dim statusPath As String = Path.Combine(imageDirectory, ProductImageLocalStatusStore.StatusFileName)
        ' The local status is updated after each uploaded image but written back only when
        ' ShouldCheckpointStatus accepts the running count.
        Dim localStatus As ProductImageUploadInventory = ProductImageLocalStatusStore.Load(statusPath)
        ' A bare uploader carrying only receiver, registration and context is enough here, because
        ' ImageUploadState reads only those through Owner.Parent.
        Dim owner As New ImageUploadOwner(Nothing) With {.Parent = New TableUploader() With {.Receiver = receiver, .RegistrationNo = registrationNumber,
                                                                                  .Context = New UploadOperationContext(Nothing) With {.UploadAuth = uploadAuthorization, .Owner = Me}}}
        Dim missing As New List(Of String)()
        Dim uploaded As Integer = 0
        Dim names As List(Of String) = LoadReferencedProductImageNames()
        For index As Integer = 0 To names.Count - 1
            Dim name As String = names(index)
            lblProgress.Text = "Product image " & (index + 1).ToString() & "/" & names.Count.ToString() & ": " & name
            ' DoEvents lets the progress label repaint between images.
            Application.DoEvents()
            Dim fullName As String = Path.Combine(imageDirectory, name)
            ' Missing local files are collected into one warning. They are not counted as
            ' failures.
            If Not File.Exists(fullName) Then
                missing.Add(name)
                Continue For
            End If
            Try
                Dim fingerprint As ProductImageFingerprint = ProductImageFingerprint.FromFile(fullName)
                ' An image is skipped when the receiver already holds the same name, length and
                ' hash.
                If inventory.IsCurrent(name, fingerprint.Length, fingerprint.Sha256) Then Continue For
                ' The one owner object is reused across all images. UserId must be set to this
                ' image's name before the token is issued, because both the token and the upload
                ' read it.
                owner.UserId = name
                Dim state As New ImageUploadState(Nothing) With {.Fingerprint = fingerprint, .ImageBytes = File.ReadAllBytes(fullName), .Owner = owner}
                ' The token is issued first because it is bound to the name and the fingerprint
                ' hash that the upload then sends.
                state.Authorization = ExecuteResponsiveOperation(AddressOf state.IssueUploadToken, "Authorizing product image " & name & "...", "Central image authorization")
                Dim response As String = ExecuteResponsiveOperation(AddressOf state.UploadImage, "Uploading product image " & name & "...", "Receiver whole-image upload")
                Dim usedProtocol As String = "whole-v2"
                ' The chunked fallback is used only when all three conditions hold: the
                ' whole-image reply is not OK, the policy accepts that reply, and the capabilities
                ' allow authenticated chunks.
                If Not String.Equals(response, "OK", StringComparison.OrdinalIgnoreCase) AndAlso
                   ProductImageUploadProtocolPolicy.ShouldFallbackAfterWholeResponse(response) AndAlso
                   ProductImageUploadProtocolPolicy.CanUseAuthenticatedChunkFallback(sync.Scope) Then
                    response = asUploadEcommerceProductImageOnCloudV2Chunks(fullName, name, fingerprint, receiver, uploadAuthorization)
                    usedProtocol = "chunk-v2"
                End If
                If Not String.Equals(response, "OK", StringComparison.OrdinalIgnoreCase) Then
                    ' A failed image is recorded and the loop moves on to the next image.
                    failures.Add("Product image " & name & ": " & response)
                    Continue For
                End If
                ' The protocol that finally succeeded is stored with the fingerprint.
                localStatus.RecordUploaded(name, fingerprint.Length, fingerprint.Sha256, fingerprint.LastWriteUtcTicks, DateTime.UtcNow.Ticks, usedProtocol)
                uploaded += 1
                If ProductImageUploadTransferPolicy.ShouldCheckpointStatus(uploaded) Then ProductImageLocalStatusStore.TrySave(statusPath, localStatus)
            Catch ex As Exception
                ' Exceptions are caught per image, so one bad file does not stop the rest.
                failures.Add("Product image " & name & ": " & ex.Message)
                AppendUploadDiagnosticException("PRODUCT IMAGE UPLOAD FAILED: " & name, ex)
            End Try
        Next
        Dim missingWarning As String = ProductImageUploadTransferPolicy.BuildMissingLocalFilesWarning(missing)
        If missingWarning <> "" Then warnings.Add(missingWarning)
        ' The count line is always added, even when it is 0.
        warnings.Add(uploaded.ToString() & " product image(s) uploaded.")
    End Sub

    ''' <summary>
    ''' Brings the images of the receiver's inventory that ProductPhotograph lacks, each checked
    ''' against the inventory's length and hash; answers how many were saved.
    ''' </summary>
    Friend Function DownloadMissingProductImages(uploadAuthorization As EcommerceUploadAuthorizationSession) As Integer
        Dim downloaded As Integer = 0
        Dim failures As New List(Of String)()
        Try
            Dim sync As ImageSyncContext = ConnectReceiver()
            ' Without the download capability the user gets a message box, and lblInfo is left
            ' unchanged.
            If Not ProductImageUploadProtocolPolicy.CanDownloadMissingImages(sync.Scope) Then
                MsgBox(WebsiteUpdateRequiredMessage, MsgBoxStyle.Information, "PMS Data Integration")
                Return 0
            End If
            sync.Auth = New ImageSyncAuth(Nothing) With {.UploadAuth = uploadAuthorization}
            Dim inventoryToken As String = ExecuteResponsiveOperation(AddressOf sync.Auth.IssueInventoryToken, "Authorizing the image inventory...", "Central image-inventory authorization")
            ' Scope is overwritten with the inventory token, because GetImageInventory sends Scope
            ' to the receiver. The capabilities string is no longer needed after the check above.
            sync.Scope = inventoryToken
            Dim inventory As ProductImageUploadInventory = ProductImageUploadInventory.Parse(ExecuteResponsiveOperation(
                AddressOf sync.GetImageInventory, "Reading the receiver image inventory...", "Receiver image inventory"))
            Dim imageDirectory As String = Path.Combine(Application.StartupPath, "ProductPhotograph")
            For Each name As String In inventory.GetFileNames()
                ' Images already present locally are skipped, so an existing file is never
                ' replaced.
                If File.Exists(Path.Combine(imageDirectory, name)) Then Continue For
                Try
                    Dim entry As ProductImageStatusEntry = Nothing
                    ' The result is ignored, so entry may be Nothing here. The info reply below
                    ' sets item.StatusEntry before the download token and the download read its
                    ' hash.
                    inventory.TryGetEntry(name, entry)
                    Dim item As New ImageSyncItem(Nothing) With {.ItemKey = name, .StatusEntry = entry, .Context = sync}
                    Dim info As New ImageInfoRequest(Nothing) With {.Item = item}
                    ' Each image needs two tokens, one for the info request and one for the
                    ' download, each issued just before its own call.
                    info.Authorization = ExecuteResponsiveOperation(AddressOf item.IssueInventoryToken, "Authorizing " & name & "...", "Central image-info authorization")
                    ProductImageUploadInventory.Parse(ExecuteResponsiveOperation(AddressOf info.GetImageInfo, "Reading " & name & "...", "Receiver image info")).TryGetEntry(name, item.StatusEntry)
                    Dim download As New ImageDownloadRequest(Nothing) With {.Item = item}
                    download.Authorization = ExecuteResponsiveOperation(AddressOf item.IssueDownloadToken, "Authorizing " & name & "...", "Central image-download authorization")
                    Dim content As Byte() = ExecuteResponsiveOperation(AddressOf download.DownloadImage, "Downloading " & name & "...", "Receiver image download")
                    ' Only a verified save of a still-missing file counts as downloaded.
                    ' AlreadyExists adds nothing.
                    If ProductImageMissingFileStore.SaveVerifiedIfMissing(imageDirectory, name, content, item.StatusEntry.Length, item.StatusEntry.Sha256, item.StatusEntry.ClientLastWriteUtcTicks) = ProductImageMissingFileSaveResult.Downloaded Then
                        downloaded += 1
                    End If
                Catch ex As Exception
                    ' A failure on one image is recorded, and the loop continues with the next
                    ' name.
                    failures.Add(name & ": " & ex.Message)
                End Try
            Next
        Catch ex As Exception
            ' An exception outside the loop, such as a connection or inventory failure, ends the
            ' whole download and is recorded once.
            failures.Add(ex.Message)
        End Try
        ' For example, 3 downloads and one failure give "3 missing product image(s) downloaded."
        ' followed by the failure on its own line.
        lblInfo.Text = downloaded.ToString() & " missing product image(s) downloaded." & If(failures.Count = 0, "", vbCrLf & String.Join(vbCrLf, failures.ToArray()))
        Return downloaded
    End Function

End Class
