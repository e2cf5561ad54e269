''' <summary>
''' Holds fixed limits and decides how a schema-maintenance status affects an upload:
''' ShouldBlockUpload returns False for every status, so a status can only ever become warning text.
''' </summary>
Public NotInheritable Class EcommerceNonUploadableSchemaPolicy
    Public Const MaintenanceBudgetMilliseconds As Integer = 45000
    Public Const BackupRequestTimeoutMilliseconds As Integer = 10000
    Public Const RepairRequestTimeoutMilliseconds As Integer = 15000
    Public Const ReusableVerifiedBackupHours As Integer = 24

    Private Sub New()
    End Sub

    Public Shared Function ShouldBlockUpload(schemaStatus As String) As Boolean
        Return False
    End Function

    Public Shared Function BuildNonBlockingWarning(schemaStatus As String) As String
        ' A null or blank status gives an empty string, meaning no warning; any other status is
        ' trimmed and placed after the fixed prefix.
        Dim message As String = (If(schemaStatus, String.Empty)).Trim()
        If message.Length = 0 Then Return String.Empty
        Return "Optional server-owned schema maintenance was skipped; upload-table processing continued. " & message
    End Function
End Class
