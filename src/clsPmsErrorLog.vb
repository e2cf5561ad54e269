' Removes a named .txt file from the OPERATION\errorlog folder beneath the application's startup
' path, checking that it exists first and swallowing any exception raised by the check or the
' delete.
Imports Microsoft.VisualBasic.Logging
Imports Microsoft
Public Class clsPmsErrorLog
    Public Function pmsDeleteExceptionTrackerFilejk(ByVal fileName As String) As Integer

        Try
            If My.Computer.FileSystem.FileExists(Application.StartupPath &
                                                 "\OPERATION\errorlog\" & fileName & ".txt") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath &
                                                  "\OPERATION\errorlog\" & fileName & ".txt")
            End If

        Catch ex As Exception

        End Try

    End Function

    Friend Sub pmsRuntimeExceptionTracker(err As ErrObject, v1 As String, v2 As Boolean)
    End Sub

End Class
