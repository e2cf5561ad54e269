Option Strict On

''' <summary>
''' One table that failed in an upload run, with the message recorded for it.
''' </summary>
Public NotInheritable Class AdvancedUploadTableFailure

    Public ReadOnly Property TableName As String
    Public ReadOnly Property ErrorMessage As String

    Public Sub New(ByVal tableName As String, ByVal errorMessage As String)
        Me.TableName = tableName
        Me.ErrorMessage = errorMessage
    End Sub

End Class
