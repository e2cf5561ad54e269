Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports System.Linq
Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices
Imports Ionic.Zip


''' <summary>
''' Downloads, selects or browses to a zipped bill-settings database, unpacks it into the
''' application folder and lets the user copy chosen records into the main database. Every route
''' calls dmUnzipFile, which closes lCon so gstbillset.accdb can be overwritten, then reopens lCon
''' on that file and calls dmBindRecordName. The routes are download completion, the offline search,
''' the list in Panel2 and the browse dialog. dmBindRecordName lists in dgPara only the record names
''' that con's database lacks. Button2 then copies the ticked rows of distributionparameter and
''' distributionpara from lCon into con through data adapters. lblFldNm remembers the unpacked
''' folder so closing the form or Button3 can delete it.
''' </summary>
Public Class frmBillSettingSync
    ''' <summary>
    ''' Service proxy that returns the zipped bill set as a byte array; Load sets its Timeout to -1
    ''' so calls wait without a time limit.
    ''' </summary>
    Dim objWeb As New pmsservice.pmsWebService
    ''' <summary>
    ''' Main database connection; its string comes from lblPmsCon at load, and Button2 closes it
    ''' after each import, so readers reopen it when closed.
    ''' </summary>
    Dim con As New OleDbConnection
    ''' <summary>
    ''' Connection to the unpacked gstbillset.accdb; dmUnzipFile closes it before overwriting the
    ''' file, and each caller reopens it with a fresh connection string afterwards.
    ''' </summary>
    Dim lCon As New OleDbConnection
    ''' <summary>
    ''' Asynchronous downloader whose progress and completion events drive ProgressBar1 and the
    ''' listing of new settings.
    ''' </summary>
    Private WithEvents wc As New WebClient

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub WC_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        On Error Resume Next
        ' ProgressPercentage runs from 0 to 100, matching the bar's range; any error here is
        ' skipped by On Error Resume Next.
        ProgressBar1.Value = e.ProgressPercentage
        lblPer.Text = e.ProgressPercentage & " %"
    End Sub

    Private Sub WC_DownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        On Error Resume Next
        ' Only a download that neither failed nor was cancelled is unpacked; otherwise the screen
        ' is left unchanged.
        If e.Error Is Nothing AndAlso Not e.Cancelled Then
            ' Unpacking again overwrites gstbillset.accdb in the startup folder and closes lCon,
            ' so the connection is rebuilt below.
            dmUnzipFile(Application.StartupPath & "\OPERATION\BILLSET" & "\pmsBillSet.zip")
            lblPrg.Text = "Bill settings download completed."
            '********************** For bill setting connection *******************************
            Dim bsCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\gstbillset.accdb;" & "Persist Security Info=False;Jet OLEDB:Database Password=" + Me.lblBillCon.Text
            ' The connection string is reassigned only while lCon is closed, since the string
            ' cannot be changed on an open connection.
            If lCon.State = ConnectionState.Closed Then
                lCon.ConnectionString = bsCon
                lCon.Open()
            End If
            ' dmBindRecordName compares against con, which may have been closed by an earlier
            ' import.
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            Me.dmBindRecordName()
            Me.Button2.Enabled = True
            lblPer.Text = "Completed"
            bsCon = Nothing
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        lblError.Visible = False
        ' Connectivity is checked first, so an offline machine gets a message instead of a failed
        ' service call.
        If dmCheckInternet() = False Then
            MessageBox.Show("Internet not access,Please check your internet connection.")
            Exit Sub
        End If
        dmDownloadBillSet()
    End Sub

    ''' <summary>
    ''' Brings the bill set: the service's zip (common, or of the licence) is saved and unzipped by
    ''' dmDownloadXMLFileToWnd, then the download of the same file lists its new settings when it
    ''' finishes.
    ''' </summary>
    Friend Sub dmDownloadBillSet()
        ' A click while a download is still running is ignored; a WebClient handles one operation
        ' at a time.
        If wc.IsBusy Then Exit Sub
        Dim xmlFileNm As String = ""
        Try
            If rdCommon.Checked = True Then 'common
                ' Synchronous service call; the bytes are written and unpacked immediately, and
                ' only the result "OK" counts as success.
                If dmDownloadXMLFileToWnd(objWeb.dmDownloadBillSettingPmsw()) = "OK" Then xmlFileNm = "pmsBillSet.zip"
            Else 'personal
                ' The personal route needs the licence number, which is also used in the download
                ' address below.
                If String.IsNullOrEmpty(Me.lblLicno.Text) Then
                    MessageBox.Show("Lic. no must be need,Please contact PMS support center.")
                    Exit Sub
                End If
                If dmDownloadXMLFileToWnd(objWeb.dmAutoDownloadXmlFileToWnd(Me.lblLicno.Text)) = "OK" Then xmlFileNm = "pmsBillSet.zip"
            End If
            ' An empty name means the service returned nothing or writing failed, so lblError is
            ' shown and no asynchronous download starts.
            If xmlFileNm = "" Then
                lblError.Visible = True
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            lblError.Visible = True
            Exit Sub
        End Try
        If rdCommon.Checked = True Then
            ' The asynchronous download targets the same zip path the service bytes were just
            ' written to; its completion handler unpacks it again.
            wc.DownloadFileAsync(New Uri("http://billset.example/fl/dfile/" & xmlFileNm), Application.StartupPath & "\OPERATION\BILLSET" & "\pmsBillSet.zip")
        Else
            wc.DownloadFileAsync(New Uri("http://billset.example/db/billset/" & Me.lblLicno.Text & "/" & xmlFileNm), Application.StartupPath & "\OPERATION\BILLSET" & "\pmsBillSet.zip")
        End If
        lblError.Visible = False
        xmlFileNm = Nothing

    End Sub
    ''' <summary>
    ''' Tests connectivity by opening a TCP connection to port 80 of a public host. The constructor
    ''' blocks until the connection succeeds or fails. Any failure, such as name resolution or a
    ''' refused connection, returns False.
    ''' </summary>
    Function dmCheckInternet() As Boolean
        Try
            Dim my As New System.Net.Sockets.TcpClient("www.google.com", 80)
            my.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills dgPara with the bill-set record names (read through lCon) that the main database (con)
    ''' does not yet hold. Names from con are quoted, with single quotes doubled, and joined into a
    ''' NOT IN list. For example, A and O'B become 'A','O''B'. When con has no names, the whole bill
    ''' set is listed.
    ''' </summary>
    Private Sub dmBindRecordName()

        ' Errors jump to err, which logs them and then either retries or continues.
        On Error GoTo err
        Dim dtPms As New DataTable
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter
        Dim sql As String = ""
        Dim str As String = ""
        sql = "select recordname from distributionparameter order by  recordname"
        dt.TableName = "distributionparameterL"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(dt)
        If dt.Rows.Count <> 0 Then
            For i As Integer = 0 To dt.Rows.Count - 1
                If str = "" Then
                    str = "'" & Replace(dt.Rows(i).Item(0).ToString, "'", "''") & "'"
                Else
                    str = str + ",'" & Replace(dt.Rows(i).Item(0).ToString, "'", "''") & "'"
                End If
            Next
        End If

        If str <> "" Then
            sql = "select recordname from distributionparameter where recordname not in (" & str & ") order by  recordname"
        Else
            sql = "select recordname from distributionparameter  order by  recordname"
        End If
        dtPms.TableName = "distributionparameter"
        da = New OleDbDataAdapter(sql, lCon)
        da.Fill(dtPms)

        ' An empty result only shows a message; the grid keeps whatever source it had before.
        If dtPms.Rows.Count > 0 Then
            Me.dgPara.DataSource = dtPms
        Else
            MessageBox.Show("New bill setting not exist to import." & vbNewLine & "If you want to import downloaded bill set then please delete existing bill settinig and re-download.")
        End If
        dtPms = Nothing
        dt = Nothing
        da = Nothing
        sql = Nothing
        str = Nothing
        Exit Sub
