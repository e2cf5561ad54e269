''' <summary>
''' Records the outcome of a cloud backup run in the program's log (GlobalErrorHandler).
''' </summary>
Public NotInheritable Class PmsCloudFailSafe

    Private Sub New()
    End Sub

    Public Shared Sub RecordFailure(ByVal message As String)
        GlobalErrorHandler.LogMessage("PMS-CLOUD [FAILED] " & message, "RecordFailure", "PmsCloudFailSafe.vb")
    End Sub

    Public Shared Sub RecordSuccess(ByVal message As String)
        GlobalErrorHandler.LogMessage("PMS-CLOUD [OK] " & message, "RecordSuccess", "PmsCloudFailSafe.vb")
    End Sub

End Class
