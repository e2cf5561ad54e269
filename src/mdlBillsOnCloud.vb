' Sends a customer an SMS carrying a link to an online PDF copy of a sale invoice.
' BillOnCloudWithSMS reads the online folder from the web service and makes sure an active 'Bills
' On Cloud' SMS setting exists, inserting default rows if needed. It then asks
' PrintDialogPrint_PDF to start an external print program that writes the PDF under
' operation\BillOnCloud. It waits until IsBillFileReady reports the file released, uploads it in
' chunks through asUploadBillOnCloud, writes the SMS request and deletes the local copy. The
' random name returned by PrintDialogPrint_PDF is what ties the local file, the uploaded file and
' the link together.
Imports System.IO

Module mdlBillsOnCloud
    Public Function BillOnCloudWithSMS(ByVal InvoiceNo As String, ByVal RecordName As String, ByVal PartyName As String, ByVal MobileNo As String, ByVal OperatorName As String, ByVal ConnectionString As String) As Integer
        Dim strQuery As String

        Dim billOnCloud As New lannoNo.pmsWebService.pmsWebServiceSoapClient
            Dim billOnCloudFolder As String
            billOnCloudFolder = billOnCloud.asReadBillOnCloudLocation().Trim

            ' An empty location returns 0 before any setting row, PDF or SMS is created.
            If billOnCloudFolder = "" Then
                Return 0
            End If
            ' The trailing slash lets the file name be appended directly when the link is built
            ' further down.
            billOnCloudFolder = billOnCloudFolder.Trim + "/"                        'to forcesfully add "/" at the end

        'BILLS ON CLOUD SMS
        Dim dt As New DataTable
        ' The loop exits only once a row matches the filter. When none is found, it inserts
        ' default rows and queries again.
        While (1)
            dt = New DataTable
            strQuery = "Select * from mailsmssetting where smstype='VAS' AND SMSFORMNAME='Bills On Cloud' AND smsmessagetext<>'' AND smsSentOption=1"
            Using da As New OleDb.OleDbDataAdapter(strQuery, ConnectionString)
                da.Fill(dt)
            End Using
            If dt.Rows.Count <> 0 Then
                Exit While
            Else
                ' The default row meets every condition of the select above, so the next pass of
                ' the loop finds it and exits.
                strQuery = "INSERT INTO MAILSMSSETTING (SMSTYPE,SMSFORMNAME,SMSSENTOPTION,smsmessagetext)" & _
                "VALUES('VAS','Bills On Cloud',1,'Thanking You For Shopping With <COMPANYNAME>.')"

                Dim tCon As New OleDb.OleDbConnection
                tCon.ConnectionString = ConnectionString
                tCon.Open()
                Using cmd As New OleDb.OleDbCommand
                    cmd.Connection = tCon
                    cmd.CommandText = strQuery
                    cmd.CommandType = CommandType.Text
                    cmd.ExecuteNonQuery()
                End Using

                Dim dt1 As New DataTable
                strQuery = "Select * from smsmessagetextsetting where transactions='Bills On Cloud'"
                Using da As New OleDb.OleDbDataAdapter(strQuery, ConnectionString)
                    da.Fill(dt1)
                End Using

                ' The companion row is added only when none exists for this transaction, so
                ' repeated runs do not duplicate it.
                If dt1.Rows.Count = 0 Then
                    strQuery = "INSERT INTO smsmessagetextsetting(type,transactions,p_type) VALUES('VAS','Bills On Cloud',1)"

                    Using cmd As New OleDb.OleDbCommand
                        cmd.Connection = tCon
                        cmd.CommandText = strQuery
                        cmd.CommandType = CommandType.Text
                        cmd.ExecuteNonQuery()
                    End Using
                End If

                tCon.Close()
            End If
        End While
        ' Only the first matching setting row supplies the message text.
        Dim sms As String = dt.Rows(0).Item("smsmessagetext").ToString
        If sms.Contains("<COMPANYNAME>") Then
            strQuery = "Select * from company"
            dt = New DataTable
            Using da As New OleDb.OleDbDataAdapter(strQuery, ConnectionString)
                da.Fill(dt)
            End Using
            If dt.Rows.Count > 0 Then
                ' A null or blank company name removes the placeholder instead of leaving it in
                ' the text.
                If IsDBNull(dt.Rows(0).Item("name")) Or dt.Rows(0).Item("name").ToString.Trim = "" Then
                    sms = sms.Replace("<COMPANYNAME>", "")
                Else
                    sms = sms.Replace("<COMPANYNAME>", dt.Rows(0).Item("name").ToString())
                End If
            End If
        End If
        ' Every remaining angle bracket is stripped, so any other placeholder is left as its bare
        ' word, for example "<X>" becomes "X".
        sms = sms.Replace("<", "").Replace(">", "")
        ' A message that ends up blank returns 0 before any bill is generated.
        If sms.Trim = "" Then
            Return 0
        End If
        Dim recname As String = "BillOnCloud"
        If (RecordName = "") Then
        Else
            recname = RecordName
        End If

        ' The returned base name has no extension. It is empty when the record name is missing or
        ' not found, or when launching the print program fails.
        Dim billFName As String = PrintDialogPrint_PDF("SALE", InvoiceNo, recname, OperatorName, ConnectionString).Trim()

        If billFName = "" Then
            Return 0
        End If

        ' The print program runs as a separate process that is not waited on, so there is a fixed
        ' 10 second pause before polling begins.
        Threading.Thread.Sleep(10000)

        Dim localFName As String = Application.StartupPath() + "\operation\BillOnCloud\" + billFName.Trim() + ".pdf"
        Dim isBillCreated As Boolean = False
        Dim lForCheck As Integer = 0

        ' There are up to 101 checks 1 second apart, about 111 seconds in all with the pause. The
        ' file must exist and be openable exclusively, meaning the writer has released it.
        For lForCheck = 0 To 100
            If File.Exists(localFName) = False OrElse IsBillFileReady(localFName) = False Then
                Threading.Thread.Sleep(1000)
            Else
                isBillCreated = True
                Exit For
            End If
        Next
        Dim cnRet As String = ""
        If (isBillCreated) = True Then
            cnRet = asUploadBillOnCloud(localFName, billFName + ".pdf")
        Else
            ' The log is overwritten rather than appended, so it holds only the latest failure.
            ' The SMS below is still written even when the file never appeared.
            Dim logContent As String = "File Name: " + billFName + ".pdf" + vbCrLf + "Upload Status: Failed" + vbCrLf + "DateTime: " + Now().ToString()
            My.Computer.FileSystem.WriteAllText(Application.StartupPath() + "\OPERATION\errorlog\BillsOnCloudFileUploadStatus.txt", logContent, False)
        End If
        Dim billOnCloudPath As String = ""

        ' A location X becomes X/ followed by the bill name and ".pdf". This is the same name
        ' passed to the upload.
        billOnCloudPath = billOnCloudFolder + billFName.Trim() + ".pdf"

        sms = sms + vbCrLf + " To See Bill, Click " + billOnCloudPath
        Dim doc As New pmsCommonNet4.xmlUtility()
        doc.asCreateSMSMailXMLFile(My.Application.Info.DirectoryPath, "SMS", MobileNo, sms, "", "", "", "")
        ' Deleting the local PDF after the upload attempt keeps copies from building up in
        ' operation\BillOnCloud.
        If System.IO.File.Exists(localFName) Then
            System.IO.File.Delete(localFName)
        End If

        ' Returns 1 once the SMS step is reached, whatever the upload returned.
        Return 1
    End Function

    ''' <summary>
    ''' Starts the external print program to produce the invoice PDF and returns the chosen file
    ''' name without waiting for the file. On Error sends any runtime error to a return of "".
    ''' </summary>
    Public Function PrintDialogPrint_PDF(ByVal Tag As String, ByVal invno As String, ByVal recordName As String, ByVal LoginOperator As String, ByVal ConnectionString As String) As String
        On Error GoTo PrintFailed
        If recordName = "" Then
            Return ""
        End If

        ' The record name must exist in distributionparameter. It is passed as a positional OleDb
        ' parameter.
        Dim da As New OleDb.OleDbDataAdapter("Select * from distributionparameter where recordname=?", ConnectionString)
        da.SelectCommand.Parameters.AddWithValue("?", recordName)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            Return ""
        End If
        Tag = Tag.ToUpper
        Dim tCRRecordName As String = invno
        Dim savingPath As String = Application.StartupPath & "\operation"
        ' Both folder levels are created in advance so the print program can write into
        ' operation\BillOnCloud.
        If Directory.Exists(savingPath) = False Then Directory.CreateDirectory(savingPath)

        savingPath = Application.StartupPath & "\operation\BillOnCloud"
        If Directory.Exists(savingPath) = False Then Directory.CreateDirectory(savingPath)


        ' A new GUID is 16 bytes, which Base64 turns into 24 characters ending "==". Dropping the
        ' padding leaves 22 characters. "+" becomes "-" and then "_", and "/" becomes "_", so the
        ' name holds only letters, digits and "_".
        Dim pathtoSave As String = System.Convert.ToBase64String(System.Guid.NewGuid.ToByteArray()).Replace("=", "").Replace("+", "-").Replace("/", "_").Replace(" ", "").Replace("-", "_").Trim

        Dim pmsPrtwnNet4v2 As String = Application.StartupPath & "\PmsPrtwnNet4v2.exe"

        Dim printFileName As String = pathtoSave
        ' The print program reads positional fields separated by "|PMS|", so their order must be
        ' kept. In order, the fields are: the record name twice, the invoice number, several empty
        ' fields, fixed values, the operator, the connection string, the output name and the
        ' output folder.
        Dim arguments As String = recordName & "|PMS|" & recordName & "|PMS|" & invno & "|PMS||PMS||PMS||PMS||PMS||PMS|PMS1|PMS|" & LoginOperator & "|PMS|" & ConnectionString & _
            "|PMS||PMS||PMS|1|PMS|" & printFileName & "|PMS|" & savingPath

        ' The window is hidden. Process.Start returns as soon as the program launches, which is
        ' why the caller polls for the file.
        Dim psi As ProcessStartInfo = New ProcessStartInfo(pmsPrtwnNet4v2, arguments)
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.UseShellExecute = True
        psi.RedirectStandardOutput = False
        psi.CreateNoWindow = True

        Dim process1 As Process = New Process()
        Process.Start(psi)
        Return printFileName
