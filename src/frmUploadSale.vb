''' <summary>
''' Sale Upload screen. btnUpload hands the local and license-specific remote connection strings
''' and the chosen day range to the sync class, which upserts SALE and SALEDETAIL remotely.
''' </summary>
Public Class frmUploadSale

    Private Sub btnUpload_Click(sender As System.Object, e As System.EventArgs) Handles btnUpload.Click
        Dim ser As New clsServerPartySyncToLocal.clsServerToLocalSync
        Dim strConnectionString As String = dmGetLicenseWiseConnectionString(MailModule.RegistrationNo)
        If strConnectionString.ToLower.Contains("provider") = False Then
            strConnectionString = "Provider=SQLOLEDB;" & strConnectionString
        End If

        ser.UploadSale(MailModule.ConnectionString, strConnectionString,
                       dtpFrom.Value.Day, dtpFrom.Value.Month, dtpFrom.Value.Year,
                       dtpTo.Value.Day, dtpTo.Value.Month, dtpTo.Value.Year)
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
