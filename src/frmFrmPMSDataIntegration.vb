' Maintains and verifies the ecommerce copy of a local OLE DB database. RemoveSpecialCharacterData
' strips '|' and apostrophe characters from text columns once, guarded by a flag row.
' asCheckRecords reports empty product tables and a missing image folder. The upload functions
' send files and product images to a receiver in chunks through EcomPMSDataUpload, after getting
' an authorization token first. The development audits compare local table hashes and image
' fingerprints with what the receiver reports. Receiver calls go through
' ExecuteResponsiveOperation with a progress text and an operation label. Failures come back as
' "FAILED|..." strings or are added to a list the caller supplies, so most errors do not propagate
' as exceptions.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports lannoNo.pmsservice
Imports System.Net
Imports System.Text


Partial Public Class frmFrmPMSDataIntegration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Connection string read by RemoveSpecialCharacterData and LoadReferencedProductImageNames; it
    ''' must hold a valid OLE DB connection string before either of them is called.
    ''' </summary>
    Dim conStr As String
    Friend WithEvents lblProgress As Label
    ''' <summary>
    ''' The Text of this label is used as the connection string by asCheckRecords, so the label
    ''' carries state as well as display text.
    ''' </summary>
    Public WithEvents lblConstr As Label

    ''' <summary>
    ''' Returns "ok" after a full cleanup and "" after an exception shown in a message box. When the
    ''' flag row already holds 0, Exit Function leaves the String result at its default of Nothing.
    ''' </summary>
    Public Function RemoveSpecialCharacterData() As String
        Dim dtSpecial As New DataTable()
        Dim DtTempTable As New DataTable()

        Dim pmsWebService As New pmsservice.pmsWebService
        Dim Sql As String

        Dim cmd As New OleDbCommand
        ' The connection is opened before the flag check and closed on every exit path: the early
        ' exit, success and the Catch block.
        Dim objConnection As New OleDbConnection(conStr)
        objConnection.Open()
        cmd.Connection = objConnection

        Sql = "Select * from parameter2 where fieldname1='REMOVESPACELCHARCTER'"
        Using da As New OleDbDataAdapter(Sql, conStr)
            da.Fill(dtSpecial)
        End Using
        ' Flag handling: a missing row is inserted with 0 and the cleanup runs; a value of 1 is
        ' reset to 0 and the cleanup runs; a value of 0 skips the cleanup. The flag is written
        ' before any column is cleaned, so a later call skips the cleanup even if this run fails
        ' partway.
        If dtSpecial.Rows.Count = 0 Then
            Sql = "INSERT INTO PARAMETER2(FIELDNAME1,FIELDVALUE1,FILEDVALUE2)VALUES('REMOVESPACELCHARCTER',0,'" & Date.Now.ToString() & "')"
        ElseIf dtSpecial.Rows(0)("FieldValue1") = 1 Then
            Sql = "UPDATE PARAMETER2 SET FIELDVALUE1=0 WHERE FIELDNAME1='REMOVESPACELCHARCTER'"
        ElseIf dtSpecial.Rows(0)("FieldValue1") = 0 Then
            objConnection.Close()
            Exit Function
        End If
        Try
            cmd.CommandText = Sql
            cmd.ExecuteNonQuery()

            dtSpecial = New DataTable
            ' The web service supplies the list of ecommerce tables. GetSchemaOfTables turns it
            ' into one schema row per column, carrying TABLE_NAME, COLUMN_NAME and DATA_TYPE.
            dtSpecial = pmsWebService.asGetEcommTableList
            DtTempTable = GetSchemaOfTables(dtSpecial)
            DtTempTable.TableName = "tbl"

            For Each row As DataRow In DtTempTable.Rows
                Do
                    ' DATA_TYPE 130 is the OLE DB code for wide-character string columns
                    ' (OleDbType.WChar), so only text columns are rewritten.
                    If row.Item("DATA_TYPE") = 130 Then
                        ' Removes only the first '|' from each value that contains one by joining
                        ' the text before it with the text after it. Example: "ab|cd" has instr 3,
                        ' so mid(1,2) gives "ab" and mid(4, 5-3-1+1=2) gives "cd", and the result
                        ' is "abcd".
                        Sql = "update [" & row.Item("TABLE_NAME") & "] set [" & row.Item("COLUMN_NAME") & "] = mid([" _
                                  & row.Item("COLUMN_NAME") & "],1,instr([" & row.Item("COLUMN_NAME") & "],'|') -1)+ '' + mid([" _
                                  & row.Item("COLUMN_NAME") & "],instr([" & row.Item("COLUMN_NAME") & "],'|')" + " + Len('|'),len([" & row.Item("COLUMN_NAME") & "])-instr([" & row.Item("COLUMN_NAME") & "],'|')- Len('|')+1) where instr ([" & row.Item("COLUMN_NAME") & "],'|')>0 "
                        cmd.CommandText = Sql
                        ' Each statement removes a single occurrence per row, so any affected row
                        ' restarts the loop from the '|' pass. The column is finished only when
                        ' both passes report zero rows changed; "a|b|c" therefore takes two
                        ' passes.
                        If cmd.ExecuteNonQuery() <> 0 Then
                            Continue Do
                        End If
                        ' The same single-occurrence removal for apostrophes; inside a Jet SQL
                        ' literal '''' is one apostrophe character.
                        Sql = "update [" & row.Item("TABLE_NAME") & "] set [" & row.Item("COLUMN_NAME") & "] = mid([" _
                                  & row.Item("COLUMN_NAME") & "],1,instr([" & row.Item("COLUMN_NAME") & "],'''') -1)+ '' + mid([" _
                                  & row.Item("COLUMN_NAME") & "],instr([" & row.Item("COLUMN_NAME") & "],'''')" + " + Len(''''),len([" & row.Item("COLUMN_NAME") & "])-instr([" & row.Item("COLUMN_NAME") & "],'''')- Len('''')+1) where instr ([" & row.Item("COLUMN_NAME") & "],'''')>0 "
                        cmd.CommandText = Sql
                        If cmd.ExecuteNonQuery() <> 0 Then
                            Continue Do
                        End If
                    End If
                    ' Reached by non-text columns and by text columns in which neither character
                    ' remains.
                    Exit Do
                Loop
            Next
            objConnection.Close()

            Return "ok"
        Catch ex As Exception
            If objConnection.State <> ConnectionState.Closed Then objConnection.Close()
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds a multi-line report with one line per missing item; an empty string means every check
    ''' passed. All queries use lblConstr.Text as the connection string.
    ''' </summary>
    Public Function asCheckRecords() As String
        Dim objDataTable As New DataTable
        Dim sb As New Text.StringBuilder

        ' Each ProdLevel table is loaded in full only to test whether it has any rows; a fresh
        ' DataTable before each fill keeps earlier rows from being counted.
        Using Da As New OleDbDataAdapter("Select * from ProdLevel1", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count = 0 Then
            sb.Append("Level1 Has No Record Found!")
            sb.AppendLine()
        End If
        objDataTable = New DataTable
        Using Da As New OleDbDataAdapter("Select * from ProdLevel2", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count = 0 Then
            sb.Append("Level2 Has No Record Found!")
            sb.AppendLine()
        End If
        objDataTable = New DataTable
        Using Da As New OleDbDataAdapter("Select * from ProdLevel3", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count = 0 Then
            sb.Append("Level3 Has No Record Found!")
            sb.AppendLine()
        End If
        objDataTable = New DataTable
        Using Da As New OleDbDataAdapter("Select * from ProdLevel4", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count = 0 Then
            sb.Append("Level4 Has No Record Found!")
            sb.AppendLine()
        End If

        Dim iCommitedVou As Long = 0
        objDataTable = New DataTable
        ' A count(*) query returns exactly one row, so in practice the ElseIf branch reads the
        ' total and reports "Product Not Found" when it is zero.
        Using Da As New OleDbDataAdapter("Select count(*) as tot from Product", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count = 0 Then
            If Val(objDataTable.Rows(0)("tot").ToString) = 0 Then
                sb.Append("Product Not Found")
                sb.AppendLine()
            End If
        ElseIf objDataTable.Rows.Count > 0 Then
            If Val(objDataTable.Rows(0)("tot").ToString) = 0 Then
                sb.Append("Product Not Found")
                sb.AppendLine()
            End If
            iCommitedVou = Convert.ToInt32(objDataTable.Rows(0)("tot"))
        End If
        objDataTable = New DataTable
        ' The stock count is read by column position because this query gives the count no alias.
        Using Da As New OleDbDataAdapter("Select count(*) as tot from stock", lblConstr.Text)
            Da.Fill(objDataTable)
        End Using
        If objDataTable.Rows.Count > 0 Then
            If Val(objDataTable.Rows(0)(0).ToString) = 0 Then
                sb.Append("Stock Not Found")
                sb.AppendLine()
            End If
        End If

        ' When the folder is missing, the report is returned at once and the file count below is
        ' skipped.
        Dim startFolder As String = Application.StartupPath & "\ProductPhotograph"
        If IO.Directory.Exists(startFolder) = False Then
            sb.Append("Product's Images Not Found!")
            sb.AppendLine()
            Return sb.ToString
        End If

        Dim dirInfo As New DirectoryInfo(startFolder)
        ' Counts only files directly in the folder, of any extension; subfolders are not searched.
        If dirInfo.GetFiles.Count = 0 Then
            sb.Append("Product's Images Not Found!")
            sb.AppendLine()
        End If

        Return sb.ToString
    End Function

    ''' <summary>
    '''     Compares the hash of every local table with the receiver's hash
    '''     and collects the mismatches in failures.
    ''' </summary>
    Private Sub RunDevelopmentDataAudit(localConnectionString As String,
                                        registrationNumber As String,
                                        receiver As pmsservice.pmsWebService,
                                        uploadAuthorization As EcommerceUploadAuthorizationSession,
                                        tableFields As IDictionary(Of String, IList(Of String)),
                                        failures As IList(Of String))
        ' Logs the start of the audit. Each table is then checked on its own, so an exception for
        ' one table is recorded as a failure and the loop moves on to the next table.
        AppendUploadDiagnosticLog("DEVELOPMENT DATA AUDIT STARTED. This expensive verification only runs while ErrorLogA.txt exists.")
        Dim matchedTables = 0
        For Each sourceEntry As KeyValuePair(Of String, IList(Of String)) In tableFields
            Dim tableName = sourceEntry.Key
            Try
                lblProgress.Text = "Development verification: " & tableName
                ' DoEvents lets the form repaint the progress label between tables, because the
                ' loop runs on the UI thread.
                Application.DoEvents()
                ' The serialized field list is sent to the receiver together with its SHA-256, so
                ' both sides hash the same columns in the same order.
                Dim fields = EcommerceUploadDataAudit.SerializeFieldNames(sourceEntry.Value)
                Dim localResult = ExecuteResponsiveOperation(
                    Function() EcommerceUploadDataAudit.ComputeLocal(localConnectionString, tableName, sourceEntry.Value),
                    "Hashing local data for " & tableName & "...",
                    "Local development audit for " & tableName)
                Dim fieldsHash = EcommerceUploadDataAudit.ComputePayloadSha256(fields)
                Dim receiverOperation = ExecuteResponsiveOperation(
                    Function() EcomPMSDataUpload.asProductDataAuditOperationV2(registrationNumber, tableName, fields, fieldsHash, receiver, uploadAuthorization),
                    "Authorizing development verification for " & tableName & "...",
                    "Central development-audit authorization")
                ' Everything after the first three characters of the authorization response is
                ' passed on as the operation reference. A response shorter than three characters
                ' makes Substring throw, and that is recorded as this table's failure.
                Dim receiverResult = EcommerceUploadDataAuditResult.Parse(ExecuteResponsiveOperation(
                    Function() EcomPMSDataUpload.asProductDataAuditResultV2(registrationNumber, receiverOperation.Substring(3), receiver),
                    "Hashing receiver data for " & tableName & "...",
                    "Receiver development audit for " & tableName))
                ' A match only counts and logs. A mismatch records both row counts and both
                ' hashes, so a maintainer can tell a row-count difference from a content
                ' difference.
                If EcommerceUploadDataAudit.Matches(localResult, receiverResult) Then
                    matchedTables += 1
                    AppendUploadDiagnosticLog("DEVELOPMENT DATA AUDIT MATCH: table=" & tableName & "; rows=" & localResult.RowCount.ToString() & "; fields=" & localResult.FieldCount.ToString() & "; sha256=" & localResult.Sha256)
                Else
                    Dim failure As String = tableName & ": local rows=" & localResult.RowCount.ToString() & ", receiver rows=" & receiverResult.RowCount.ToString() & ", local hash=" & localResult.Sha256 & ", receiver hash=" & receiverResult.Sha256
                    failures.Add(failure)
                    AppendUploadDiagnosticLog("DEVELOPMENT DATA AUDIT MISMATCH: " & failure)
                End If
            Catch ex As Exception
                Dim failure = tableName & ": " & ex.Message
                failures.Add(failure)
                AppendUploadDiagnosticException("DEVELOPMENT DATA AUDIT FAILED: " & tableName, ex)
            End Try
        Next
        ' failures is the caller's list, so its count here includes any entries the caller added
        ' before this call.
        AppendUploadDiagnosticLog("DEVELOPMENT DATA AUDIT ENDED. Matched=" & matchedTables.ToString() & "; checked=" & tableFields.Count.ToString() & "; failures=" & failures.Count.ToString() & ".")
    End Sub

    ''' <summary>
    ''' Builds the set of image names the database references and checks each one against its local
    ''' file and the receiver's inventory, then checks the inventory for names nobody references.
    ''' Missing local files are only logged and passed back through missingLocalImageNames, which
    ''' may be Nothing, and are not counted as failures.
    ''' </summary>
    Private Sub RunDevelopmentImageAudit(localConnectionString As String,
                                         registrationNumber As String,
                                         receiver As pmsservice.pmsWebService,
                                         uploadAuthorization As EcommerceUploadAuthorizationSession,
                                         failures As IList(Of String),
                                         missingLocalImageNames As ISet(Of String))
        Try
            AppendUploadDiagnosticLog("DEVELOPMENT IMAGE AUDIT STARTED.")
            ' The text starts with " union all" because it is appended to the product-table
            ' select. It adds Eproduct's four image columns, the imgpath of the four ProdLevel
            ' tables and the two company QR columns, keeping only non-empty names.
            Dim productImageSql As String = " union all " & vbCrLf &
                    "Select img as ImgProductPath from (Select ProdImage1 as img,Sno from Eproduct " &
                    " union all " & vbCrLf &
                    "Select ProdImage2 as img,Sno from Eproduct " &
                    " union all " & vbCrLf &
                    "Select ProdImage3 as img,Sno from Eproduct " &
                    " union all " & vbCrLf &
                    "Select ProdImage4 as img,Sno from Eproduct " &
                    " union all " & vbCrLf &
                    "Select imgpath as img,Sno from ProdLevel1 " &
                    " union all " & vbCrLf &
                    "Select imgpath as img,Sno from ProdLevel2 " &
                    " union all " & vbCrLf &
                    "Select imgpath as img,Sno from ProdLevel3 " &
                    " union all " & vbCrLf &
                    "Select imgpath as img,Sno from ProdLevel4 " &
                    " union all " & vbCrLf &
                    "Select Bakn2QrCodeImage as img,1 as Sno from company " &
                    " union all " & vbCrLf &
                    "Select Bakn1QrCodeImage as img,1 as Sno from company) as oth WHERE IIF(img IS NULL,'',img)<>'' "

            Dim sourceTable As New DataTable()
            Using adapter As New OleDbDataAdapter("Select ImgProductPath from product WHERE IIF(ImgProductPath IS NULL,'',ImgProductPath)<>'' " _
                   & productImageSql, localConnectionString)
                adapter.Fill(sourceTable)
            End Using

            ' The comparison ignores case, so the same file named with different casing in several
            ' tables is checked once.
            Dim referencedNames As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each sourceRow As DataRow In sourceTable.Rows
                Dim value = Convert.ToString(sourceRow("ImgProductPath")).Trim()
                If value <> "" Then referencedNames.Add(value)
            Next


            ' The receiver inventory is fetched in two steps: the authorization call returns a
            ' completion value, and the result call exchanges it for the inventory text that
            ' ProductImageUploadInventory parses.
            Dim receiverCompletion = ExecuteResponsiveOperation(
                Function() EcomPMSDataUpload.asProductImageInventoryOperationV2(registrationNumber, receiver, uploadAuthorization),
                "Authorizing final development image verification...",
                "Central final image-inventory authorization")
            Dim receiverInventory = ProductImageUploadInventory.Parse(
                ExecuteResponsiveOperation(
                    Function() EcomPMSDataUpload.asProductImageInventoryResultV2(registrationNumber, receiverCompletion, receiver),
                    "Reading final receiver image inventory...",
                    "Final receiver image-inventory verification"))

            Dim imageDirectory = Path.Combine(Application.StartupPath, "ProductPhotograph")
            For Each imageName In referencedNames
                ' A name must equal its own file-name part, so values such as "sub\a.jpg" or
                ' "..\a.jpg" are reported as failures and never opened from disk.
                If Not String.Equals(Path.GetFileName(imageName), imageName, StringComparison.Ordinal) Then
                    failures.Add("Image " & imageName & " has an unsafe file name.")
                    Continue For
                End If
                Dim imageFile = Path.Combine(imageDirectory, imageName)
                If Not File.Exists(imageFile) Then
                    If missingLocalImageNames IsNot Nothing Then missingLocalImageNames.Add(imageName)
                    AppendUploadDiagnosticLog("DEVELOPMENT IMAGE AUDIT WARNING: referenced image is missing locally: " & imageName)
                    Continue For
                End If
                Dim fingerprint = ProductImageFingerprint.FromFile(imageFile)
                ' The receiver's entry must agree on both length and SHA-256 with the local file;
                ' a missing entry also fails this check.
                If Not receiverInventory.IsCurrent(imageName, fingerprint.Length, fingerprint.Sha256) Then
                    failures.Add("Image " & imageName & " does not match the receiver inventory.")
                End If
            Next

            ' Reverse check: any receiver file absent from the referenced set (compared without
            ' regard to case) is a failure, so stale uploads are caught.
            For Each receiverImageName In receiverInventory.GetFileNames()
                If Not referencedNames.Contains(receiverImageName) Then
                    failures.Add("Receiver contains an unreferenced product image: " & receiverImageName)
                End If
            Next
            AppendUploadDiagnosticLog("DEVELOPMENT IMAGE AUDIT ENDED. Referenced=" & referencedNames.Count.ToString() & "; receiver inventory=" & receiverInventory.Count.ToString() & "; total development failures=" & failures.Count.ToString() & ".")
        Catch ex As Exception
            failures.Add("Product images: " & ex.Message)
            AppendUploadDiagnosticException("DEVELOPMENT IMAGE AUDIT FAILED", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uploads a file in chunks of up to 512 KiB and returns "OK" only when the receiver answers
    ''' "OK|COMPLETE". Otherwise it returns "FAILED|AUTH|...", "FAILED|VALIDATION|..." or "FAILED: "
    ''' followed by an exception message.
    ''' </summary>
    Public Function asUploadEcommerceFileOnCloud(ByVal asFullFileName As String, ByVal asFName As String, ByVal obj As Object, ByVal uploadAuthorization As EcommerceUploadAuthorizationSession) As String
        Dim totalUploadedByteCount As Long = 0
        Dim bufferSize As Integer = 524288
        Dim buffer(bufferSize - 1) As Byte

        ' Get the size of the file
        Dim fileSize As Long = New FileInfo(asFullFileName).Length
        Dim uploadFileHash As String = Nothing
        Dim uploadAuthorizationToken As String = Nothing
        Dim receiverCompletedUpload As Boolean = False
        If uploadAuthorization Is Nothing Then Return "FAILED|AUTH|Secure upload authorization is unavailable."
        ' The SHA-256 of the whole file and the authorization token go with every chunk, so the
        ' receiver can tie each chunk to the authorized content. The hasher receives 128 MiB as
        ' its second argument.
        uploadFileHash = EcommerceUploadPayloadHasher.ComputeFileSha256(asFullFileName, 128 * 1024 * 1024)
        uploadAuthorizationToken = ExecuteResponsiveOperation(
            Function() EcomPMSDataUpload.asAuthorizeFileContentUploadV2(asFName, uploadFileHash, uploadAuthorization),
            "Authorizing upload file " & asFName & "...",
            "Central file-upload authorization")
        ' Sequential buffered stream access avoids an unbounded File.ReadAllBytes
        ' allocation for high-resolution photographs.
        Dim imageFileStream As New FileStream(asFullFileName, FileMode.Open, FileAccess.Read)
        Dim totalChunkCount As Integer = 0
        Dim chunkStatus As String
        Dim totalUploadProgress As Double = fileSize / buffer.Length
        Dim retryCountCalculate As Integer = 0
        Dim byteCountRead As Integer = 0

        Try

            imageFileStream.Position = (totalUploadedByteCount)
            ' Example: a file of 1,200,000 bytes is sent as chunks of 524288, 524288 and 151424
            ' bytes at offsets 0, 524288 and 1048576. A zero-byte file sends nothing, so
            ' completion is never acknowledged and the VALIDATION failure is returned.
            Do Until totalUploadedByteCount = fileSize
                Application.DoEvents()
                ' A short read happens on the last chunk. The buffer is then replaced by a copy of
                ' exactly the bytes read, so the receiver is not sent stale bytes from the
                ' previous chunk.
                byteCountRead = imageFileStream.Read(buffer, 0, bufferSize)
                ' If total upload bytes are equal to files total size then buffer array will be filled.
                If byteCountRead <> buffer.Length Then
                    ' In case the total file size is not divisible by buffer size. Then
                    ' resize array size to number of bytes read.
                    bufferSize = byteCountRead
                    Dim filebyte((byteCountRead) - 1) As Byte
                    Array.Copy(buffer, filebyte, byteCountRead)
                    buffer = filebyte
                    filebyte = Nothing
                End If
                ' A non-OK reply resends the same chunk at the same offset. With
                ' retryCountCalculate starting at 0, a chunk is sent at most four times before the
                ' rejection is thrown. An exception from the call itself is not retried; it is
                ' wrapped and turned into "FAILED: ..." by the outer Catch.
                Do
                    chunkStatus = ""
                    Try
                        chunkStatus = ExecuteResponsiveOperation(
                            Function() EcomPMSDataUpload.asAppendFileContentV2(asFName, buffer, totalUploadedByteCount, uploadFileHash, uploadAuthorizationToken),
                            "Uploading " & asFName & ": bytes " & totalUploadedByteCount.ToString() & "-" & (totalUploadedByteCount + byteCountRead - 1).ToString() & " of " & fileSize.ToString() & "...",
                            "Receiver file-chunk upload")
                    Catch invokeException As Exception
                        Throw New InvalidOperationException("Receiver did not accept file chunk at offset " & totalUploadedByteCount.ToString() & ".", invokeException)
                    End Try
                    totalChunkCount += 1
                    If chunkStatus IsNot Nothing AndAlso chunkStatus.StartsWith("OK|", StringComparison.OrdinalIgnoreCase) Then Exit Do
                    If retryCountCalculate >= 3 Then
                        Throw New InvalidOperationException("Receiver rejected file chunk at offset " & totalUploadedByteCount.ToString() & ": " & chunkStatus)
                    End If
                    retryCountCalculate += 1
                Loop
                ' The retry budget applies per chunk, so it is reset after each accepted chunk.
                retryCountCalculate = 0
                ' Only an exact "OK|COMPLETE" marks completion; other "OK|" replies simply advance
                ' the offset by the bytes read.
                If String.Equals(chunkStatus, "OK|COMPLETE", StringComparison.OrdinalIgnoreCase) Then receiverCompletedUpload = True
                totalUploadedByteCount += byteCountRead

            Loop
            imageFileStream.Position = (totalUploadedByteCount)
            imageFileStream.Close()
            ' Reaching the end of the file is not enough: the receiver must also have confirmed
            ' completion on one of the chunks.
            If Not receiverCompletedUpload Then Return "FAILED|VALIDATION|Receiver did not acknowledge the completed upload file."
        Catch exception As Exception
            imageFileStream?.Close()
            Return "FAILED: " & exception.Message
        End Try

        Return "OK"
    End Function

    ''' <summary>
    ''' Uploads a product image in bounded chunks as a fallback, starting
    ''' again from the beginning after a transient failure.
    ''' </summary>
    Private Function asUploadEcommerceProductImageOnCloudV2Chunks(fullFileName As String, fileName As String, fingerprint As ProductImageFingerprint, receiver As pmsservice.pmsWebService, authorization As EcommerceUploadAuthorizationSession) As String
        If receiver Is Nothing Then Return "FAILED|VALIDATION|Image receiver is unavailable."
        If authorization Is Nothing Then Return "FAILED|AUTH|Image authorization is unavailable."
        Dim lastResponse = "FAILED|TRANSIENT|Authenticated image fallback did not complete."
        ' At most two attempts. Each attempt requests a fresh image authorization and restarts
        ' from offset 0 with a new stream, so no partial state carries over.
        For attempt = 1 To 2
            Try
                Dim imageAuthorization = ExecuteResponsiveOperation(
                Function() EcomPMSDataUpload.asAuthorizeProductImageContentUploadV2(fileName, fingerprint.Sha256, fingerprint.Length, authorization),
                "Authorizing product image " & fileName & "...",
                "Central image-chunk authorization")
                Dim uploadOffset = 0L
                Dim completed = False
                Using imageStream = New FileStream(fullFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
                    ' The file can be replaced before this fallback begins.
                    ' Verify the stream length and re-read every chunk from
                    ' disk instead of retaining a whole product image in memory.
                    If imageStream.Length <> fingerprint.Length Then Return "FAILED|VALIDATION|Local image changed before fallback upload."
                    While uploadOffset < fingerprint.Length
                        ' Chunks are at most 32768 bytes. For example, a 70,000-byte image is sent
                        ' as 32768, 32768 and 4464 bytes.
                        Dim chunkLength = CInt(Math.Min(32768L, fingerprint.Length - uploadOffset))
                        Dim buffer(chunkLength - 1) As Byte
                        ' A short read throws. The Catch turns it into a TRANSIENT response, so
                        ' the second attempt starts over.
                        If imageStream.Read(buffer, 0, chunkLength) <> chunkLength Then Throw New EndOfStreamException("Local image could not be read completely.")
                        lastResponse = ExecuteResponsiveOperation(
                    Function() EcomPMSDataUpload.asAppendProductImageContentV2(fileName, buffer, uploadOffset, fingerprint.Sha256, fingerprint.Length, imageAuthorization),
                    "Uploading product image " & fileName & ": bytes " & uploadOffset.ToString() & "-" & (uploadOffset + chunkLength - 1).ToString() & "...",
                    "Receiver image-chunk upload")
                        ' Any non-OK reply stops this attempt. completed is reassigned on every
                        ' chunk, so only the last accepted chunk's reply decides success.
                        If Not lastResponse.StartsWith("OK|", StringComparison.OrdinalIgnoreCase) Then Exit While
                        uploadOffset += chunkLength
                        completed = String.Equals(lastResponse, "OK|COMPLETE", StringComparison.OrdinalIgnoreCase)
                    End While
                End Using
                If completed Then Return "OK"
                ' A reply that ends the attempt, including an "OK|" reply without COMPLETE, goes
                ' to the policy. If the policy declines a further attempt, the reply is returned
                ' as it is.
                If Not ProductImageUploadProtocolPolicy.ShouldFallbackAfterWholeResponse(lastResponse) Then Return lastResponse
            Catch ex As Exception
                ' Exceptions become TRANSIENT responses. After the second attempt, the last
                ' response of either kind is returned.
                lastResponse = "FAILED|TRANSIENT|" & ex.Message
            End Try
        Next
        Return lastResponse
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Collects only product images that the source database still references.
    ''' </summary>
    Private Function LoadReferencedProductImageNames() As List(Of String)
        ' The same union of Eproduct, ProdLevel and company image columns used by the image audit,
        ' appended to the select of non-empty product image paths.
        Dim sql As String = " union all " & vbCrLf &
                "Select img as ImgProductPath from (Select ProdImage1 as img,Sno from Eproduct " &
                " union all " & vbCrLf &
                "Select ProdImage2 as img,Sno from Eproduct " &
                " union all " & vbCrLf &
                "Select ProdImage3 as img,Sno from Eproduct " &
                " union all " & vbCrLf &
                "Select ProdImage4 as img,Sno from Eproduct " &
                " union all " & vbCrLf &
                "Select imgpath as img,Sno from ProdLevel1 " &
                " union all " & vbCrLf &
                "Select imgpath as img,Sno from ProdLevel2 " &
                " union all " & vbCrLf &
                "Select imgpath as img,Sno from ProdLevel3 " &
                " union all " & vbCrLf &
                "Select imgpath as img,Sno from ProdLevel4 " &
                " union all " & vbCrLf &
                "Select Bakn2QrCodeImage as img,1 as Sno from company " &
                " union all " & vbCrLf &
                "Select Bakn1QrCodeImage as img,1 as Sno from company  ) as oth WHERE IIF(img IS NULL,'',img)<>'' "
        Dim sourceSql = "Select ImgProductPath from product WHERE IIF(ImgProductPath IS NULL,'',ImgProductPath)<>'' " & sql
        Dim sourceTable As New DataTable()
        Using adapter As New OleDbDataAdapter(sourceSql, conStr)
            adapter.Fill(sourceTable)
        End Using
        Dim imageNames As New List(Of String)()
        Dim seen As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each sourceRow As DataRow In sourceTable.Rows
            Dim imageName = sourceRow("ImgProductPath").ToString().Trim()
            ' seen.Add returns False for a name already present regardless of case, so the first
            ' spelling met is kept and later ones are dropped.
            If imageName <> "" AndAlso seen.Add(imageName) Then imageNames.Add(imageName)
        Next
        ' Sorting without regard to case gives callers a stable order no matter which table a name
        ' came from.
        imageNames.Sort(StringComparer.OrdinalIgnoreCase)
        Return imageNames
    End Function

    ''' <summary>
    ''' Appends a heading and at most maximumDetails names, one per line, after a blank line. For
    ''' example, 25 names with the default of 20 give 20 lines and "... and 5 more.". An empty
    ''' sequence appends nothing, not even the heading. The names are copied into a list so the
    ''' sequence is enumerated only once.
    ''' </summary>
    Private Shared Sub AppendBoundedImageNames(value As System.Text.StringBuilder, heading As String, names As IEnumerable(Of String), Optional maximumDetails As Integer = 20)
        Dim imageNames As New List(Of String)(names)
        If imageNames.Count = 0 Then Return
        value.AppendLine().AppendLine()
        value.Append(heading).Append(":")
        Dim visibleCount = Math.Min(imageNames.Count, maximumDetails)
        For index = 0 To visibleCount - 1
            value.AppendLine()
            value.Append("- ").Append(imageNames(index))
        Next
        If imageNames.Count > visibleCount Then
            value.AppendLine()
            value.Append("... and ").Append(imageNames.Count - visibleCount).Append(" more.")
        End If
    End Sub



End Class
