Option Strict On

''' <summary>
''' Writes diagnostic lines to OPERATION\errorlog\GlobalErrorLog.txt under the startup folder.
''' Logging never throws, so a caller's own error path cannot be broken by it.
''' </summary>
Public NotInheritable Class GlobalErrorHandler

    Private Shared ReadOnly SyncRoot As New Object()

    Private Sub New()
    End Sub

    Public Shared Sub LogMessage(ByVal message As String, ByVal methodName As String, ByVal fileName As String)
        Try
            Dim logFolder As String = IO.Path.Combine(Application.StartupPath, "OPERATION", "errorlog")
            SyncLock SyncRoot
                IO.Directory.CreateDirectory(logFolder)
                IO.File.AppendAllText(IO.Path.Combine(logFolder, "GlobalErrorLog.txt"),
                                      Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " | " & fileName & " | " & methodName & " | " & message & vbCrLf)
            End SyncLock
        Catch ex As Exception
        End Try
    End Sub

End Class
