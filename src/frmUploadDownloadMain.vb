''' <summary>
''' Acts as the main shell window: each navigation label swaps one child form into pnlContainer so
''' that only one screen is shown at a time. Every navigation handler follows the same steps: it
''' clears the panel, creates a new form, turns it into a non-top-level control, docks it to fill,
''' adds it to the panel and shows it. Load runs the dashboard handler so the window opens with the
''' dashboard. Some labels only show placeholder message boxes, and the exit button ends the whole
''' process.
''' </summary>
Public Class frmUploadDownloadMain

    Private Sub TableLayoutPanel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs)

    End Sub

    Private Sub lblEcomm_Dashboard_Click(sender As Object, e As EventArgs) Handles lblEcomm_Dashboard.Click

        ' Clearing first takes the previously embedded form out of the panel, so the new screen
        ' never stacks on top of an old one.
        pnlContainer.Controls.Clear()

        Dim frmDashboardForEcommerce As New frmDashboardForEcommerce
        ' A Form must have TopLevel set to False before it can be added to another control's
        ' Controls collection, or WinForms throws when it is added.
        frmDashboardForEcommerce.TopLevel = False
        frmDashboardForEcommerce.Dock = DockStyle.Fill

        pnlContainer.Controls.Add(frmDashboardForEcommerce)
        ' The panel is re-docked on every navigation, so it keeps filling the shell's free area
        ' whichever screen is loaded.
        pnlContainer.Dock = DockStyle.Fill
        frmDashboardForEcommerce.Show()

    End Sub

    Private Sub lblEcomm_DataUpload_Click(sender As Object, e As EventArgs) Handles lblEcomm_DataUpload.Click


        pnlContainer.Controls.Clear()
        ' The upload label embeds frmAuthenticationChecking with the same clear, create, embed and
        ' show steps as the dashboard.
        Dim frmAuthenticationChecking As New frmAuthenticationChecking
        frmAuthenticationChecking.TopLevel = False
        frmAuthenticationChecking.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(frmAuthenticationChecking)
        pnlContainer.Dock = DockStyle.Fill
        frmAuthenticationChecking.Show()

    End Sub


    Private Sub lblEcomm_DataDownload_Click(sender As Object, e As EventArgs) Handles lblEcomm_DataDownload.Click


        pnlContainer.Controls.Clear()

        Dim x As New frmDownloadOrder
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click


    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

        ' Labels 5, 6 and 7 open no screen and only report "Under Construction!" under a "Control
        ' Panel" title.
        MsgBox("Under Construction!", MsgBoxStyle.Information, "Control Panel")

    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click

        MsgBox("Under Construction!", MsgBoxStyle.Information, "Control Panel")

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        MsgBox("Under Construction!", MsgBoxStyle.Information, "Control Panel")

    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub lblUserMgt_Click(sender As Object, e As EventArgs) Handles lblUserMgt.Click


        pnlContainer.Controls.Clear()


        Dim x As New frmUser
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub frmUploadDownloadMain_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Reusing the click handler makes the dashboard the first screen, and the handler ignores
        ' the sender and event args it is passed.
        lblEcomm_Dashboard_Click(sender, e)


    End Sub

    Private Sub lblDownloadMoneyReceipt_Click(sender As Object, e As EventArgs) Handles lblDownloadMoneyReceipt.Click


        pnlContainer.Controls.Clear()

        Dim x As New frmDownloadMoney
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub lblControlPanel_Click(sender As Object, e As EventArgs) Handles lblControlPanel.Click


        pnlContainer.Controls.Clear()

        Dim x As New frmControlPanel
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub lblPMSAppHelp_Click(sender As Object, e As EventArgs) Handles lblPMSAppHelp.Click
        ' Both help labels show the same bare message box, with no title or icon, instead of
        ' opening a screen.
        MsgBox("Something goes wrong...")
    End Sub

    Private Sub lblEcommHelp_Click(sender As Object, e As EventArgs) Handles lblEcommHelp.Click
        MsgBox("Something goes wrong...")
    End Sub

    Private Sub lblcateloguemanagement_Click(sender As Object, e As EventArgs) Handles lblcateloguemanagement.Click
        ' With On Error Resume Next, any failure while clearing, constructing or adding skips to
        ' the next statement, so an error can leave the panel empty without any message.
        On Error Resume Next
        pnlContainer.Controls.Clear()

        Dim x As New CatelogueManagement
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()
    End Sub

    Private Sub lblPartyDownloade_Click(sender As Object, e As EventArgs) Handles lblPartyDownloade.Click
        pnlContainer.Controls.Clear()

        Dim x As New frmDownloadParty
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        pnlContainer.Controls.Clear()

        ' Label4 embeds frmUploadSale with the same steps as the other navigation labels.
        Dim x As New frmUploadSale
        x.TopLevel = False
        x.Dock = DockStyle.Fill
        pnlContainer.Controls.Add(x)
        pnlContainer.Dock = DockStyle.Fill
        x.Show()

    End Sub
End Class
