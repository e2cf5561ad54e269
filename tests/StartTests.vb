''' <summary>
''' Checks how the program starts from two command-line arguments: a connection string, then a
''' registration number. CreateStartForm stores both in MailModule and returns the main window,
''' which shows the dashboard as its panel's first control. The second test also uses the message
''' filter that the start registers, which turns F1 in a field into a help line in the error log.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub PlainCommandLineOpensTheMainWindowWithTheDashboardAndSetsMailModule()
        Dim form = Global.lannoNo.My.MyApplication.CreateStartForm(New String() {"Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\PMS\company.accdb", "REG01"})
        Try
            Assert.IsType(Of lannoNo.frmUploadDownloadMain)(form)
            form.Show()
            ' One DoEvents pass lets the shown window settle before its panel is inspected.
            Application.DoEvents()
            Dim main = DirectCast(form, lannoNo.frmUploadDownloadMain)
            Assert.IsType(Of lannoNo.frmDashboardForEcommerce)(main.pnlContainer.Controls(0))
            Assert.Equal("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\PMS\company.accdb", lannoNo.MailModule.ConnectionString)
            Assert.Equal("REG01", lannoNo.MailModule.RegistrationNo)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub F1InAFieldOfAScreenInTheMainWindowOpensTheHelpOfThatFormAndField()
        Using company As New CompanyFile()
            Dim main = DirectCast(Global.lannoNo.My.MyApplication.CreateStartForm(New String() {company.ConnectionString, "REG01"}), lannoNo.frmUploadDownloadMain)
            Try
                main.Show()
                ' Calls the click handler directly, which places a control panel form as the
                ' container's first control.
                FormDriver.Raise(main, "lblControlPanel_Click", EventArgs.Empty)
                Dim panel = DirectCast(main.pnlContainer.Controls(0), lannoNo.frmControlPanel)
                Dim log = IO.Path.Combine(Application.StartupPath, "OPERATION", "errorlog", "GlobalErrorLog.txt")
                ' The log is deleted first, so the help line found below can only come from this
                ' key press.
                IO.File.Delete(log)

                ' The message loop hands each message to the filters the start registered.
                Dim filters = DirectCast(GetType(Application).GetField("message_filters", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing), ArrayList)
                Dim f1 = Message.Create(panel.TextBoxBatchHeader.Handle, &H100, New IntPtr(Keys.F1), IntPtr.Zero)
                ' PreFilterMessage returns True for a message carrying Keys.F1. The logged help
                ' URL is built from the form name and the chain of panels down to the field, all
                ' in lower case.
                Assert.True(filters.OfType(Of lannoNo.GlobalHelpMessageFilter)().Single().PreFilterMessage(f1))
                Assert.Contains("Help URL : http://127.0.0.1:18731/help/frmcontrolpanel/panel1/panel4/textboxbatchheader/", IO.File.ReadAllText(log))
            Finally
                main.Dispose()
            End Try
        End Using
    End Sub

End Class
