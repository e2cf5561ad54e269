Imports System.ComponentModel

Public Class UserManagementTests

    ''' <summary>
    ''' Puts a picker line into the account box and runs its Validating handler, which fills the
    ''' user fields from the party named by the code after Code:.
    ''' </summary>
    Private Shared Sub ChooseParty(form As lannoNo.frmUser, text As String)
        form.txtAccountName.Text = text
        FormDriver.Raise(form, "txtAccountName_Validating", New CancelEventArgs())
    End Sub

    <Fact>
    Public Sub NewUserForAPartyIsInsertedModifyUpdatesItAndF2ListsIt()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            company.Execute("INSERT INTO party(pcode,pname,accounttype,phone1,email) VALUES (101,'Ravi Kumar',1,'9800000001','ravi@example.in')")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            Using form As New lannoNo.frmUser()
                form.Show()
                ' Index 3 of the user group list is saved as UserGroup 11 and shown in the grid as
                ' Customer/End User.
                form.ddlUserGroup.SelectedIndex = 3
                ' The handler copies the party's mobile into txtUserID, and that value becomes the
                ' saved UserID.
                ChooseParty(form, "Ravi Kumar     Mobile: 9800000001     Email: ravi@example.in     Code: 101")
                Assert.Equal("9800000001", form.txtUserID.Text)
                form.txtPassword.Text = "secret"
                form.txtConfirmPassword.Text = "secret"
                form.btnSubmit.PerformClick()
                Assert.Equal("User Has Been Created Successfully!", boxes.Last)

                Dim created = company.Query("SELECT * FROM AppUser").Rows
                Assert.Equal(1, created.Count)
                Assert.Equal("9800000001", created(0)("UserID"))
                Assert.Equal("Ravi Kumar", created(0)("UserName"))
                Assert.Equal(101, CInt(created(0)("PartyCode")))
                Assert.Equal(11, CInt(created(0)("UserGroup")))
                Assert.Equal(Date.Today, CDate(created(0)("CreationDate")))

                ' Choosing a party that already has a user switches the button to &Modify and
                ' reloads the stored password, so the next submit updates the single row instead
                ' of adding another.
                ChooseParty(form, "Ravi Kumar     Mobile: 9800000001     Email: ravi@example.in     Code: 101")
                Assert.Equal("&Modify", form.btnSubmit.Text)
                Assert.Equal("secret", form.txtPassword.Text)
                form.txtEmailID.Text = "ravi.kumar@example.in"
                form.cbAllowAppLogin.Checked = False
                form.btnSubmit.PerformClick()
                Assert.Equal("User Has Been Updated Successfully!", boxes.Last)
                Dim updated = company.Query("SELECT * FROM AppUser").Rows
                Assert.Equal(1, updated.Count)
                Assert.Equal("ravi.kumar@example.in", updated(0)("EmailId"))
                Assert.Equal(0, CInt(updated(0)("AllowAppLogin")))

                ' F2 in the account box fills the grid with the saved users, with the Password
                ' column hidden.
                FormDriver.Raise(form, "txtAccountName_KeyUp", New KeyEventArgs(Keys.F2))
                Assert.Equal(1, form.UserDataGridView.Rows.Count)
                Assert.Equal("9800000001", form.UserDataGridView.Rows(0).Cells("UserID").Value)
                Assert.Equal("Customer/End User", form.UserDataGridView.Rows(0).Cells("UserGroup").Value)
                Assert.False(form.UserDataGridView.Columns("Password").Visible)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyFieldOrAnUnknownPartyGivesTheFormsMessage()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            company.Execute("INSERT INTO party(pcode,pname,accounttype,phone1,email) VALUES (101,'Ravi Kumar',1,'9800000001','ravi@example.in')")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            Using form As New lannoNo.frmUser()
                form.Show()
                form.ddlUserGroup.SelectedIndex = 3
                ' With no party chosen, submit stops at the account name check.
                form.btnSubmit.PerformClick()
                Assert.Equal("Account Name Is Required!", boxes.Last)

                form.txtAccountName.Text = "Ravi"
                ' Tag is set to 555, a code with no party row, so the name is refused even though
                ' the box holds text.
                form.txtAccountName.Tag = "555"
                form.btnSubmit.PerformClick()
                Assert.StartsWith("Account Name Not Exists!", boxes.Last)

                ChooseParty(form, "Ravi Kumar     Mobile: 9800000001     Email: ravi@example.in     Code: 101")
                form.txtPassword.Text = "one"
                form.txtConfirmPassword.Text = "two"
                ' Mismatched passwords are refused before saving, and the table is still empty
                ' after all three attempts.
                form.btnSubmit.PerformClick()
                Assert.Equal("Password And Confirm Password Must Match!", boxes.Last)
                Assert.Equal(0L, company.Scalar("SELECT COUNT(*) FROM AppUser"))
            End Using
        End Using
    End Sub

End Class