' Appends the error to frmBillSettingSyncSaveErr.txt in the startup folder. strLn keeps the last 8
' characters of the stack trace text. methodName ends as the last frame's method, because each
' pass of the loop overwrites it.
err:
        Dim st As Object = New StackTrace(Err.GetException, True)
        Dim strLn As String = Microsoft.VisualBasic.Right(st.ToString(), 8)
        Dim methodName As String = ""
        For Each sf As StackFrame In st.GetFrames()
            methodName = sf.GetMethod().Name & vbNewLine
        Next
        ' Lock and update errors are treated as transient: after logging and a 2-second pause,
        ' Resume re-runs the failing statement, and this repeats for as long as the error recurs.
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
            Threading.Thread.Sleep(2000)
            Resume
        End If
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
        ' Any other error is logged and execution continues at the statement after the one that
        ' failed.
        Resume Next
    End Sub
    Private Sub frmBillSettingSync_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Removes the unpacked folder recursively; a missing folder or a failed delete is
            ' ignored.
            Directory.Delete(Application.StartupPath + "/" + lblFldNm.Text, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmBillSettingSync_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        On Error Resume Next
        ' F3 toggles chkSelect, whose handler ticks or unticks every grid row.
        If e.KeyCode = Keys.F3 Then
            If chkSelect.Checked = False Then
                chkSelect.Checked = True
            Else
                chkSelect.Checked = False
            End If
        End If
    End Sub
    Private Sub frmBillSettingSync_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        con.ConnectionString = Me.lblPmsCon.Text
        ' Ensures the local store for downloaded zips exists before any download or search.
        objWeb.Timeout = -1
        If Directory.Exists(Application.StartupPath & "\OPERATION\BILLSET") = False Then
            Directory.CreateDirectory(Application.StartupPath & "\OPERATION\BILLSET")
        End If
    End Sub
    ''' <summary>
    ''' Writes the service bytes to OPERATION\BILLSET\pmsBillSet.zip and unpacks them. Returns "OK"
    ''' on success. A null array returns False, which the String return type turns into "False".
    ''' After a caught error, control goes to salir and the function returns Nothing. Callers test
    ''' only for "OK".
    ''' </summary>
    Function dmDownloadXMLFileToWnd(ByVal fileByte() As Byte) As String
        Dim dt As New DataTable

        If Directory.Exists(Application.StartupPath & "\OPERATION\BILLSET") = False Then
            Directory.CreateDirectory(Application.StartupPath & "\OPERATION\BILLSET")
        End If
        Dim dir1 As String = Application.StartupPath & "\OPERATION\BILLSET"
        If IsNothing(fileByte) Then
            Return False
        Else
            Dim f1Nm As String = "pmsBillSet.zip"
            Try
                If Directory.Exists(dir1) = False Then
                    Directory.CreateDirectory(dir1)
                End If
                Dim flNm As String = dir1 & "/" & f1Nm
                ' FileMode.Create replaces any earlier zip of the same name rather than appending
                ' to it.
                Dim binWriter As New FileStream(flNm, FileMode.Create, FileAccess.Write)
                Dim bWriter As New BinaryWriter(binWriter)
                bWriter.Write(fileByte)
                bWriter.Flush()
                bWriter.Close()
                bWriter = Nothing
                binWriter.Dispose()
                ' Unpacking here closes lCon and replaces gstbillset.accdb before the caller
                ' reaches the download step.
                dmUnzipFile(flNm)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                GoTo salir
            End Try
            Return "OK"
salir:
            dt = Nothing
            dir1 = Nothing
            f1Nm = Nothing
        End If
    End Function

    ''' <summary>
    ''' Extracts the zip into the startup folder, then moves the files out of the zip's top-level
    ''' folder into the startup folder itself. lCon is closed and the OLE DB pool released first, so
    ''' an open gstbillset.accdb can be overwritten. With incWndRpt True every existing file of the
    ''' same name is replaced. With False only gstbillset.accdb is replaced and the other duplicates
    ''' are discarded.
    ''' </summary>
    Private Function dmUnzipFile(ByVal flName As String, Optional ByVal incWndRpt As Boolean = False)
        If lCon.State <> ConnectionState.Closed Then
            lCon.Close()
            OleDbConnection.ReleaseObjectPool()
        End If
        Dim pthToZipFl As String = Application.StartupPath
        Dim zipFl As ZipFile = New ZipFile
        zipFl = ZipFile.Read(flName)
        Dim entryFl As ZipEntry
        Dim fldNm As String = ""
        Dim strArr() As String
        Try
        For Each entryFl In zipFl
            ' Entries whose resolved path would land outside the startup folder, such as ../x, are
            ' skipped.
            If Not dmIsInsideFolder(pthToZipFl, entryFl.FileName) Then
                Continue For
            End If
            ' The top folder is taken from the first accepted entry of the form folder/file. For
            ' example, Set1/gstbillset.accdb splits into two parts and gives Set1. A root-level or
            ' deeper entry leaves fldNm empty, so the next entry is tried.
            If fldNm = "" Then
                fldNm = entryFl.FileName
                strArr = Split(fldNm, "/")
                If strArr.Length = 2 AndAlso dmIsInsideFolder(pthToZipFl, strArr(0).ToString) Then
                    fldNm = strArr(0).ToString
                Else
                    fldNm = ""
                End If
            End If
            ' Case-insensitive match; only the database inside the top folder is overwritten on
            ' extraction, and other entries that already exist are not overwritten.
            If UCase(entryFl.FileName) = UCase(fldNm & "/gstbillset.accdb") Then
                entryFl.Extract(pthToZipFl, ExtractExistingFileAction.OverwriteSilently)
            Else
                entryFl.Extract(pthToZipFl, ExtractExistingFileAction.DoNotOverwrite)
            End If
        Next
        Finally
            ' Disposing the archive releases its file handle even when an extraction throws.
            zipFl.Dispose()
        End Try
        ' When no top folder was found, extracted files stay where they landed and lblFldNm is not
        ' changed.
        If fldNm <> "" Then
            Try
                Dim dir As New DirectoryInfo(Application.StartupPath & "/" + fldNm)
                Dim Repfs() As FileInfo = dir.GetFiles()
                Dim Repf As FileInfo
                For Each Repf In Repfs
                    ' For a name already in the startup folder, with incWndRpt the old file is
                    ' deleted and the new one moved in. Otherwise only gstbillset.accdb is
                    ' replaced, and any other new copy is deleted and skipped. Names not yet
                    ' present are simply moved.
                    If File.Exists(Application.StartupPath + "\" + Repf.Name) Then
                        If incWndRpt Then
                            File.Delete(Application.StartupPath + "\" + Repf.Name)
                        Else
                            If UCase(Repf.Name) = UCase("gstbillset.accdb") Then
                                File.Delete(Application.StartupPath + "\" + Repf.Name)
                            Else
                                File.Delete(Repf.FullName)
                                Continue For
                            End If
                        End If
                    End If
                    File.Move(Repf.FullName, Application.StartupPath + "\" + Repf.Name)
                Next
                ' Stores the folder name so FormClosed and Button3 can delete it again if needed.
                Me.lblFldNm.Text = fldNm
                Directory.Delete(Application.StartupPath + "/" + fldNm, True)
                GC.Collect()
                GC.WaitForPendingFinalizers()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' The message is shown and the exception rethrown, so the caller's handler also
                ' runs; the Finally above has already disposed the archive.
                Throw
            End Try
        End If
        pthToZipFl = Nothing
        zipFl = Nothing
        entryFl = Nothing
        fldNm = Nothing
        strArr = Nothing
    End Function

    ''' <summary>
    ''' Resolves relPath against baseDir and checks that the result starts with baseDir plus a
    ''' trailing separator, ignoring case. The separator stops a sibling such as C:\AppX from
    ''' matching C:\App. For example, base C:\App with ../x resolves to C:\x and returns False. A
    ''' path equal to the base itself also returns False, and invalid paths return False through the
    ''' Catch.
    ''' </summary>
    Private Function dmIsInsideFolder(ByVal baseDir As String, ByVal relPath As String) As Boolean
        Try
            Dim root As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
            Dim target As String = Path.GetFullPath(Path.Combine(baseDir, relPath))
            Return target.StartsWith(root, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        ' Both save functions read the schema and insert through con, so it must be open.
        If con.State = ConnectionState.Closed Then
            con.Open()
        End If
        Me.lblPrg.Text = "Please wait, bill setting saving."
        Me.lblPrg.Visible = True
        ' Lets the label repaint before the synchronous save blocks the UI thread.
        Application.DoEvents()
        Dim i As Integer
        ' distributionparameter is copied before distributionpara; only this first count is shown
        ' to the user.
        Dim j As Integer = dmSaveDistributionParaMeter()
        i = dmSaveDistributionPara()
        MessageBox.Show(j.ToString & " Bill Setting imported.")
        ' Clearing the grid prevents the same ticked rows from being imported a second time.
        Me.dgPara.DataSource = Nothing

        If con.State = ConnectionState.Open Then
            con.Close()
        End If
        Me.lblPrg.Visible = False
        i = Nothing
        j = Nothing

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Same cleanup as FormClosed; a folder already removed by dmUnzipFile is ignored.
            Directory.Delete(Application.StartupPath + "/" + lblFldNm.Text, True)
        Catch ex As Exception

        End Try

        Me.Close()
        dmKillProcess()
    End Sub


    Private Sub chkSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSelect.CheckedChanged
        On Error Resume Next
        If chkSelect.Checked = True Then
            ' Column2 is the tick column that both save functions read, so this selects or clears
            ' every row for import.
            For id As Integer = 0 To dgPara.Rows.Count - 1
                dgPara.Rows(id).Cells("Column2").Value = True
            Next
        Else
            For id As Integer = 0 To dgPara.Rows.Count - 1
                dgPara.Rows(id).Cells("Column2").Value = False
            Next
        End If
    End Sub

    Private Function dmSaveDistributionParaMeter() As Integer
        On Error Resume Next
        On Error GoTo err
        Dim i As Integer
        Dim j As Integer
        Dim sql As String
        Dim strpr As String
        Dim strHead As String
        Dim strVal As String
        Dim strIns As String
        Dim dt As New DataTable("distributionparameter")
        Dim adp As New OleDbDataAdapter
        Dim dtC As New DataTable
        Dim arr() As String
        Dim chk As Integer
        arr = New String() {Nothing, Nothing, "distributionparameter", Nothing}
        ' The third restriction is the table name, so only this table's columns are returned.
        dtC = con.GetSchema("Columns", arr)
        For i = 0 To dtC.Rows.Count - 1
            If strHead = "" Then
                strHead = "[" & dtC.Rows(i)("COLUMN_NAME") & "]"
                strVal = "@" & dtC.Rows(i)("COLUMN_NAME") & ""
            Else
                strHead = strHead & ",[" & dtC.Rows(i)("COLUMN_NAME") & "]"
                ' The column E&OE is given the parameter name @EOE, and the parameter list below
                ' uses the same name.
                If dtC.Rows(i)("COLUMN_NAME") = "E&OE" Then
                    strVal = strVal & ",@EOE"
                Else
                    strVal = strVal & ",@" & dtC.Rows(i)("COLUMN_NAME") & ""
                End If

            End If

        Next


        For j = 0 To dgPara.Rows.Count - 1
            ' Column1 holds the record name; unticked rows are left out of the IN list.
            If dgPara.Rows(j).Cells("Column2").Value = False Then
                Continue For
            End If
            If strpr = "" Then
                strpr = "'" & Replace(CStr(dgPara.Rows(j).Cells("Column1").Value), "'", "''") & "'"
            Else
                strpr = strpr & ",'" & Replace(CStr(dgPara.Rows(j).Cells("Column1").Value), "'", "''") & "'"
            End If
        Next
        sql = "select " & strHead & " from distributionparameter" & " where recordname in (" & strpr & ")"
        ' Rows are read from the bill set through lCon, but the insert command runs on con, so
        ' Update writes them into the main database.
        adp = New OleDbDataAdapter(sql, lCon)
        strIns = "insert into distributionparameter (" & strHead & ")  values (" & strVal & ")"
        adp.InsertCommand = New OleDbCommand(strIns, con)
        For i = 0 To dtC.Rows.Count - 1
            ' Each parameter takes its OleDbType from the schema's DATA_TYPE, a size of 4000, and
            ' its value from the matching source column of dt.
            adp.InsertCommand.Parameters.Add("@" & IIf(dtC.Rows(i)("COLUMN_NAME") = "E&OE", "EOE", dtC.Rows(i)("COLUMN_NAME")), dtC.Rows(i)("DATA_TYPE"), 4000, dtC.Rows(i)("COLUMN_NAME"))
        Next
        ' With AcceptChangesDuringFill False the filled rows stay Added, so Update sends each one
        ' through InsertCommand. For example, three ticked names give three inserts and chk = 3.
        adp.AcceptChangesDuringFill = False
        adp.Fill(dt)
        chk = adp.Update(dt)
        sql = Nothing
        strpr = Nothing
        dt = Nothing
        adp = Nothing
        dtC = Nothing
        arr = Nothing
        strHead = Nothing
        strVal = Nothing
        strIns = Nothing
        Return chk
err:
        Dim st As Object = New StackTrace(Err.GetException, True)
        Dim strLn As String = Microsoft.VisualBasic.Right(st.ToString(), 8)
        Dim methodName As String = ""
        For Each sf As StackFrame In st.GetFrames()
            methodName = sf.GetMethod().Name & vbNewLine
        Next
        ' Lock and update errors pause for 2 seconds and retry the failing statement; any other
        ' error is logged, shown, and makes the function return 0.
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
            Threading.Thread.Sleep(2000)
            Resume
        End If
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
        MessageBox.Show(Err.Description)
        Return 0
    End Function
    ''' <summary>
    ''' Same copy for distributionpara, with parameter size 500 and no renamed column; Button2
    ''' ignores its count.
    ''' </summary>
    Private Function dmSaveDistributionPara() As Integer
        On Error GoTo err
        Dim i As Integer
        Dim j As Integer
        Dim sql As String
        Dim strpr As String
        Dim strHead As String
        Dim strVal As String
        Dim strIns As String
        Dim dt As New DataTable("distributionpara")
        Dim adp As New OleDbDataAdapter
        Dim dtC As New DataTable
        Dim arr() As String
        Dim chk As Integer
        arr = New String() {Nothing, Nothing, "distributionpara", Nothing}
        dtC = con.GetSchema("Columns", arr)
        For i = 0 To dtC.Rows.Count - 1
            If strHead = "" Then
                strHead = "[" & dtC.Rows(i)("COLUMN_NAME") & "]"
                strVal = "@" & dtC.Rows(i)("COLUMN_NAME") & ""
            Else
                strHead = strHead & ",[" & dtC.Rows(i)("COLUMN_NAME") & "]"
                strVal = strVal & ",@" & dtC.Rows(i)("COLUMN_NAME") & ""
            End If

        Next

        For j = 0 To dgPara.Rows.Count - 1
            If dgPara.Rows(j).Cells("Column2").Value = False Then
                Continue For
            End If
            If strpr = "" Then
                strpr = "'" & Replace(CStr(dgPara.Rows(j).Cells("Column1").Value), "'", "''") & "'"
            Else
                strpr = strpr & ",'" & Replace(CStr(dgPara.Rows(j).Cells("Column1").Value), "'", "''") & "'"
            End If
        Next
        sql = "select " & strHead & " from distributionpara" & " where recordname in (" & strpr & ")"
        adp = New OleDbDataAdapter(sql, lCon)
        strIns = "insert into distributionpara (" & strHead & ")  values (" & strVal & ")"
        adp.InsertCommand = New OleDbCommand(strIns, con)
        For i = 0 To dtC.Rows.Count - 1
            adp.InsertCommand.Parameters.Add("@" & dtC.Rows(i)("COLUMN_NAME"), dtC.Rows(i)("DATA_TYPE"), 500, dtC.Rows(i)("COLUMN_NAME"))
        Next
        adp.AcceptChangesDuringFill = False
        adp.Fill(dt)
        chk = adp.Update(dt)
        sql = Nothing
        strpr = Nothing
        dt = Nothing
        adp = Nothing
        dtC = Nothing
        arr = Nothing
        strHead = Nothing
        strVal = Nothing
        strIns = Nothing
        Return chk
err:
        Dim st As Object = New StackTrace(Err.GetException, True)
        Dim strLn As String = Microsoft.VisualBasic.Right(st.ToString(), 8)
        Dim methodName As String = ""
        For Each sf As StackFrame In st.GetFrames()
            methodName = sf.GetMethod().Name & vbNewLine
        Next
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
            Threading.Thread.Sleep(2000)
            Resume
        End If
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
        MessageBox.Show(Err.Description)
        Return 0
    End Function
    Private Sub bgw_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgw.RunWorkerCompleted

    End Sub

    Private Sub dmKillProcess()
        ' Ends every running process with this exact name, without waiting for it to exit.
        Dim mProcess() As Process = Process.GetProcessesByName("lannoNo")
        For Each p As Process In mProcess
            p.Kill()
        Next
    End Sub

    Private Sub frmBillSettingSync_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one started by Button3, which calls it again
        ' afterwards.
        dmKillProcess()
    End Sub

    Private Sub chkOffLn_CheckedChanged(sender As Object, e As EventArgs) Handles chkOffLn.CheckedChanged

        ' The offline search is available only while offline mode is ticked; the tooltip is
        ' cleared when it is disabled.
        If chkOffLn.Checked = True Then
            Me.btnSearch.Enabled = True
        Else
            Me.btnSearch.Enabled = False
            ToolTip1.SetToolTip(Me.btnSearch, "")
        End If
    End Sub

    ''' <summary>
    ''' Searches OPERATION\BILLSET for saved files. With none, it offers to download. With exactly
    ''' one, that file is unpacked and listed at once. With more, they are listed in chkListBillSet
    ''' inside Panel2, for Button4 to open. GetFiles returns every file in the folder, not only
    ''' zips.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Try
            Dim r As DialogResult
            Dim dir As New DirectoryInfo(Application.StartupPath & "\OPERATION\BILLSET")
            Dim Repfs() As FileInfo = dir.GetFiles()
            If Repfs.Length = 0 Then
                r = MessageBox.Show("Off Line bill set not found,Please download.", "PMS", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If r = Windows.Forms.DialogResult.Yes Then
                    ' PerformClick runs Button1's handler, including its connectivity check.
                    Me.Button1.PerformClick()
                Else
                    Exit Sub
                End If

            Else
                Me.chkListBillSet.Items.Clear()
                If Repfs.Length = 1 Then
                    ' chkIncWndFls decides whether existing startup-folder files are replaced
                    ' during unpacking.
                    dmUnzipFile(Application.StartupPath & "\OPERATION\BILLSET\" + Repfs(0).Name, Me.chkIncWndFls.Checked)
                    Dim bsCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\gstbillset.accdb;" & "Persist Security Info=False;Jet OLEDB:Database Password=" + Me.lblBillCon.Text
                    If lCon.State = ConnectionState.Closed Then
                        lCon.ConnectionString = bsCon
                        lCon.Open()
                    End If
                    Me.dmBindRecordName()
                    Me.Button2.Enabled = True


                Else
                    Dim Repf As FileInfo
                    For Each Repf In Repfs
                        chkListBillSet.Items.Add(Repf.Name)
                    Next
                    Panel2.Show()
                    r = Windows.Forms.DialogResult.None
                    dir = Nothing
                    Repfs = Nothing
                    Repf = Nothing
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub chkListBillSet_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles chkListBillSet.ItemCheck
        On Error Resume Next
        ' Keeps at most one item checked. SetItemChecked raises ItemCheck again for the other
        ' items, but with NewValue Unchecked, so this loop does not repeat.
        If e.NewValue = CheckState.Checked Then
            For i As Integer = 0 To Me.chkListBillSet.Items.Count - 1
                If Not e.Index = i Then
                    Me.chkListBillSet.SetItemChecked(i, False)
                End If
            Next
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        On Error GoTo err
        ' Button4 needs a checked file; because of ItemCheck, the first checked item is the only
        ' one.
        If chkListBillSet.CheckedIndices.Count = 0 Then
            MessageBox.Show("Please select bill setting file.")
            Exit Sub
        End If
        Dim fls As Object
        Dim str As String = ""

        fls = Me.chkListBillSet.CheckedItems
        str = fls(0)
        dmUnzipFile(Application.StartupPath & "\OPERATION\BILLSET\" & str, Me.chkIncWndFls.Checked)
        Dim bsCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\gstbillset.accdb;" & "Persist Security Info=False;Jet OLEDB:Database Password=" & Me.lblBillCon.Text
        If lCon.State = ConnectionState.Closed Then
            lCon.ConnectionString = bsCon
            lCon.Open()
        End If
        Me.dmBindRecordName()
        Me.Button2.Enabled = True
        Me.Panel2.Hide()
        fls = Nothing
        str = Nothing
        bsCon = Nothing
        Exit Sub
' Transient lock and update errors retry after 2 seconds; other errors are logged and execution
' continues with the next statement.
err:
        Dim st As Object = New StackTrace(Err.GetException, True)
        Dim strLn As String = Microsoft.VisualBasic.Right(st.ToString(), 8)
        Dim methodName As String = ""
        For Each sf As StackFrame In st.GetFrames()
            methodName = sf.GetMethod().Name & vbNewLine
        Next
        If Err.Description.Contains("currently locked") Or Err.Description.Contains("Could not update") Then
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
            Threading.Thread.Sleep(2000)
            Resume
        End If
        My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\frmBillSettingSyncSaveErr.txt", "  LN: -" & strLn & Err.Number.ToString & " -Run Time Ex:(" & Err.Description & ") Fun:" & methodName & vbNewLine, True)
        Resume Next
    End Sub

    Private Sub frmBillSettingSync_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        On Error Resume Next
        ' Escape closes the file list if it is open; otherwise it moves focus to the close button.
        If e.KeyCode = Keys.Escape Then
            If Me.Panel2.Visible = True Then
                Me.Panel2.Hide()
            Else
                Me.Button3.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each button turns LimeGreen while focused, and its LostFocus handler restores
    ''' DefaultBackColor.
    ''' </summary>
    Private Sub Button1_GotFocus(sender As Object, e As EventArgs) Handles Button1.GotFocus
        On Error Resume Next
        Me.Button1.BackColor = Color.LimeGreen
    End Sub

    Private Sub Button1_HandleDestroyed(sender As Object, e As EventArgs) Handles Button1.HandleDestroyed

    End Sub

    Private Sub btnSearch_GotFocus(sender As Object, e As EventArgs) Handles btnSearch.GotFocus
        On Error Resume Next
        Me.btnSearch.BackColor = Color.LimeGreen
    End Sub

    Private Sub Button2_GotFocus(sender As Object, e As EventArgs) Handles Button2.GotFocus
        On Error Resume Next
        Me.Button2.BackColor = Color.LimeGreen
    End Sub

    Private Sub Button3_GotFocus(sender As Object, e As EventArgs) Handles Button3.GotFocus
        On Error Resume Next
        Me.Button3.BackColor = Color.LimeGreen
    End Sub

    Private Sub Button4_GotFocus(sender As Object, e As EventArgs) Handles Button4.GotFocus
        On Error Resume Next
        Me.Button4.BackColor = Color.LimeGreen
    End Sub
    Private Sub Button1_LostFocus(sender As Object, e As EventArgs) Handles Button1.LostFocus
        On Error Resume Next
        Me.Button1.BackColor = DefaultBackColor
    End Sub

    Private Sub btnSearch_LostFocus(sender As Object, e As EventArgs) Handles btnSearch.LostFocus
        On Error Resume Next
        Me.btnSearch.BackColor = DefaultBackColor
    End Sub

    Private Sub Button2_LostFocus(sender As Object, e As EventArgs) Handles Button2.LostFocus
        On Error Resume Next
        Me.Button2.BackColor = DefaultBackColor
    End Sub
    Private Sub Button3_KeyUp(sender As Object, e As KeyEventArgs) Handles Button3.KeyUp
        On Error Resume Next
        ' Escape on Button3 moves focus back to the first option at the top of the form.
        If e.KeyCode = Keys.Escape Then
            Me.rdCommon.Focus()
        End If
    End Sub
    Private Sub Button3_LostFocus(sender As Object, e As EventArgs) Handles Button3.LostFocus
        On Error Resume Next
        Me.Button3.BackColor = DefaultBackColor
    End Sub

    Private Sub Button4_LostFocus(sender As Object, e As EventArgs) Handles Button4.LostFocus
        On Error Resume Next
        Me.Button4.BackColor = DefaultBackColor
    End Sub

    Private Sub btnBrowser_Click(sender As Object, e As EventArgs) Handles btnBrowser.Click
        Dim openFl As New OpenFileDialog()
        openFl.Filter = "*.zip|*.ZIP"
        ' The filter shows only .zip files, but any file can still be typed in and chosen.
        If openFl.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' A failure here first shows dmUnzipFile's own message and then, after the
                ' rethrow, the invalid-file message below.
                dmUnzipFile(openFl.FileName, Me.chkIncWndFls.Checked)
                Dim bsCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\gstbillset.accdb;" & "Persist Security Info=False;Jet OLEDB:Database Password=" + Me.lblBillCon.Text
                If lCon.State = ConnectionState.Closed Then
                    lCon.ConnectionString = bsCon
                    lCon.Open()
                End If
                Me.dmBindRecordName()
                Me.Button2.Enabled = True
                bsCon = Nothing
            Catch ex As Exception
                MessageBox.Show(ex.Message & vbNewLine & "Please select valid bill set file  (.ZIP format).")
            End Try
        End If
    End Sub
End Class
