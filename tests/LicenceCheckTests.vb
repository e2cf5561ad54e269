''' <summary>
''' Drives the licence check and the user screen against the server process, with licence rows
''' written straight into its DOWNLM table. RunCheck embeds the check form in a host window and
''' pumps the message loop, and the test then reads the message-box texts that the MessageBoxes
''' timer collected. In the three states tried (no row, an all-1 row and an all-0 row) the check
''' form ends with p1 visible, and only the message differs. The command-line upload run stops with
''' exit code 1 and leaves the company file untouched. The user screen counts users who may log in
''' against the licence row's last value.
''' </summary>
Public Class LicenceCheckTests

    ''' <summary>
    ''' TopLevel False lets the check form sit inside a plain host form. The loop pumps messages in
    ''' 50 ms slices until p1 turns visible or 30 seconds pass. On a timeout the form is still
    ''' returned, and the assertions then fail.
    ''' </summary>
    Private Shared Function RunCheck(boxes As MessageBoxes) As lannoNo.frmAuthenticationChecking
        Dim host As New Form()
        Dim form As New lannoNo.frmAuthenticationChecking() With {.TopLevel = False}
        host.Controls.Add(form)
        host.Show()
        form.Show()
        Dim until = DateTime.UtcNow.AddSeconds(30)
        Do
            FormDriver.Pump(50)
        Loop Until form.p1.Visible OrElse DateTime.UtcNow > until
        Return form
    End Function

    <Fact>
    Public Sub DataUploadIsRefusedWhateverTheLicenceTableHolds()
        Using server As New StandInServer(), boxes As New MessageBoxes()
            lannoNo.MailModule.RegistrationNo = "REG01"
            Dim form = RunCheck(boxes)
            Assert.StartsWith("You Are Not Registered At ", boxes.Last)
            Assert.EndsWith("Please Contact To PMS Central Support Center!", boxes.Last)
            Assert.True(form.p1.Visible)

            ' With every flag of the row at 1, the message changes from not registered to not
            ' active or not enabled, yet p1 still shows.
            server.Execute("INSERT INTO DOWNLM VALUES ('REG01',1,1,1,5)")
            boxes.Texts.Clear()
            form = RunCheck(boxes)
            Assert.Equal("This licence is not active or is not enabled for ecommerce upload.", boxes.Last)
            Assert.True(form.p1.Visible)

            ' With all three flags at 0 no message box appears at all, and p1 still shows, so none
            ' of the three rows tried lets the check through.
            server.Execute("UPDATE DOWNLM SET allowapp=0, allowadminapp=0, ecom=0")
            boxes.Texts.Clear()
            form = RunCheck(boxes)
            Assert.Empty(boxes.Texts)
            Assert.True(form.p1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub TheUploadRunIsRefusedByTheSameCheckBeforeTheCompanyFileIsTouched()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            ' RunHelper returns True and sets exitCode to 1. The company file is compared byte for
            ' byte with the copy read before the run, so any write to it would fail the test.
            server.Execute("INSERT INTO DOWNLM VALUES ('REG01',0,0,0,5)")
            server.Execute("INSERT INTO EcommTableList VALUES ('party','pcode')")
            company.Execute("INSERT INTO party(pcode,pname) VALUES (1,'A''s & B')")
            Dim before = IO.File.ReadAllBytes(company.Path)
            Dim exitCode As Integer = -1
            Assert.True(Global.lannoNo.My.MyApplication.RunHelper(New String() {"/upload", company.ConnectionString, "REG01"}, exitCode))
            Assert.Equal(1, exitCode)
            Assert.Empty(boxes.Texts)
            Assert.Equal(before, IO.File.ReadAllBytes(company.Path))
        End Using
    End Sub

    <Fact>
    Public Sub UserManagementShowsTheActiveUsersOutOfTheLicencesCount()
        Using server As New StandInServer(), company As New CompanyFile()
            server.Execute("INSERT INTO DOWNLM VALUES ('REG01',1,1,1,5)")
            ' User a may log in and user b may not; with the licence row's last value 5 the label
            ' reads Active User 1 Out of 5.
            company.Execute("INSERT INTO AppUser(UserID,PartyCode,UserGroup,AllowAppLogin) VALUES ('a',1,11,1),('b',2,11,0)")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            lannoNo.MailModule.RegistrationNo = "REG01"
            Using form As New lannoNo.frmUser()
                form.Show()
                Dim until = DateTime.UtcNow.AddSeconds(30)
                Do
                    FormDriver.Pump(50)
                Loop Until form.UserStatLabel.Text.StartsWith("Active User") OrElse DateTime.UtcNow > until
                Assert.Equal("Active User 1 Out of 5.", form.UserStatLabel.Text)
            End Using
        End Using
    End Sub

End Class
