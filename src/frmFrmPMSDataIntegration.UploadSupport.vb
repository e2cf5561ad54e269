Imports System.Data.OleDb
Imports System.Globalization
Imports System.Runtime.ExceptionServices

Partial Public Class frmFrmPMSDataIntegration

    Partial Friend NotInheritable Class TableUploader
        ''' <summary>
        ''' Registration number the receiver calls are made for.
        ''' </summary>
        Public RegistrationNo As String
    End Class

    ''' <summary>
    ''' Runs one long step on a worker thread while the form keeps repainting, shows its status in
    ''' lblProgress and returns its result; an exception of the step is rethrown here unchanged.
    ''' </summary>
    Friend Function ExecuteResponsiveOperation(Of T)(operation As Func(Of T), statusText As String, operationName As String) As T
        lblProgress.Text = statusText
        Application.DoEvents()
        ShowUploadDebugStatus(operationName & " started.", False)
        Dim timer As Stopwatch = Stopwatch.StartNew()
        Dim work As Task(Of T) = Task.Run(Of T)(operation)
        Do Until CType(work, IAsyncResult).AsyncWaitHandle.WaitOne(50)
            Application.DoEvents()
        Loop
        timer.Stop()
        If work.IsFaulted Then
            Dim failure As Exception = work.Exception.GetBaseException()
            ShowUploadDebugStatus(operationName & " failed after " & FormatElapsedDuration(timer.Elapsed) & ": " & failure.Message, True)
            ExceptionDispatchInfo.Capture(failure).Throw()
        End If
        ShowUploadDebugStatus(operationName & " finished after " & FormatElapsedDuration(timer.Elapsed) & ".", False)
        Return work.Result
    End Function

    ''' <summary>
    ''' In debug mode (ErrorLogA.txt beside the exe) adds a line to the details box and the
    ''' diagnostic log; otherwise does nothing.
    ''' </summary>
    Friend Sub ShowUploadDebugStatus(message As String, isError As Boolean)
        If Not _uploadDebugEnabled Then Return
        AppendUploadDiagnosticLog(If(isError, "ERROR: ", "") & message)
        If _uploadDebugDetails IsNot Nothing Then
            _uploadDebugDetails.AppendText(Now.ToString("HH:mm:ss") & "  " & If(isError, "ERROR: ", "") & message & vbCrLf)
        End If
    End Sub

    ''' <summary>
    ''' The value cut to maximumLength characters, with the number of characters left out.
    ''' </summary>
    Friend Function LimitUploadDiagnosticValue(value As String, maximumLength As Integer) As String
        If value Is Nothing Then Return ""
        If value.Length <= maximumLength Then Return value
        Return value.Substring(0, maximumLength) & "... [" & (value.Length - maximumLength).ToString() & " more characters]"
    End Function

    ''' <summary>
    ''' Appends a timestamped line to ErrorLog.txt beside the exe, only while ErrorLogA.txt
    ''' exists, as frmAuthenticationChecking does. Logging never throws.
    ''' </summary>
    Friend Sub AppendUploadDiagnosticLog(message As String)
        If Not _uploadDebugEnabled OrElse String.IsNullOrEmpty(_uploadDiagnosticLogPath) Then Return
        SyncLock _uploadDiagnosticLogSync
            Try
                IO.File.AppendAllText(_uploadDiagnosticLogPath, Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " | " & message & vbCrLf)
            Catch
            End Try
        End SyncLock
    End Sub

    Friend Sub AppendUploadDiagnosticException(message As String, ex As Exception)
        AppendUploadDiagnosticLog(message & vbCrLf & ex.ToString())
    End Sub

    Friend Function FormatElapsedDuration(elapsed As TimeSpan) As String
        If elapsed.TotalMinutes < 1 Then
            Return elapsed.TotalSeconds.ToString("0.000", CultureInfo.InvariantCulture) & " s"
        End If
        Return Math.Floor(elapsed.TotalMinutes).ToString(CultureInfo.InvariantCulture) & " min " & elapsed.Seconds.ToString("00", CultureInfo.InvariantCulture) & " s"
    End Function

    ''' <summary>
    ''' Row filter of an incremental upload: the records the user log holds for the table, each by
    ''' the field it is kept in and its number; " WHERE 1=0" when it holds none. recordCount
    ''' receives their number.
    ''' </summary>
    Friend Function asGetInvNoRecordFromUserLogTable(tableName As String, ByRef recordCount As Long) As String
        Dim logRows As New DataTable()
        Using adapter As New OleDbDataAdapter("SELECT DISTINCT fieldname, invno FROM userlog WHERE tablename=?", conStr)
            adapter.SelectCommand.Parameters.AddWithValue("@tablename", tableName)
            adapter.Fill(logRows)
        End Using
        recordCount = logRows.Rows.Count
        If recordCount = 0 Then Return " WHERE 1=0"
        Dim conditions As New List(Of String)()
        For Each fieldName As String In logRows.Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r("fieldname"))).Distinct()
            Dim numbers As New List(Of String)()
            For Each logRow As DataRow In logRows.Select("fieldname='" & fieldName.Replace("'", "''") & "'")
                Dim number As String = Convert.ToString(logRow("invno"))
                numbers.Add(If(IsNumeric(number), number, "'" & number.Replace("'", "''") & "'"))
            Next
            conditions.Add("[" & fieldName & "] IN (" & String.Join(",", numbers.ToArray()) & ")")
        Next
        Return " WHERE " & String.Join(" OR ", conditions.ToArray())
    End Function

    ''' <summary>
    ''' The columns (TABLE_NAME, COLUMN_NAME, DATA_TYPE) of the local tables named in the TableName
    ''' column of the list.
    ''' </summary>
    Friend Function GetSchemaOfTables(tableList As DataTable) As DataTable
        Dim columns As New DataTable()
        Using connection As New OleDbConnection(conStr)
            connection.Open()
            For Each tableRow As DataRow In tableList.Rows
                columns.Merge(connection.GetSchema("Columns", New String() {Nothing, Nothing, Convert.ToString(tableRow("TableName")), Nothing}))
            Next
        End Using
        Return columns
    End Function

End Class
