''' <summary>
''' Immutable outcome of an access-link recovery attempt that can only be built through the two
''' Friend factory methods, because the constructor is private and the class cannot be inherited.
''' Success keeps the caller's change flag and source, while Failure always reports no change and an
''' empty source, so callers should check Succeeded before relying on Changed or SourcePath.
''' </summary>
Public NotInheritable Class EcommerceAccessLinkRecoveryResult
    Private ReadOnly _succeeded As Boolean
    Private ReadOnly _changed As Boolean
    Private ReadOnly _sourcePath As String
    Private ReadOnly _details As String

    Private Sub New(isSucceeded As Boolean, hasChanged As Boolean, source As String, detailText As String)
        _succeeded = isSucceeded
        _changed = hasChanged
        ' Null source or detail text becomes an empty string, so SourcePath and Details never
        ' return Nothing.
        _sourcePath = If(source, String.Empty)
        _details = If(detailText, String.Empty)
    End Sub

    Public ReadOnly Property Succeeded As Boolean
        Get
            Return _succeeded
        End Get
    End Property

    Public ReadOnly Property Changed As Boolean
        Get
            Return _changed
        End Get
    End Property

    Public ReadOnly Property SourcePath As String
        Get
            Return _sourcePath
        End Get
    End Property

    Public ReadOnly Property Details As String
        Get
            Return _details
        End Get
    End Property

    Friend Shared Function Success(hasChanged As Boolean, source As String, detailText As String) As EcommerceAccessLinkRecoveryResult
        Return New EcommerceAccessLinkRecoveryResult(True, hasChanged, source, detailText)
    End Function

    Friend Shared Function Failure(detailText As String) As EcommerceAccessLinkRecoveryResult
        ' A failed attempt never counts as a change.
        Return New EcommerceAccessLinkRecoveryResult(False, False, String.Empty, detailText)
    End Function
End Class
