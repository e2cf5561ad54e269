' Lists the company databases named in the master table, lets the user tick which to back up, then
' zips each ticked file and sends it to a cloud web service in 32768-byte chunks. On load,
' asLoadData fills the grid, asUploadingSize totals the ticked sizes and asLoadCredentials reads
' the cloud quota. btnAccept_Click checks that total against free space before its upload loop,
' which calls asUploadFileOnWebServer once per ticked file. Grid columns are shared by index: 0
' tick, 1 file name, 2 size text, 3 date, 4 icon, 5 status, 6 licence number. Each run's outcome
' is reported to PmsCloudFailSafe.
Imports System
Imports System.Data.OleDb
Imports System.IO
Imports Ionic.Zip

Public Class asFrmPMSCloudBackup
    ''' <summary>
    ''' Licence lookup object; its GetLicNoForCloud result decides whether a database file gets a
    ''' grid row.
    ''' </summary>
    Dim pmslic As New PmsGuidSourceNet4.main()
    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Uses pms.accdb in the startup folder when lblMasterFileDB is blank, otherwise that label's
    ''' text with ".accdb" appended, with the password from lblPassword; the opened connection must
    ''' be closed by the caller through asCloseDB.
    ''' </summary>
    Private Sub asOpenDB(ByVal asCon As OleDb.OleDbConnection)
        Dim asConS As String
        If lblMasterFileDB.Text.Trim = "" Then
            asConS = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\pms.accdb;Persist Security Info=False;Jet OLEDB:Database Password=" & lblPassword.Text
        Else
            asConS = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & lblMasterFileDB.Text & ".accdb;Persist Security Info=False;Jet OLEDB:Database Password=" & lblPassword.Text
        End If
        asCon.ConnectionString = asConS
        asCon.Open()
        asConS = Nothing
    End Sub
    ''' <summary>
    ''' Closes only an open connection, so calling it on one that is already closed does nothing.
    ''' </summary>
    Private Sub asCloseDB(ByVal asCon As OleDb.OleDbConnection)
        If asCon.State = ConnectionState.Open Then
            asCon.Close()
        End If
    End Sub
    Private Sub asLoadData()
        Dim mySql As String = ""
        Dim ds As New DataTable
        Dim da As New OleDbDataAdapter
        Dim con As New OleDbConnection
        asOpenDB(con)
        ' Mid from position 2 drops the first character of datafile, so a value of "\pms1" yields
        ' "pms1", which is then joined to the startup folder; rows come out in company number
        ' order.
        mySql = "Select mid(datafile,2,len(datafile)) as fl from master order by companyno"
        da = New OleDbDataAdapter(mySql, con)
        da.Fill(ds)
        da.Dispose()
        Dim vursionMismatch As String = ""
        ' Clearing first keeps a reload from duplicating rows.
        Me.dg.Rows.Clear()
        Dim index As Integer = 0
        For ix As Integer = 0 To ds.Rows.Count - 1
            Dim asFileName As String = ""
            asFileName = Application.StartupPath & "\" & ds.Rows(ix).Item("fl") & ".accdb"
            ' A file listed in master but absent from disk gets no grid row; only its name is
            ' collected.
            If Not File.Exists(asFileName) Then
                If vursionMismatch = "" Then
                    vursionMismatch = ds.Rows(ix).Item("fl") & ".accdb"
                Else
                    vursionMismatch = vursionMismatch & vbCrLf & ds.Rows(ix).Item("fl") & ".accdb"
                End If
            Else
                Dim llic As String = ""
                llic = pmslic.GetLicNoForCloud(asFileName, "")
                ' Only files with a non-empty licence number are listed; that number, kept in
                ' column 6, is later passed to the upload as the registration to send.
                If llic <> "" Then
                    index = Me.dg.Rows.Add()
                    Me.dg.Rows(index).Cells(6).Value = llic
                    Me.dg.Rows(index).Cells(1).Value = ds.Rows(ix).Item("fl") & ".accdb"
                    Me.dg.Rows(index).Cells(4).Value = My.Resources.temp1
                    Dim asfilename1 As String = ""
                    asfilename1 = Application.StartupPath & "\" & ds.Rows(ix).Item("fl") & ".accdb"
                    Dim fi As New FileInfo(asfilename1)
                    ' Assigning the Double quotient to an Integer rounds to the nearest whole MB,
                    ' with halves going to the even number: 2.5 MB shows "2 MB", 3.5 MB shows "4
                    ' MB", and anything under 0.5 MB shows "0 MB".
                    Dim t As Integer = fi.Length / (1024 * 1024)
                    Me.dg.Rows(index).Cells(2).Value = t.ToString & " MB"
                    Me.dg.Rows(index).Cells(3).Value = Format(fi.LastWriteTime, "dd/MM/yyyy")
                End If
            End If
        Next
        If vursionMismatch.Trim <> "" Then
        End If
        ' The total counts only listed rows, i.e. licensed files present on disk.
        Me.lblTotalFiles.Text = Me.dg.RowCount.ToString
        asCloseDB(con)
        mySql = Nothing
        ds = Nothing
        da = Nothing
        con = Nothing
        vursionMismatch = Nothing
    End Sub


    ''' <summary>
    ''' The grid must be filled before asUploadingSize sums it; the web service call in
    ''' asLoadCredentials comes last, so a failure there still leaves the grid filled, and any
    ''' failure is recorded and shown.
    ''' </summary>
    Private Sub asFrmPMSCloudBackup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            asLoadData()
            asUploadingSize()
            asLoadCredentials()
        Catch ex As Exception
            PmsCloudFailSafe.RecordFailure("Cloud backup form initialization failed: " & ex.Message)
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes a GZip stream, not a zip archive, of the whole file read into memory; any exception
    ''' returns False.
    ''' </summary>
    Private Function asZipFile(asFileName As String, asZipFileName As String) As Boolean
        Try
            Dim target As New FileStream(asZipFileName, FileMode.Create, FileAccess.Write)
            Dim compressor As New System.IO.Compression.GZipStream(target, System.IO.Compression.CompressionMode.Compress)
            Dim data As Byte() = File.ReadAllBytes(asFileName)
            compressor.Write(data, 0, data.Length)
            compressor.Flush()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub aa()
        Dim asZipFileName As String = Application.StartupPath & "\pms1.zip"
        Dim asFileName As String = Application.StartupPath & "\pms1.accdb"
        Dim sourceDirectory As String = Application.StartupPath
        Dim targetDirectory As String = Application.StartupPath
    End Sub
    ''' <summary>
    ''' The tick in column 0 is toggled by hand on each click; header clicks have RowIndex -1 and
    ''' are ignored.
    ''' </summary>
    Private Sub dg_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellClick
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            If Me.dg.Rows(e.RowIndex).Cells(0).Value = True Then
                Me.dg.Rows(e.RowIndex).Cells(0).Value = False
            Else
                Me.dg.Rows(e.RowIndex).Cells(0).Value = True
            End If
        End If
    End Sub
    Private Sub dg_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg.CellContentClick
    End Sub
    ''' <summary>
    ''' Recomputes the upload total after a click in the tick column; there is no row check, so a
    ''' header click just recomputes the same total.
    ''' </summary>
    Private Sub dg_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dg.CellMouseClick
        If e.ColumnIndex = 0 Then
            asUploadingSize()
        End If
    End Sub
    Private Sub dg_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dg.CellPainting
    End Sub
    ''' <summary>
    ''' Handling DataError stops the grid from showing its default error dialog for a bad cell
    ''' value.
    ''' </summary>
    Private Sub dg_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dg.DataError
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Undoes the end-of-run state set by btnAccept_Click: hides the summary panel and re-enables
    ''' the grid.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.dg.Enabled = True
        pnlAlert.Visible = False
    End Sub
    Private Sub btnAccept_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' The quota check runs only when an allotment above zero is known; asLoadCredentials sets
        ' 0 when the service returns nothing, which skips it. Example: 100 MB free and 150 MB
        ' ticked shows the message and uploads nothing.
        If Val(lblSpaceAlloted.Text) > 0 Then
            If Val(lblSpaceFree.Text) < Val(lblUploadingSize.Text) Then
                Dim st As String = "Sorry! You have no SUFFICIENT CLOUD SPACE Remainging to upload files." & vbCrLf & "Available Space: " & Val(lblSpaceFree.Text).ToString & " MB" & vbCrLf & "Required  Space: " & Val(lblUploadingSize.Text).ToString & " MB" & vbCrLf & vbCrLf & "Solutions: " & vbCrLf & "1. Try to upload less database." & vbCrLf & "2. Delete some files from CLOUD Drive. " & vbCrLf & "3. Contact to PMS Central Support Centre."
                MsgBox(st, MsgBoxStyle.OkOnly, "Cloud Drive Space")
                Exit Sub
            End If
        End If
        Me.pnlAlert.Visible = False
        Me.btnAccept.Enabled = False
        Dim asFailed As Integer = 0
        Dim asIgnore As Integer = 0
        Dim asSuccess As Integer = 0
        Dim asTotal As Integer = 0
        ' First pass: marks every row queued or cancelled and counts both before any upload, so
        ' the progress labels can show "done/total".
        For ix As Integer = 0 To Me.dg.RowCount - 1
            Me.dg.Rows(ix).Selected = False
            If Me.dg.Rows(ix).Cells(0).Value = True Then
                Me.dg.Rows(ix).Cells(4).Value = My.Resources.temp1
                Me.dg.Rows(ix).Cells(5).Value = "In Que...."
                asTotal = asTotal + 1
            Else
                Me.dg.Rows(ix).Cells(4).Value = My.Resources.circle_cross
                Me.dg.Rows(ix).Cells(5).Value = "Canceled by user."
                Me.dg.Rows(ix).Cells(5).Style.ForeColor = Color.Red
                asIgnore = asIgnore + 1
            End If
        Next
        Me.lblTotalFiles.Text = Me.dg.RowCount.ToString()
        Me.lblTotalIgnored.Text = asIgnore.ToString
        ' The whole run is on the UI thread, so DoEvents is what lets the grid repaint between
        ' steps; btnAccept stays disabled so the run cannot be started again meanwhile.
        Application.DoEvents()
        For ix As Integer = 0 To Me.dg.RowCount - 1
            ' Moves the highlight from the previous row to the current one and scrolls it into
            ' view.
            If ix = 0 Then
            Else
                dg.Rows(ix - 1).Selected = False
            End If
            Me.dg.FirstDisplayedScrollingRowIndex = ix
            Me.dg.Rows(ix).Selected = True
            If Me.dg.Rows(ix).Cells(0).Value = True Then
                Dim fileName As String = ""
                fileName = Application.StartupPath & "\" & Me.dg.Rows(ix).Cells(1).Value
                Dim asZFileName As String = ""
                Me.dg.Rows(ix).Cells(4).Value = My.Resources.up
                Application.DoEvents()
                Me.dg.Rows(ix).Cells(5).Value = "Uploading..... Please wait.."
                Application.DoEvents()
                ' The archive name is the database name plus the current time as ddMMyyHHmmss, so
                ' pms1.accdb becomes "pms1_" followed by twelve digits, and repeat uploads get
                ' distinct names unless they fall in the same second.
                Dim asfnN As String = Replace(Me.dg.Rows(ix).Cells(1).Value, ".accdb", "") & "_" & Format(Now, "ddMMyyHHmmss") & ".zip"
                asZFileName = asfnN
                If Not File.Exists(fileName) Then
                    Me.dg.Rows(ix).Cells(4).Value = My.Resources.delete
                    Me.dg.Rows(ix).Cells(5).Value = "File not found."
                Else

                    ' Creates the AutoBackup\Upload staging folder when missing.
                    If Directory.Exists(Application.StartupPath & "\AutoBackup") = False Then
                        Directory.CreateDirectory(Application.StartupPath & "\AutoBackup")
                    End If
                    If Directory.Exists(Application.StartupPath & "\AutoBackup\Upload") = False Then
                        Directory.CreateDirectory(Application.StartupPath & "\AutoBackup\Upload")
                    End If
                    Me.dg.Rows(ix).Cells(5).Value = "Prepairing to upload..."
                    Application.DoEvents()
                    Dim zname As String = Application.StartupPath & "\AutoBackup\Upload\" & asZFileName
                    Dim zip As ZipFile = New ZipFile()
                    Dim destDir As String = ""
                    destDir = Application.StartupPath & "\AutoBackup\Upload"
                    ' The expression reduces to an empty string, so the database is stored at the
                    ' root of the archive with no folder path.
                    zip.AddFile(fileName, ("..\...\".ToString().Replace("..\...\", Nothing)))
                    zip.Save(zname)

                    Me.dg.Rows(ix).Cells(5).Value = "Uploading start..."
                    Dim asVFileName As String = ""
                    asVFileName = Replace(Me.dg.Rows(ix).Cells(1).Value, ".accdb", ".zip")

                    Me.dg.Rows(ix).Cells(4).Value = My.Resources.up
                    Me.dg.Rows(ix).Cells(4).Value = My.Resources.up
                    ' Passes the staging zip, the bare zip name as the remote name, the row and
                    ' status column for progress text, and the licence number from column 6.
                    Dim astatus As String = asUploadFileOnWebServer(zname, asZFileName, ix, 5, Me.dg.Rows(ix).Cells(6).Value)
                    Application.DoEvents()
                    If astatus = "OK" Then
                        Me.dg.Rows(ix).Cells(4).Value = My.Resources.completeclear
                        Me.dg.Rows(ix).Cells(5).Value = "Uploaded Successfully"
                        asSuccess = asSuccess + 1
                        Me.lblTotalUploaded.Text = asSuccess.ToString & "/" & asTotal.ToString
                        Application.DoEvents()
                    Else
                        Me.dg.Rows(ix).Cells(4).Value = My.Resources.delete
                        Me.dg.Rows(ix).Cells(5).Value = "Uploaded Failed"
                        asFailed = asFailed + 1
                        Me.lblTotalFailed.Text = asFailed.ToString & "/" & asTotal.ToString
                        Application.DoEvents()
                    End If
                    Application.DoEvents()
                    ' The staging zip is removed whether the upload succeeded or failed.
                    If File.Exists(zname) Then
                        File.Delete(zname)
                    End If
                End If
            End If
        Next
        ' Runs with nothing ticked record neither outcome; a ticked row whose file was missing
        ' counts as neither success nor failure, so asSuccess <> asTotal still records that run as
        ' failed.
        If asTotal > 0 Then
            If asFailed > 0 OrElse asSuccess <> asTotal Then
                PmsCloudFailSafe.RecordFailure("Cloud upload run failed; queued=" & asTotal.ToString & ", uploaded=" & asSuccess.ToString & ", failed=" & asFailed.ToString)
            Else
                PmsCloudFailSafe.RecordSuccess("Cloud upload run completed; files=" & asSuccess.ToString)
            End If
        End If
        ' Fills the summary panel; the grid stays disabled until PictureBox1 closes the panel.
        Label6.Text = Me.lblTotalFiles.Text
        Label8.Text = asIgnore.ToString
        Label7.Text = asSuccess.ToString
        Label9.Text = asFailed.ToString
        pnlAlert.Visible = True
        Me.dg.Enabled = False
        btnAccept.Enabled = True
    End Sub
    ''' <summary>
    ''' Sends the file in chunks with their byte offsets; each chunk gets up to three attempts 500
    ''' ms apart, and a reply of FAIL or FAILED in any case, or an exception, counts as a failed
    ''' attempt while any other reply counts as accepted. A chunk that fails all three times returns
    ''' "FAILED"; another exception writes its message to pmsclouduploaderror.txt and returns
    ''' "FAILED"; otherwise "OK". The service client is closed, or aborted if Close throws, on every
    ''' path.
    ''' </summary>
    Public Function asUploadFileOnWebServer(asFileName As String, asFName As String, rNo As Integer, cNo As Integer, Optional rlicno As String = "") As String

        Dim myFileInfo As FileInfo = New FileInfo(asFileName)
        Dim arrSize = 32768
        Dim myFileStream As FileStream
        Dim myByteArray(arrSize - 1) As [Byte]
        Dim myFileSize = CInt(myFileInfo.Length)
        Dim myStartPos As Integer = 0
        Dim pmscloud As New pmsWebService.pmsWebServiceSoapClient
        myFileStream = New FileStream(asFileName, FileMode.Open, FileAccess.Read)
        Try
            Dim myProgress As Integer = 0
            Dim chuankmod As Double
            ' Chunk count as a fraction, used for the percentage: a 65,536-byte file gives 2.0, so
            ' progress reads 50% then 100%.
            chuankmod = (myFileSize / myByteArray.Length)
            myFileStream.Position = myStartPos
            Dim myBytesRead As Integer = 0
            ' Ends when the offset reaches the file size; an empty file sends nothing and returns
            ' "OK".
            Do Until myStartPos = myFileSize
                Application.DoEvents()

                myBytesRead = myFileStream.Read(myByteArray, 0, arrSize)
                ' On a short read the buffer is replaced by an exact-size copy, so no stale bytes
                ' from the previous chunk are sent; a 100,000-byte file goes as three 32768-byte
                ' chunks and a final 1,696-byte one.
                If Not myBytesRead = myByteArray.Length Then
                    arrSize = myBytesRead
                    Dim asTarr As [Byte]() = New [Byte](myBytesRead - 1) {}
                    Array.Copy(myByteArray, asTarr, myBytesRead)
                    myByteArray = asTarr
                    asTarr = Nothing
                End If
                Dim asFass As String = ""
                Dim arrUploaded As Boolean = False
                For uploadAttempt As Integer = 1 To 3
                    Try
                        ' Each chunk is sent from a pool thread: Mono's HttpWebRequest can resume
                        ' a call made on this UI thread through its SynchronizationContext, which
                        ' never runs while the thread waits, so the call waited out its timeout.
                        Dim asRegNo As String = Me.lblRegNo.Text
                        ' With no licence number the registration label is used; it is read into
                        ' asRegNo on this thread before the call, and GetResult blocks until the
                        ' call returns, so the buffer and offset do not change during it.
                        If rlicno = "" Then
                            asFass = Task.Run(Function() pmscloud.asUploadPartialFileOnPMSCLOUD(asFName, myByteArray, myStartPos, asRegNo)).GetAwaiter().GetResult()
                        Else
                            asFass = Task.Run(Function() pmscloud.asUploadPartialFileOnPMSCLOUD(asFName, myByteArray, myStartPos, rlicno)).GetAwaiter().GetResult()
                        End If
                    Catch cloudEx As Exception
                        asFass = "FAIL"
                        GlobalErrorHandler.LogMessage("PMS-CLOUD [CHUNK-EXCEPTION] attempt=" & uploadAttempt.ToString() & "; " & cloudEx.Message, "asUploadFileOnWebServer", "asFrmPMSCloudBackup.vb")
                    End Try
                    If String.Equals(asFass, "FAIL", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(asFass, "FAILED", StringComparison.OrdinalIgnoreCase) Then
                        If uploadAttempt < 3 Then
                            ' Shows the retry in the row's status cell; no pause follows the third
                            ' attempt.
                            dg.Rows(rNo).Cells(cNo).Value = "Retrying Cloud chunk " & uploadAttempt.ToString() & "/3..."
                            Application.DoEvents()
                            Threading.Thread.Sleep(500)
                        End If
                    Else
                        arrUploaded = True
                        Exit For
                    End If
                Next
                ' Stops at the first chunk that fails three times; later chunks are not sent.
                If Not arrUploaded Then
                    myFileStream.Close()
                    GlobalErrorHandler.LogMessage("PMS-CLOUD [CHUNK-FAILED] offset=" & myStartPos.ToString() & "; retries=3", "asUploadFileOnWebServer", "asFrmPMSCloudBackup.vb")
                    Return "FAILED"
                End If

                myProgress += 1
                Dim myTotalProgress As String = ""
                ' Percentage is chunks sent times 100 over the fractional chunk count, rounded.
                myTotalProgress = System.Math.Round(myProgress * 100 / chuankmod).ToString
                dg.Rows(rNo).Cells(cNo).Value = myTotalProgress & "% Upload completed..."

                ' The offset advances by the bytes actually read, which is what ends the loop at
                ' the file size.
                myStartPos += myBytesRead
            Loop

            myFileStream.Position = myStartPos

            myFileStream.Close()
            Return "OK"
        Catch ex As Exception

            myFileStream.Close()
            ' The error file is rewritten on each failure, so it holds only the latest message.
            If File.Exists(Application.StartupPath & "\pmsclouduploaderror.txt") Then
                File.Delete(Application.StartupPath & "\pmsclouduploaderror.txt")
            End If
            Dim asFyle As New System.IO.StreamWriter(Application.StartupPath & "\pmsclouduploaderror.txt", False)
            asFyle.Write(ex.Message)
            asFyle.Close()

            Return "FAILED"
        Finally
            Try
                pmscloud.Close()
            Catch
                pmscloud.Abort()
            End Try
        End Try


    End Function

    ''' <summary>
    ''' Sets every row's tick to the header checkbox value, then recomputes the upload total.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(sender As Object, e As EventArgs) Handles cbSelect.CheckedChanged
        Dim st As Boolean = False
        st = cbSelect.Checked
        For ix As Integer = 0 To Me.dg.Rows.Count - 1
            Me.dg.Rows(ix).Cells(0).Value = st
        Next
        asUploadingSize()
        st = False
    End Sub
    ''' <summary>
    ''' Adds the whole-MB figures from column 2 of ticked rows, e.g. "12 MB" adds 12;
    ''' btnAccept_Click compares the result with the free space label.
    ''' </summary>
    Public Sub asUploadingSize()
        Dim asTotSpace As Integer = 0

        For ix As Integer = 0 To Me.dg.RowCount - 1
            If Me.dg.Rows(ix).Cells(0).Value = True Then
                asTotSpace = asTotSpace + Val(Me.dg.Rows(ix).Cells(2).Value.ToString.Replace("MB", "").Trim)
            End If
        Next
        Me.lblUploadingSize.Text = asTotSpace.ToString
        asTotSpace = 0
    End Sub
    ''' <summary>
    ''' Reads allotted and used space from the service and sets free as allotted minus used, e.g.
    ''' 500 and 120 give 380; an empty result sets allotted and used to 0 and leaves free unchanged.
    ''' </summary>
    Public Sub asLoadCredentials()
        Dim asClientWS As New pmsWebService.pmsWebServiceSoapClient
        Dim res As Object()
        Dim asRegNo As String = Me.lblRegNo.Text
        ' From a pool thread, as each chunk in asUploadFileOnWebServer.
        res = Task.Run(Function() asClientWS.pmsGetSizeInformationForCloud(asRegNo)).GetAwaiter().GetResult()
        If res.Length > 0 Then
            Me.lblSpaceAlloted.Text = Val(res(0)).ToString
            Me.lblSpaceUsed.Text = Val(res(1)).ToString
            Me.lblSpaceFree.Text = (Val(res(0)) - Val(res(1))).ToString
        Else
            Me.lblSpaceAlloted.Text = "0"
            Me.lblSpaceUsed.Text = "0"
        End If
        asClientWS = Nothing
        res = Nothing
    End Sub

    Private Sub AsFormSkin1_Load(sender As Object, e As EventArgs) Handles AsFormSkin1.Load

    End Sub

    Private Sub asFrmPMSCloudBackup_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        GC.Collect()
    End Sub
End Class
