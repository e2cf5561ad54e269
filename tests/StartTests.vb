Public Class StartTests

    <Fact>
    Public Sub PlainCommandLineOpensTheMainWindowWithTheDashboardAndSetsMailModule()
        Dim form = Global.lannoNo.My.MyApplication.CreateStartForm(New String() {"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\PMS\company.accdb", "REG01"})
        Try
            Assert.IsType(Of lannoNo.frmUploadDownloadMain)(form)
            form.Show()
            Application.DoEvents()
            Dim main = DirectCast(form, lannoNo.frmUploadDownloadMain)
            Assert.IsType(Of lannoNo.frmDashboardForEcommerce)(main.pnlContainer.Controls(0))
            Assert.Equal("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\PMS\company.accdb", lannoNo.MailModule.ConnectionString)
            Assert.Equal("REG01", lannoNo.MailModule.RegistrationNo)
        Finally
            form.Dispose()
        End Try
    End Sub

End Class
