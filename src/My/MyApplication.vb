Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The helper runs that open no window run here and end the program with their result
        ''' as its exit code.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Dim exitCode As Integer
            If RunHelper(e.CommandLine, exitCode) Then
                Environment.ExitCode = exitCode
                e.Cancel = True
            End If
        End Sub

        ''' <summary>
        ''' Runs the helper run the command line names, if it is one that opens no window, and the
        ''' licence check of /upload (refused: exit code 1); False for every other command line
        ''' and for an /upload that the check lets through.
        ''' </summary>
        Friend Shared Function RunHelper(ByVal args As IList(Of String), ByRef exitCode As Integer) As Boolean
            Select Case ModeOf(args)
                Case "/upload"
                    MailModule.ConnectionString = args(1)
                    MailModule.RegistrationNo = args(2)
                    Using check As New frmAuthenticationChecking()
                        If check.CheckingDatabase() AndAlso New pmsservice.pmsWebService().asWSCheckServices(8, args(2), Format(Now.Date, "dd/MM/yyyy"), True) <> "FAILED" Then Return False
                    End Using
                    exitCode = 1
                Case "/billoncloud"
                    exitCode = mdlBillsOnCloud.BillOnCloudWithSMS(args(1), args(2), args(3), args(4), args(5), args(6))
                Case "/loyalty"
                    mdlLoyalty.asCreateLoyalty(args(1), args(2), args(3), "", "")
                Case "/loyaltyredeem"
                    mdlLoyalty.asInsertUpdateLoyalty(args(1), args(2))
                Case "/loyaltyreverse"
                    mdlLoyalty.asDeleteUpdateLoyalty(args(1), args(2))
                Case "/loyaltyqueue"
                    mdlLoyalty.asDeleteUpdateLoyalty(args(1), args(2), CInt(args(3)))
                Case "/missinginv"
                    Call New mkm_party_product_saledetail().asGetMissingInvList(args(1), args(2))
                Case "/repairlinks"
                    Dim result As EcommerceAccessLinkRecoveryResult = If(args.Count > 2,
                        EcommerceAccessLinkRecovery.TryRepairPmsUrTableLink(args(1), args(2)),
                        EcommerceAccessLinkRecovery.TryRepairAllPmsUrTableLinks(args(1)))
                    MsgBox(result.Details)
                Case Else
                    Return False
            End Select
            Return True
        End Function

        ''' <summary>
        ''' The helper run's /mode in lower case, or "" for the plain command line.
        ''' </summary>
        Private Shared Function ModeOf(ByVal args As IList(Of String)) As String
            Return If(args.Count > 0 AndAlso args(0).StartsWith("/"), args(0).ToLowerInvariant(), "")
        End Function

        ''' <summary>
        ''' Reads the command line the desktop suite starts the program with and returns the form
        ''' to run: "&lt;company connection string&gt;" &lt;registration no&gt; opens the main
        ''' window, after both values are put into MailModule; the helper runs of the desktop suite
        ''' start with a /mode argument (README.md lists them).
        ''' </summary>
        Friend Shared Function CreateStartForm(ByVal args As IList(Of String)) As Form
            ' F1 help on every screen. Initialize registers its message filter before it sets the
            ' low-level keyboard hook, so a missing hook (no user32 under Mono) leaves F1 working.
            Try
                GlobalHelpLauncher.Initialize()
            Catch ex As Exception
                GlobalErrorHandler.LogMessage("F1 help start failed: " & ex.Message, "CreateStartForm", "MyApplication.vb")
            End Try
            Dim mode As String = ModeOf(args)
            If mode = "/upload" Then
                MailModule.ConnectionString = args(1)
                MailModule.RegistrationNo = args(2)
                Dim upload As New frmFrmPMSDataIntegration() With {.AutomatedUpload = True}
                upload.lblConstr.Text = args(1)
                upload.lblRegNo.Text = args(2)
                Return upload
            End If
            If mode = "/backup" Then
                Dim backup As New asFrmPMSCloudBackup()
                backup.lblRegNo.Text = args(1)
                backup.lblPassword.Text = If(args.Count > 2, args(2), "")
                backup.lblMasterFileDB.Text = If(args.Count > 3, args(3), "")
                Return backup
            End If
            If mode = "/restore" Then Return New asFrmDownloadDbFromPMSCloud()
            If mode = "/billsetting" Then
                Dim billSetting As New frmBillSettingSync()
                billSetting.lblPmsCon.Text = args(1)
                billSetting.lblBillCon.Text = args(2)
                billSetting.lblLicno.Text = If(args.Count > 3, args(3), "")
                Return billSetting
            End If
            If mode = "/template" Then
                Dim template As New asFrmTemplate()
                template.lblConnectionString.Text = args(1)
                template.lblPartyCode.Text = args(2)
                template.lblPartyName.Text = If(args.Count > 3, args(3), "")
                Return template
            End If
            If args.Count > 0 Then MailModule.ConnectionString = args(0)
            If args.Count > 1 Then MailModule.RegistrationNo = args(1)
            Return New frmUploadDownloadMain()
        End Function

    End Class
End Namespace
