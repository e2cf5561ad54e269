''' <summary>
''' Checks a licence before opening the data integration screen, doing the work on the first tick of
''' Timer1 so the form paints first. The tick handler calls CheckingDatabase, which reads the
''' licence flags for RegistrationNo from the web service. When
''' EcommerceProvisioningCompatibilityPolicy asks for it, CheckingDatabase also has the service
''' check or create the order-app database. If that passes, a second service call decides the
''' outcome: any reply other than "FAILED" hides this form and hosts a new frmFrmPMSDataIntegration,
''' given ConnectionString and RegistrationNo, inside this form's parent. Otherwise the p1–p4
''' controls are shown and both labels hidden, and exceptions end in a message box with retry text.
''' </summary>
Public Class frmAuthenticationChecking

    Private Sub frmAuthenticationChecking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Refresh plus DoEvents lets the form paint before the timer starts, so the labels are
        ' visible before the blocking service calls run.
        Me.Refresh()
        Application.DoEvents()
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopping first keeps the tick from firing again while the slow calls below run.
        Timer1.Stop()
        Try
            L1.Text = "Checking Authentication..."
            L2.Visible = True
            Dim wsCheckServices As New pmsservice.pmsWebService
            Dim pms As String = ""
            L2.Text = "Wait a while..."
            ' The label is repainted now because the UI thread is about to block on web calls.
            L2.Update()
            L2.Refresh()
            Dim ResultContainingString As Boolean = CheckingDatabase()
            ' Every False path in CheckingDatabase has already shown its own message, so this
            ' branch only swaps the visible controls.
            If ResultContainingString = False Then
                p1.Visible = True
                p2.Visible = True
                p3.Visible = True
                p4.Visible = True
                L1.Visible = False
                L2.Visible = False
                Exit Sub
            End If
            ' The call passes 8, the licence number and today's date as day/month/four-digit year.
            ' Only the exact reply "FAILED" counts as refusal, so any other text opens the
            ' integration screen.
            pms = wsCheckServices.asWSCheckServices(8, RegistrationNo, Format(Now.Date, "dd/MM/yyyy"), True)
            If pms = "FAILED" Then
                p1.Visible = True
                p2.Visible = True
                p3.Visible = True
                p4.Visible = True
                L1.Visible = False
                L2.Visible = False
            Else

                ' The parent is read before Hide so the new form can be placed in the same
                ' container.
                Dim ParentNode As Control = Me.Parent
                Me.Hide()
                Dim ApprovalIntegration As New frmFrmPMSDataIntegration
                ' A form must have TopLevel set to False before it can be added to another
                ' control's Controls collection.
                ApprovalIntegration.TopLevel = False
                ApprovalIntegration.lblConstr.Text = ConnectionString
                ApprovalIntegration.lblRegNo.Text = RegistrationNo
                ParentNode.Controls.Add(ApprovalIntegration)
                ParentNode.Dock = DockStyle.Fill
                ApprovalIntegration.Dock = DockStyle.Fill
                ApprovalIntegration.Show()
            End If
        Catch ex As Exception
            Dim guardFileA As String = IO.Path.Combine(Application.StartupPath, "ErrorLogA.txt")
            ' The log is written only when ErrorLogA.txt exists beside the executable, and the
            ' entry goes to ErrorLog.txt.
            If IO.File.Exists(guardFileA) Then
                Dim guardFile As String = IO.Path.Combine(Application.StartupPath, "ErrorLog.txt")
                ' A failed log write is swallowed so the user still gets the message below.
                Try
                    IO.File.AppendAllText(guardFile, Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " | DATA UPLOAD PREPARATION FAILED" & vbCrLf & ex.ToString() & vbCrLf)
                Catch
                End Try
            End If
            ' Lowercased message text singles out a name resolution failure, which is reported as
            ' a lost internet connection. Every other exception gets the generic preparation
            ' message.
            If ex.Message.ToString.ToLower.Contains("the remote name could not be resolved") Then
                MsgBox("Your Internet Connection Is Not Working. Please Check Internet Connection." & vbCrLf & _
                       "Actual Error Is: " & vbCrLf & ex.Message.ToString, vbInformation, "PMS Data Integration")
                L1.Text = "Can Not Connect Brilelio Server!" & vbCrLf & "Please Try Again."
                L2.Visible = False
            Else
                MsgBox("Data upload preparation failed:" & vbCrLf & ex.Message, vbCritical, "PMS Data Integration")
                L1.Text = "Can Not Prepare Data Upload!" & vbCrLf & "Please Try Again."
                L2.Visible = False
            End If
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Function CheckingDatabase() As Boolean
        Dim pmswebservice As New pmsservice.pmsWebService
        ' The URL passes through PreferHttpsForRemoteEndpoint before RequireHttpsOrLoopback, so
        ' the check applies to the adjusted URL that both calls below use.
        pmswebservice.Url = EcommerceUploadEndpointSecurity.PreferHttpsForRemoteEndpoint(pmswebservice.Url, "Master provisioning endpoint")
        EcommerceUploadEndpointSecurity.RequireHttpsOrLoopback(pmswebservice.Url, "Master provisioning endpoint")
        Dim dt As DataTable = New DataTable
        ' Doubling single quotes keeps the licence number inside the SQL string literal, and
        ' ISNULL turns missing flags into 0.
        dt = pmswebservice.JK_pmsGetInformation("Select ISNULL(allowapp,0) AS allowapp, isnull(allowadminapp,0) AS allowadminapp, isnull(ecom,0) as ecom from downlm where licno='" & Replace(RegistrationNo, "'", "''") & "'")
        If dt.Rows.Count = 0 Then
            MsgBox("You Are Not Registered At Brilelio. Please Contact To PMS Central Support Center!")
            Return False
        End If
        Dim allowapp As Integer = 0
        Dim allowadminapp As Integer = 0
        Dim ecommerceAllowed As Integer = 0
        allowapp = Convert.ToInt16(dt.Rows(0)("allowapp"))
        allowadminapp = Convert.ToInt16(dt.Rows(0)("allowadminapp"))
        ecommerceAllowed = Convert.ToInt16(dt.Rows(0)("ecom"))
        ' When the policy declines, no database call is made and the function falls through to
        ' return True.
        If EcommerceProvisioningCompatibilityPolicy.ShouldCheckDatabase(allowapp, allowadminapp, ecommerceAllowed) Then
            L2.Text = "Wait a while... [CHECKING DATABASE]"
            Dim pms As String = ""
            pms = pmswebservice.asCheckAndCreateDatabaseForOrderApp(RegistrationNo)
            If pms = "NO RECORD FOUND" Then
                MsgBox("You Are Not Registered At Brilelio. Please Contact To PMS Central Support Center!")
                Return False
            End If
            If pms = "NOT ALLOWED" Then
                MsgBox("You Are Not Allowed To Use This Utilty. Please Contact To PMS Central Support Center!")
                Return False
            End If
            If pms = "LICENSE NOT VALID" Then
                MsgBox("This licence is not active or is not enabled for ecommerce upload.", MsgBoxStyle.Critical, "PMS Data Integration")
                Return False
            End If
            ' "DATABASE EXISTS" in any case, with surrounding spaces trimmed, returns True
            ' silently. Any other reply the policy counts as successful is announced as a newly
            ' created database.
            If EcommerceProvisioningCompatibilityPolicy.IsSuccessful(pms) AndAlso String.Equals(pms.Trim(), "DATABASE EXISTS", StringComparison.OrdinalIgnoreCase) Then
                Return True
            End If
            If EcommerceProvisioningCompatibilityPolicy.IsSuccessful(pms) Then
                MsgBox("Database Has Been Created Successfully! Now Start Upload Data...")
                Return True
            End If
            ' An error reply contains "Error: " or starts with "ERROR|", and the "Error: " marker
            ' is stripped before display. A reply matching none of these checks returns True.
            If pms.Contains("Error: ") OrElse pms.StartsWith("ERROR|", StringComparison.OrdinalIgnoreCase) Then
                MsgBox("Error Found While Database Creation! Please View The Error Below: " & vbCrLf & pms.Replace("Error: ", ""))
                Return False
            End If
        End If
        Return True
    End Function


    Function CheckingDatabase_170721() As Boolean
        Dim pmswebservice As New pmsservice.pmsWebService
        ' Unlike CheckingDatabase, this checks the URL as configured with no HTTPS preference, and
        ' it makes the database call without querying flags.
        EcommerceUploadEndpointSecurity.RequireHttpsOrLoopback(pmswebservice.Url, "Master provisioning endpoint")
        L2.Text = "Wait a while... [CHECKING DATABASE]"
        Dim pms As String = ""
        pms = pmswebservice.asCheckAndCreateDatabaseForOrderApp(RegistrationNo)
        If pms = "NO RECORD FOUND" Then
            MsgBox("You Are Not Registered At Brilelio. Please Contact To PMS Central Support Center!")
            Return False
        End If
        If pms = "NOT ALLOWED" Then
            MsgBox("You Are Not Allowed To Use This Utilty. Please Contact To PMS Central Support Center!")
            Return False
        End If
        If pms = "LICENSE NOT VALID" Then
            MsgBox("This licence is not active or is not enabled for ecommerce upload.", MsgBoxStyle.Critical, "PMS Data Integration")
            Return False
        End If
        ' Replies are compared exactly and case-sensitively here. "CREATED" shows the success
        ' message, an error reply returns False, and any other text returns True.
        If pms = "DATABASE EXISTS" Then
            Return True
        Else
            If pms = "CREATED" Then
                MsgBox("Database Has Been Created Successfully! Now Start Upload Data...")
                Return True
            Else
                If pms.Contains("Error: ") OrElse pms.StartsWith("ERROR|", StringComparison.OrdinalIgnoreCase) Then
                    MsgBox("Error Found While Database Creation! Please View The Error Below: " & vbCrLf & pms.Replace("Error: ", ""))
                    Return False
                End If
                Return True
            End If
        End If
    End Function

End Class
