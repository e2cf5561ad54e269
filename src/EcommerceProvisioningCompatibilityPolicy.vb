''' <summary>
''' Reads a provisioning reply and decides whether a database check is needed, using pure functions
''' with no shared state.
''' </summary>
Friend NotInheritable Class EcommerceProvisioningCompatibilityPolicy
    Private Sub New()
    End Sub

    Public Shared Function IsSuccessful(response As String) As Boolean
        Dim value As String = If(response, String.Empty).Trim()
        ' Null is treated as empty and surrounding whitespace is ignored, so " created " succeeds
        ' while any other reply, including empty, fails.
        Return String.Equals(value, "DATABASE EXISTS", StringComparison.OrdinalIgnoreCase) OrElse
               String.Equals(value, "CREATED", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Shared Function ShouldCheckDatabase(allowApp As Integer,
                                               allowAdminApp As Integer,
                                               allowEcommerce As Integer) As Boolean
        ' Any flag above zero triggers the check; zero and negative values both count as off.
        Return allowApp > 0 OrElse allowAdminApp > 0 OrElse allowEcommerce > 0
    End Function
End Class