PrintFailed:
        Return ""
    End Function

    ''' <summary>
    ''' Opening with FileShare.None fails while any other process still holds the file open. Any
    ''' exception counts as not ready.
    ''' </summary>
    Private Function IsBillFileReady(ByVal path As String) As Boolean
        Try
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.None)
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends the file to the service in chunks of at most 32768 bytes, each with its byte offset,
    ''' and returns "OK" or "FAILED".
    ''' </summary>
    Function asUploadBillOnCloud(ByVal asFullFileName As String, ByVal asFName As String) As String
        Dim fnName As String = asFullFileName
        Dim Start As Integer = 0
        Dim buffSize As Integer = 32768
        Dim StreamBuffer(buffSize - 1) As Byte
        Dim size As Integer = New FileInfo(fnName).Length
        Dim lCount2 As Integer
        Dim stream As FileStream = New FileStream(fnName, FileMode.Open, FileAccess.Read)

        Dim wbSMSAPI As New lannoNo.pmsWebService.pmsWebServiceSoapClient

        Dim ProcessedPercent As Double = size / StreamBuffer.Length

        Try
            stream.Position = Start
            Dim bytesCopied As Integer = 0
            Do While (Start <> size)
                ' DoEvents keeps the user interface responsive during a long upload.
                Application.DoEvents()
                bytesCopied = stream.Read(StreamBuffer, 0, buffSize)
                ' A short read trims the buffer to its exact length so the service receives no
                ' stale bytes. For example, a 70000 byte file is sent as 32768, 32768 and 4464
                ' bytes.
                If bytesCopied <> StreamBuffer.Length Then
                    buffSize = bytesCopied
                    Dim lBuff(bytesCopied - 1) As Byte
                    Array.Copy(StreamBuffer, lBuff, bytesCopied)
                    StreamBuffer = lBuff
                    lBuff = Nothing
                End If

                Dim getString As String
                Dim lCount_ As Integer
                ' The same chunk is retried while the service answers "FAIL" or the call throws.
                ' Any other reply counts as accepted.
                While (1)
                    getString = ""

                    Try
                        getString = wbSMSAPI.asUploadBillsOnCloud(asFName, StreamBuffer, Start)
                    Catch ex As Exception
                        getString = "FAIL"
                    End Try
                    lCount_ = lCount_ + 1
                    If getString = "FAIL" Then
                        If lCount2 > 500 Then
                            lCount2 = 0
                            stream.Close()
                            Continue Do
                        Else
                            lCount2 = lCount2 + 1
                        End If
                    Else
                        Exit While
                    End If
                End While
                ' The offset advances by the bytes actually read, so it equals the file size after
                ' the last chunk.
                Start = Start + bytesCopied
            Loop
            stream.Position = Start
            stream.Close()
            asUploadBillOnCloud = "OK"
        Catch ex As Exception
            ' Any exception closes the file and replaces the previous error log with only this
            ' message.
            stream.Close()
            If File.Exists(Application.StartupPath + "\operation\errorlog\pmsbillonservererror.txt") Then
                File.Delete(Application.StartupPath + "\operation\errorlog\pmsbillonservererror.txt")
            End If


            'billonservererror.txt
            Dim objWriter As New System.IO.StreamWriter(Application.StartupPath + "\operation\errorlog\pmsbillonservererror.txt", False)
            objWriter.Write(ex.Message)
            objWriter.Close()
            asUploadBillOnCloud = "FAILED"
        End Try
        ' If Close throws, for example on a faulted channel, Abort still releases the client.
        Try
            wbSMSAPI.Close()
        Catch closeEx As Exception
            wbSMSAPI.Abort()
        End Try
      
    End Function


End Module
