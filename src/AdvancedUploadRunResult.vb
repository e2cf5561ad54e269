' Holds one run's outcome in two lists, successful table names and failures with a message. Only
' the coordinator's Friend calls fill the lists, and callers get read-only views and a text
' summary of the failures.
Option Strict On

Imports System.Text

Public NotInheritable Class AdvancedUploadRunResult

    Private ReadOnly _successfulTableNames As New List(Of String)()
    Private ReadOnly _failedTables As New List(Of AdvancedUploadTableFailure)()

    Public ReadOnly Property SuccessfulTableNames As IList(Of String)
        Get
            Return _successfulTableNames.AsReadOnly()
        End Get
    End Property

    Public ReadOnly Property FailedTables As IList(Of AdvancedUploadTableFailure)
        Get
            Return _failedTables.AsReadOnly()
        End Get
    End Property

    Public ReadOnly Property HasFailures As Boolean
        Get
            Return _failedTables.Count > 0
        End Get
    End Property

    Friend Sub RecordSuccess(ByVal tableName As String)
        _successfulTableNames.Add(tableName)
    End Sub

    Friend Sub RecordFailure(ByVal tableName As String,
                             ByVal ex As Exception)
        ' A Nothing exception or a blank message falls back to the fixed text, so every failure
        ' carries a non-blank, trimmed message.
        Dim message = "Unknown upload error."
        If ex IsNot Nothing AndAlso
           Not String.IsNullOrWhiteSpace(ex.Message) Then
            message = ex.Message.Trim()
        End If
        _failedTables.Add(New AdvancedUploadTableFailure(tableName, message))
    End Sub

    Public Function BuildFailedOnlySummary() As String
        Dim summary As New StringBuilder()
        For Each failure As AdvancedUploadTableFailure In _failedTables
            ' Line breaks go only between entries, so two failures give "A: x", a break, then "B:
            ' y" with no trailing break, and no failures give an empty string.
            If summary.Length > 0 Then
                summary.AppendLine()
            End If
            summary.Append(failure.TableName)
            summary.Append(": ")
            summary.Append(failure.ErrorMessage)
        Next
        Return summary.ToString()
    End Function

End Class
