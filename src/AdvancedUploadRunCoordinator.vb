' Runs an upload action on each item in order and records each table's outcome in an
' AdvancedUploadRunResult, so an upload that throws is logged and the remaining items still run.
Option Strict On

Public NotInheritable Class AdvancedUploadRunCoordinator

    Private Sub New()
    End Sub

    Public Shared Function Execute(Of T)(
        ByVal items As IEnumerable(Of T),
        ByVal tableNameSelector As Func(Of T, String),
        ByVal uploadTable As Action(Of T)
    ) As AdvancedUploadRunResult
        If items Is Nothing Then
            Throw New ArgumentNullException(NameOf(items))
        End If
        If tableNameSelector Is Nothing Then
            Throw New ArgumentNullException(NameOf(tableNameSelector))
        End If
        If uploadTable Is Nothing Then
            Throw New ArgumentNullException(NameOf(uploadTable))
        End If

        Dim result As New AdvancedUploadRunResult()
        For Each item As T In items
            Dim tableName = tableNameSelector(item)
            ' A blank name throws outside the Try, so the whole run stops and the results gathered
            ' so far are lost, unlike upload errors, which are recorded and passed over.
            If String.IsNullOrWhiteSpace(tableName) Then
                Throw New InvalidOperationException("Upload table name cannot be blank.")
            End If
            Try
                uploadTable(item)
                result.RecordSuccess(tableName)

            Catch ex As Exception
                result.RecordFailure(tableName, ex)

            End Try
        Next
        Return result
    End Function

End Class
