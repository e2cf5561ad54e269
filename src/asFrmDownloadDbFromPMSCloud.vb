Imports System.IO
Imports System.Net
Imports Ionic.Zip

''' <summary>
''' Lets the user pick files stored on a remote service and download them as zip files into a folder
''' per registration number under the application's AutoBackUp\download folder. Loading the form
''' fills the left grid with registration numbers, and clicking one fills the right grid with that
''' registration's files, each ticked by default. The accept button downloads every ticked row one
''' after another on the UI thread, writing a status into each row and finally showing a summary
''' panel. The summary panel keeps both grids disabled until its picture is clicked. The
''' asIsDownloading flag is shared with FormClosing so that neither a second click nor closing the
''' form can interrupt a running download.
''' </summary>
Public Class asFrmDownloadDbFromPMSCloud
    Private Sub asBindRegistrationNo()
        Dim objService As New lannoNo.pmsWebService.pmsWebServiceSoapClient
        Dim dtRegNo As New DataTable
        ' From a pool thread, as the backup's chunks (asFrmPMSCloudBackup.asUploadFileOnWebServer).
        dtRegNo = Task.Run(Function() objService.asReturnRegistrationListFromPMSCloud()).GetAwaiter().GetResult()
        dg1.DataSource = Nothing
        dg1.Rows.Clear()
        dg1.DataSource = dtRegNo
        dg1.Columns(0).Width = 125
    End Sub
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        asBindRegistrationNo()
    End Sub
    ''' <summary>
    ''' The value "ALL" asks the service for every file; any other value asks for that
    ''' registration's files only. The grid is filled row by row rather than bound, so column 0
    ''' starts ticked, columns 1 to 4 hold the DATABASE, SIZE, DATE and REGNO fields, and column 5
    ''' holds the waiting icon. The download code reads columns 1 and 4 back later.
    ''' </summary>
    Private Sub asLoadFilesAccordingToRegNo(ByVal asRegNo As String)
        Dim objService As New lannoNo.pmsWebService.pmsWebServiceSoapClient
        Dim dtRegWiseFiles As New DataTable
        If asRegNo <> "ALL" Then
            dtRegWiseFiles = Task.Run(Function() objService.asReturnRegistrationWiseFiles(asRegNo)).GetAwaiter().GetResult()
        Else
            dtRegWiseFiles = Task.Run(Function() objService.asReturnRegistrationAllWiseFiles()).GetAwaiter().GetResult()
        End If
        dg2.DataSource = Nothing
        dg2.Rows.Clear()
        For i = 0 To dtRegWiseFiles.Rows.Count - 1
            dg2.Rows.Add()
            dg2.Rows(i).Cells(0).Value = True
            dg2.Rows(i).Cells(1).Value = dtRegWiseFiles.Rows(i)("DATABASE")
            dg2.Rows(i).Cells(2).Value = dtRegWiseFiles.Rows(i)("SIZE")
            dg2.Rows(i).Cells(3).Value = dtRegWiseFiles.Rows(i)("DATE")
            dg2.Rows(i).Cells(4).Value = dtRegWiseFiles.Rows(i)("REGNO")
            dg2.Rows(i).Cells(5).Value = My.Resources.temp1
        Next
        lblTotalFiles.Text = "Total File(s) Found: " + dtRegWiseFiles.Rows.Count.ToString

        objService = Nothing
        dtRegWiseFiles = Nothing
    End Sub

    Private Sub dg2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellClick
        ' Flips the tick on any click in column 0, not only on the check box itself; header clicks
        ' (row -1) are ignored.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            If dg2.Rows(e.RowIndex).Cells(0).Value = True Then
                dg2.Rows(e.RowIndex).Cells(0).Value = False
            Else
                dg2.Rows(e.RowIndex).Cells(0).Value = True
            End If
        End If
    End Sub

    Private Sub dg2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg2.CellContentClick

    End Sub


    Private Sub dg1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellClick
        Dim asRegNo As String = ""
        asRegNo = dg1.CurrentRow.Cells(0).Value
        asLoadFilesAccordingToRegNo(asRegNo)
        ' Row 0 is labelled "ALL" whatever its cell holds. Its value still goes to the loader
        ' above, which takes the all-files branch only if that value is exactly "ALL".
        If dg1.CurrentRow.Index > 0 Then
            Label3.Text = "Registration No: " + asRegNo
        Else
            Label3.Text = "ALL"
        End If
        asRegNo = Nothing
    End Sub

    Private Sub dg1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellContentClick

    End Sub

    Private Sub dg1_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dg1.CellEnter

    End Sub

    ''' <summary>
    ''' ChangeTexts calls DoEvents during a download, so clicks are still handled while it runs.
    ''' This flag makes a second accept click return at once, and FormClosing cancels closing while
    ''' it is set.
    ''' </summary>
    Private asIsDownloading As Boolean = False
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        If asIsDownloading Then Exit Sub
        asIsDownloading = True
        ' Finally clears the flag even if the download routine throws, so a later click can start
        ' again.
        Try
            asDownLoadFiles()
        Finally
            asIsDownloading = False
        End Try
    End Sub
    Private Sub asDownLoadFiles()
        Dim totSelected As Integer = 0
        Dim totAccepted As Integer = 0
        Dim totOk As Integer = 0
        Dim totErr As Integer = 0
        Dim totIgn As Integer = 0
        ' The first pass marks every row before any download begins. Unticked rows are counted in
        ' totSelected, which ends up shown as the cancelled count, and ticked rows in totAccepted.
        For ii = 0 To dg2.Rows.Count - 1
            If dg2.Rows(ii).Cells(0).Value = False Then
                dg2.Rows(ii).Cells(5).Value = My.Resources.circle_cross
                dg2.Rows(ii).Cells(6).Value = "Canceled by user."
                dg2.Rows(ii).Cells(6).Style.ForeColor = Color.Red
                totSelected += 1
            Else
                dg2.Rows(ii).Cells(5).Value = My.Resources.temp1
                dg2.Rows(ii).Cells(6).Value = "In Que...."
                totIgn += 1
                totAccepted += 1
            End If
            dg2.Rows(ii).Selected = False
        Next
        For i = 0 To dg2.Rows.Count - 1
            If i = 0 Then
            Else
                dg2.Rows(i - 1).Selected = False
            End If
            If dg2.Rows(i).Cells(0).Value = True Then
                dg2.FirstDisplayedScrollingRowIndex = i
                dg2.Rows(i).Selected = True
                dg2.Rows(i).Cells(5).Value = My.Resources.down
                dg2.Rows(i).Cells(6).Value = "Downloading..."
                Dim asPath As String = ""
                asPath = Application.StartupPath + "\AutoBackUp\DOWNLOAD"
                If Not Directory.Exists(asPath) Then
                    Directory.CreateDirectory(asPath)
                End If
                asPath = Application.StartupPath + "\AutoBackUp\download"
                If Not Directory.Exists(asPath) Then
                    Directory.CreateDirectory(asPath)
                End If
                ' The registration number from column 4 becomes a subfolder name. A value such as
                ' "..\x" would resolve outside the download folder, so that row is counted as an
                ' error and skipped, leaving its status at "Downloading...".
                asPath = Application.StartupPath + "\AutoBackUp\download\" & dg2.Rows(i).Cells(4).Value
                If Not asIsInsideFolder(Application.StartupPath + "\AutoBackUp\download", asPath) Then
                    totErr += 1
                    Continue For
                End If
                If Not Directory.Exists(asPath) Then
                    Directory.CreateDirectory(asPath)
                End If
                Dim asFileName As String = ""
                ' The remote copy is assumed to be the database name with .accdb swapped for .zip.
                ' For example, "shop.accdb" for registration R1 is fetched from the R1 folder on
                ' the server as "shop.zip".
                asFileName = dg2.Rows(i).Cells(1).Value.ToString.Replace(".accdb", ".zip")
                Dim asPathName As String = "http://www.cloud-files.example/DB/PMSCLOUD/" & dg2.Rows(i).Cells(4).Value & "/" & asFileName

                Dim response As HttpWebResponse = Nothing
                Dim f As FileStream = Nothing
                Try
                    Dim asLocalFile As String = asPath + "\" + dg2.Rows(i).Cells(1).Value.ToString.Replace(".accdb", ".zip")
                    If Not asIsInsideFolder(asPath, asLocalFile) Then
                        Throw New IOException("File name is outside the download folder.")
                    End If
                    Dim request As HttpWebRequest = CType(WebRequest.Create(asPathName), HttpWebRequest)
                    response = CType(request.GetResponse(), HttpWebResponse)
                    ' ContentLength is -1 when the server sends no length, so percent stays 0 for
                    ' that file.
                    Dim length As Integer = CInt(response.ContentLength)
                    Dim d As New ChangeTextsSafe(AddressOf ChangeTexts)
                    Me.Invoke(d, New Object() {length, 0, 0, 0})

                    f = New FileStream(asLocalFile, FileMode.Create, FileAccess.Write)
                    Dim buffer(4095) As Byte
                    Dim downloaded As Integer = 0
                    Dim timer As Stopwatch = Stopwatch.StartNew()
                    Dim cycles As Integer = 0
                    Dim speed As Double = -1
                    ' The loop reads in 4096-byte chunks and updates the row before checking for
                    ' the end, so the final zero-byte read still shows the last percent. For
                    ' example, with length 10000 and 4096 bytes read, percent is 409600 / 10000 =
                    ' 40.96, which the Long assignment rounds to 41.
                    Do
                        Dim bytesRead As Integer = response.GetResponseStream().Read(buffer, 0, 4096)
                        downloaded += bytesRead
                        Dim percent As Long = If(length > 0, ((downloaded * 100L) / length), 0)
                        dg2.Rows(i).Cells(6).Value = percent.ToString + "% downloded..."
                        ' ChangeTexts only runs DoEvents, so this call keeps the grid repainting
                        ' during the otherwise blocking download.
                        Me.Invoke(d, New Object() {length, downloaded, CInt(percent), speed})
                        If bytesRead = 0 Then Exit Do
                        f.Write(buffer, 0, bytesRead)
                        cycles += 1
                        ' Every fifth chunk, the speed is taken as 5 × 4096 bytes over the seconds
                        ' since the last restart. For example, 20480 bytes in 0.5 s gives 40960
                        ' bytes per second. The value assumes full chunks and starts at -1 until
                        ' the first measurement.
                        If cycles >= 5 Then
                            speed = 4096 * 5 / (timer.ElapsedMilliseconds / 1000)
                            cycles = 0
                            timer.Restart()
                        End If
                    Loop
                    response.GetResponseStream().Close()
                    f.Close()
                    Dim c = New DownloadCompleteSafe(AddressOf DownloadComplete)
                    Me.Invoke(c, New Object() {False})
                    dg2.Rows(i).Cells(5).Value = My.Resources.completeclear
                    dg2.Rows(i).Cells(6).Value = "Download Completed"
                    totOk += 1
                Catch ex As Exception
                    ' A failed transfer closes and deletes the partly written zip, so no truncated
                    ' file is left in the registration folder.
                    If f IsNot Nothing Then
                        Dim asPartFile As String = f.Name
                        f.Close()
                        File.Delete(asPartFile)
                    End If
                    dg2.Rows(i).Cells(5).Value = My.Resources.circle_cross
                    dg2.Rows(i).Cells(6).Value = ex.Message
                    dg2.Rows(i).Cells(6).Style.ForeColor = Color.Red
                    totErr += 1
                Finally
                    ' The response is closed on success and on failure alike, which releases the
                    ' connection before the next row starts.
                    If response IsNot Nothing Then response.Close()
                End Try
            End If

        Next
        ' The panel shows ticked, completed, unticked and failed counts. The grids stay disabled
        ' until PictureBox1_Click re-enables them.
        Label6.Text = totAccepted.ToString
        Label7.Text = totOk.ToString
        Label8.Text = totSelected.ToString
        Label9.Text = totErr.ToString
        pnlAlert.Visible = True
        dg1.Enabled = False
        dg2.Enabled = False

        totSelected = 0
        totAccepted = 0
        totOk = 0
        totErr = 0
        totIgn = 0
    End Sub
    ''' <summary>
    ''' Both paths are resolved to full form first, so ".." segments are applied before the
    ''' comparison. A trailing separator is added to the base, so "download2" does not pass as being
    ''' inside "download". The comparison ignores case.
    ''' </summary>
    Private Function asIsInsideFolder(ByVal asBase As String, ByVal asTarget As String) As Boolean
        Dim asBaseFull As String = Path.GetFullPath(asBase).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim asTargetFull As String = Path.GetFullPath(asTarget)
        Return asTargetFull.StartsWith(asBaseFull, StringComparison.OrdinalIgnoreCase)
    End Function
    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)
    Public Sub DownloadComplete(ByVal cancelled As Boolean)
    End Sub
    ''' <summary>
    ''' The parameters are not used; the method only lets pending window messages run between
    ''' chunks.
    ''' </summary>
    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
        Application.DoEvents()
    End Sub

    Private Sub dg2_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dg2.DataError
        ' Handling the event stops the grid from showing its default error dialog for a bad cell
        ' value.
        e.Cancel = True
    End Sub
    Private ZipFileName As String
    Private fileName As String



    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        Me.Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        dg1.Enabled = True
        dg2.Enabled = True
        pnlAlert.Visible = False
    End Sub

    ''' <summary>
    ''' Sets every row's tick in column 0 to the check box state.
    ''' </summary>
    Private Sub cbSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSelect.CheckedChanged
        Dim asSelect As Boolean = False
        asSelect = cbSelect.Checked
        For i = 0 To dg2.Rows.Count - 1
            dg2.Rows(i).Cells(0).Value = asSelect
        Next
        asSelect = False
    End Sub

    Private Sub asFrmDownloadDbFromPMSCloud_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close request that arrives through DoEvents during a download is refused, so the loop
        ' never writes to a disposed form.
        If asIsDownloading Then
            e.Cancel = True
            Exit Sub
        End If
        ZipFileName = Nothing
        fileName = Nothing
        GC.Collect()
    End Sub
End Class
