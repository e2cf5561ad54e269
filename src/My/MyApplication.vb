Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Reads the command line the desktop suite starts the program with and returns the form
        ''' to run: "&lt;company connection string&gt;" &lt;registration no&gt; opens the main
        ''' window, after both values are put into MailModule.
        ''' </summary>
        Friend Shared Function CreateStartForm(ByVal args As IList(Of String)) As Form
            If args.Count > 0 Then MailModule.ConnectionString = args(0)
            If args.Count > 1 Then MailModule.RegistrationNo = args(1)
            Return New frmUploadDownloadMain()
        End Function

    End Class
End Namespace
