Imports System.Data.OleDb
''' <summary>
''' Form that creates or edits an AppUser login linked to a party. The party can be picked through
''' autocomplete on the account box or from the F2 user grid. Leaving the account box fills the form
''' and sets the submit mode. A background worker keeps the active-user label up to date.
''' </summary>
Public Class frmUser
    ''' <summary>
    ''' Cache of party rows with accounttype 1 or 30, filled on Load. LoadParty filters it for
    ''' autocomplete suggestions, and Validating looks up a pcode in it when no AppUser row exists
    ''' yet.
    ''' </summary>
    Dim dtParty As New DataTable
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds the autocomplete list from the cached dtParty rather than the database. Each entry
    ''' ends in "Code: &lt;pcode&gt;", the marker that txtAccountName_Validating splits on to
    ''' recover the party code.
    ''' </summary>
    Public Sub LoadParty()
        Dim accountType As Int32 = 1
        ' Only the exact text "Customer/End User" selects account type 1; every other group text,
        ' including an empty one, selects 30.
        If ddlUserGroup.Text <> "Customer/End User" Then accountType = 30
        Dim dr() As DataRow = dtParty.Select("accounttype=" & accountType.ToString, "")

        Dim source As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        For Each dr1 As DataRow In dr
            ' Example entry: "ABC     Mobile: 98     Email: a@b     Code: 42", with five spaces
            ' before each label. Validating and UserDataGridView_CellClick depend on this exact
            ' layout.
            Dim autocompletename As String = dr1("pname") & "     Mobile: " + dr1("phone1") & "     Email: " + dr1("email") & "     Code: " & dr1("pcode").ToString
            source.Add(autocompletename)
        Next

        ' The whole source is replaced, so the suggestions always follow the group selected at the
        ' moment of the call.
        txtAccountName.AutoCompleteCustomSource = source
    End Sub
    Private Sub txtAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAccountName.GotFocus

        ' The list is rebuilt on every focus so that a change of user group since the last visit
        ' is picked up.
        LoadParty()

    End Sub

    Private Sub txtAccountName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAccountName.Validating
        ' Uppercasing lets the "CODE: " marker match the mixed-case "Code: " in suggestions. For
        ' "ABC     Mobile: 1     Email: x     Code: 42" the split gives two parts, the second
        ' being "42".
        Dim strSplit() As String = Split(txtAccountName.Text.ToUpper, "CODE: ")

        ' Free text without the marker gives one element, so the sub returns and leaves Tag and
        ' every other field as they were.
        If strSplit.Length = 1 Or strSplit.Length = 0 Then Exit Sub

        ' Val reads only the leading number, so "42" becomes 42. A second part that does not start
        ' with digits becomes 0, and both lookups below then run with code 0.
        Dim namecode As Int64 = Val(strSplit(1))
        Dim sqls As String = "Select * from AppUser where PartyCode=" & namecode.ToString
        Dim dt As New DataTable
        Using da As New OleDbDataAdapter(sqls, ConnectionString)
            da.Fill(dt)
        End Using
        Dim flag As Boolean = False
        If dt.Rows.Count > 0 Then
            ' Tag carries the party code that btnSubmit_Click uses as PartyCode and checks for
            ' zero.
            txtAccountName.Tag = namecode.ToString
            txtUserID.Text = dt.Rows(0).Item("UserID").ToString
            txtPassword.Text = dt.Rows(0).Item("PassCode").ToString
            txtConfirmPassword.Text = dt.Rows(0).Item("PassCode").ToString
            txtMobileNo.Text = dt.Rows(0).Item("MobileNo").ToString
            txtEmailID.Text = dt.Rows(0).Item("EmailId").ToString

            txtUserName.Text = dt.Rows(0).Item("UserName").ToString
            If dt.Rows(0).Item("AllowAppLogin") = 1 Then
                cbAllowAppLogin.Checked = True
            Else
                cbAllowAppLogin.Checked = False
            End If
            ' Cuts the display text back to the bare name, which btnSubmit_Click later matches
            ' against party.pname. With "ABC" followed by five spaces, "Mobile" is at index 8.
            ' Substring(0, 7) gives "ABC    ", which trims to "ABC".
            If txtAccountName.Text.IndexOf("Mobile") > 0 Then
                txtAccountName.Text = txtAccountName.Text.Substring(0, txtAccountName.Text.IndexOf("Mobile") - 1).Trim
            End If
            ' UserID is locked because the Modify UPDATE finds the row by the userid in this box.
            txtUserID.Enabled = False
            txtMobileNo.Enabled = False
            txtUserName.Enabled = False
            ' The button caption doubles as the mode flag. btnSubmit_Click compares it exactly
            ' with "&Modify" and "&Accept", so changing the caption text changes behaviour.
            btnSubmit.Text = "&Modify"
            txtUserName.Focus()
            txtUserName.SelectAll()
        Else
            btnSubmit.Text = "&Accept"
            txtUserID.Enabled = True
            ' No login exists for this code, so the party is looked up in the cached dtParty,
            ' which holds both account types whatever group is selected.
            Dim drs() As DataRow = dtParty.Select("pcode=" & namecode.ToString, "")
            If drs.Length > 0 Then
                ' Clears credentials left over from a previously loaded user before the party
                ' defaults are filled in.
                If flag = False Then
                    txtUserID.Text = ""
                    txtPassword.Text = ""
                    txtConfirmPassword.Text = ""
                End If
                txtAccountName.Tag = namecode.ToString
                txtAccountName.Text = drs(0).Item("pname").ToString
                txtUserName.Text = drs(0).Item("pname").ToString
                txtEmailID.Text = drs(0).Item("email").ToString
                txtMobileNo.Text = drs(0).Item("phone1").ToString
                ' The default User ID is phone1, else email. When both are blank it stays empty
                ' from the clearing above, and submission then stops at the User ID check.
                If drs(0).Item("phone1").ToString.Trim <> "" Then
                    txtUserID.Text = drs(0).Item("phone1").ToString
                ElseIf drs(0).Item("email").ToString.Trim <> "" Then
                    txtUserID.Text = drs(0).Item("email").ToString
                End If
            Else
                ' An unmatched code clears Tag, so btnSubmit_Click rejects the form through its
                ' Val(Tag) = 0 check.
                txtAccountName.Tag = ""
                txtAccountName.Text = ""
                txtUserName.Text = ""
                txtEmailID.Text = ""
                txtMobileNo.Text = ""
            End If
        End If
    End Sub

    Private Sub frmUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A fresh table replaces the cached one, so reopening the form never mixes old and new
        ' party rows.
        dtParty.Clear()
        dtParty = New DataTable
        Dim sSql As String = "Select pcode, pname, phone1, email,accounttype from party where accounttype=1 or accounttype=30 order by pname"
        Using da As New OleDbDataAdapter(sSql, ConnectionString)
            da.Fill(dtParty)
        End Using

        ' RunWorkerAsync throws if the worker is already running, so the IsBusy test guards it
        ' here and after each submit.
        If Not BW1.IsBusy = True Then BW1.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread through BW1_DoWork and returns two strings: the label text and a
    ''' colour name. Example: 5 logins with AllowAppLogin = 1 against a licence total of 3 gives
    ''' "Active User 5 Out of 3." and "Red", while 3 out of 3 gives "Green". Any exception inside
    ''' the Try gives the count alone and "Black".
    ''' </summary>
    Private Function LoadCurrUserState()
        Dim orderServ As New pmsservice.pmsWebService()
        Dim sSql As String
        Dim dt As New DataTable
        Dim totallicense As Integer
        Dim CurrentUser As Integer
        Dim ReturnValue = New List(Of String)()
        Try
            sSql = "SELECT COUNT([UserID]) AS n FROM AppUser WHERE (AllowAppLogin = 1)"
            dt = New DataTable
            Using da As New OleDbDataAdapter(sSql, ConnectionString)
                da.Fill(dt)
            End Using
            If dt.Rows.Count <> 0 Then
                ' CurrentUser stays 0 if the count query returns no row.
                CurrentUser = dt.Rows(0).Item(0)
            End If

            ' The licence total comes from the remote service, keyed by RegistrationNo. ISNULL
            ' turns a null TOTALORDERAPP into 1. If no row comes back, totallicense stays 0, so
            ' any active login shows Red.
            dt = orderServ.JK_pmsGetInformation("SELECT ISNULL(TOTALORDERAPP,1) AS TOTUSER FROM DOWNLM WHERE LICNO='" & RegistrationNo & "'")
            If dt.Rows.Count > 0 Then
                totallicense = dt.Rows(0).Item("TOTUSER")
            End If
            ReturnValue.Add("Active User " & CurrentUser & " Out of " & totallicense & ".")
            If totallicense < CurrentUser Then ReturnValue.Add("Red") Else ReturnValue.Add("Green")

        Catch ex As Exception
            ' CurrentUser still holds the local count when only the remote call failed. Otherwise
            ' it is 0.
            ReturnValue.Add("Active User " & CurrentUser)
            ReturnValue.Add("Black")
        End Try
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Runs the checks in order, stopping at the first failure, then inserts or updates according
    ''' to the button caption. Finally it reports the result and refreshes the active-user label.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        Dim sSQL As String
        Dim dt As New DataTable

        ' accountType is used only to confirm that the entered name exists as a party of the
        ' selected group's account type.
        Dim accountType As Int32 = 30       'Management(Personal)   
        If ddlUserGroup.Text = "Customer/End User" Then accountType = 1


        If ddlUserGroup.Text = "" Then
            MsgBox("Please Select User Group!", MsgBoxStyle.Critical, "User Creation")
            ddlUserGroup.Focus()
            Exit Sub
        End If

        If txtAccountName.Text = "" Then
            MsgBox("Account Name Is Required!", MsgBoxStyle.Critical, "User Creation")
            txtAccountName.Focus()
            txtAccountName.SelectAll()
            Exit Sub
        End If
        ' Tag is non-zero only after Validating or a grid selection matched a party code.
        If Val(txtAccountName.Tag) = 0 Then
            Dim mmm As String
            If ddlUserGroup.Text = "Customer/End User" Then
                mmm = "Please Select Proper Party For Account Type 'Party(Sundry Deb)'"
            Else
                mmm = "Please Select Proper Party For Account Type 'Management(Personal)'"
            End If
            MsgBox(mmm, MsgBoxStyle.Critical, "User Creation")
            txtAccountName.Focus()
            txtAccountName.SelectAll()
            Exit Sub
        End If

        ' OleDb binds ? placeholders by position and ignores the parameter names, so AddWithValue
        ' calls must follow the order of the ? marks.
        sSQL = "select count(*) as tot  from party where pname=? and accounttype=" & accountType.ToString

        Using da As New OleDbDataAdapter(sSQL, ConnectionString)
            da.SelectCommand.Parameters.AddWithValue("@pname", txtAccountName.Text.Trim)
            da.Fill(dt)
        End Using
        ' Fails when the name was edited after selection or the group was switched to the other
        ' account type.
        If dt.Rows(0).Item("tot") = 0 Then
            Dim mmm As String
            If ddlUserGroup.Text = "Customer/End User" Then
                mmm = "Account Name Not Exists!" & vbNewLine & "Please Select Proper Party For Account Type 'Party(Sundry Deb)'" & vbNewLine & " Or Create New User On ‘Master Creation -> Account -> Account Master’ And Try-Agene"
            Else
                mmm = "Account Name Not Exists!" & vbNewLine & "Please Select Proper Party For Account Type 'Management(Personal)'" & vbNewLine & "Or Create New User On ‘Master Creation -> Account -> Account Master’ And Try-Agene"
            End If
            MsgBox(mmm, MsgBoxStyle.Critical, "User Creation")

            txtAccountName.Focus()
            txtAccountName.SelectAll()
            Exit Sub
        End If

        If txtUserID.Text = "" Then
            MsgBox("User ID Is Required!")
            txtUserID.Focus()
            txtUserID.SelectAll()
            Exit Sub
        End If

        If txtPassword.Text = "" Then
            MsgBox("Password Is Required!")
            txtPassword.Focus()
            txtPassword.SelectAll()
            Exit Sub
        End If

        ' Confirm Password is demanded only in Accept mode, since Validating copies the stored
        ' passcode into it for Modify. The match check below applies in both modes.
        If btnSubmit.Text = "&Accept" Then
            If txtConfirmPassword.Text = "" Then
                MsgBox("Confirm Password Is Required!")
                txtConfirmPassword.Focus()
                txtConfirmPassword.SelectAll()
                Exit Sub
            End If
        End If

        If txtConfirmPassword.Text <> txtPassword.Text Then
            MsgBox("Password And Confirm Password Must Match!")
            txtPassword.Focus()
            txtPassword.SelectAll()
            Exit Sub
        End If

        dt = New DataTable
        ' flag only records whether a login already exists for this party, to choose the success
        ' message. The insert-or-update choice follows the caption.
        sSQL = "Select * from appuser where partycode=" & Val(txtAccountName.Tag)
        Using da As New OleDbDataAdapter(sSQL, ConnectionString)
            da.Fill(dt)
        End Using
        Dim flag As Boolean = False
        If dt.Rows.Count > 0 Then
            flag = True
        End If

        Dim allowAppValue As Integer = 0

        If cbAllowAppLogin.Checked = True Then
            allowAppValue = 1
        End If
        ' UserGroup codes follow dropdown position: 0→1, 1→2, 2→3, 3→11. Any other index, such as
        ' -1, keeps 11. CellClick and the F2 grid use the same mapping in reverse.
        Dim userGroupValue As Integer = 11

        If ddlUserGroup.SelectedIndex = 0 Then
            userGroupValue = 1
        ElseIf ddlUserGroup.SelectedIndex = 1 Then
            userGroupValue = 2
        ElseIf ddlUserGroup.SelectedIndex = 2 Then
            userGroupValue = 3
        ElseIf ddlUserGroup.SelectedIndex = 3 Then
            userGroupValue = 11
        End If

        ' Modify rewrites password, mobile, email, user name and AllowAppLogin. UserGroup is left
        ' unchanged. The row must match both the userid and the party code.
        If btnSubmit.Text = "&Modify" Then
            sSQL = "UPDATE APPUSER SET " +
            " PassCode=?" +
            ", " + " MobileNo=?" +
            ", " + " EmailId=?" +
            ", " + " UserName=?" +
             ", " + " AllowAppLogin=" + allowAppValue.ToString +
            " where userid=?" + " and PartyCode= " + Val(txtAccountName.Tag).ToString

        Else
            ' CreationDate is today as a #-delimited month-first date literal, while the other
            ' non-text values are concatenated straight into the statement.
            sSQL = "INSERT INTO APPUSER(UserID,EmailId,MobileNo,PassCode,UserName,PartyCode,UserGroup,AllowAppLogin,CreationDate) values(?,?,?,?,?," + Val(txtAccountName.Tag).ToString + "," + userGroupValue.ToString + "," + allowAppValue.ToString + ",#" + Format(Now.Date, "MM/dd/yyyy") + "#" + ")"
        End If

        Dim i As Integer
        Using cn As OleDbConnection = New OleDbConnection
        cn.ConnectionString = ConnectionString
        cn.Open()
        Using cm As OleDb.OleDbCommand = New OleDb.OleDbCommand
            cm.CommandText = sSQL
            cm.Connection = cn
            cm.CommandType = CommandType.Text
            ' Each branch adds values in its statement's ? order. For UPDATE that is the four SET
            ' fields, then UserID for the WHERE. For INSERT it follows the column list.
            If btnSubmit.Text = "&Modify" Then
                cm.Parameters.AddWithValue("@PassCode", txtPassword.Text)
                cm.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
                cm.Parameters.AddWithValue("@EmailId", txtEmailID.Text)
                cm.Parameters.AddWithValue("@UserName", txtUserName.Text)
                cm.Parameters.AddWithValue("@UserID", txtUserID.Text)
            Else
                cm.Parameters.AddWithValue("@UserID", txtUserID.Text)
                cm.Parameters.AddWithValue("@EmailId", txtEmailID.Text)
                cm.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
                cm.Parameters.AddWithValue("@PassCode", txtPassword.Text)
                cm.Parameters.AddWithValue("@UserName", txtUserName.Text)
            End If
            ' i is the number of rows affected. When it is 0, for example if no row matched the
            ' update, no message is shown.
            i = cm.ExecuteNonQuery()
        End Using
        End Using

        If i > 0 Then
            If flag = True Then
                MsgBox("User Has Been Updated Successfully!")
                txtUserID.Focus()
                txtUserID.SelectAll()

            Else
                MsgBox("User Has Been Created Successfully!")
                txtAccountName.Text = ""
                txtAccountName.Tag = ""
                txtMobileNo.Text = ""
                txtEmailID.Text = ""
                txtUserName.Text = ""
                txtUserID.Text = ""
                txtPassword.Text = ""
                txtConfirmPassword.Text = ""
                ' After a create, the form is reset for the next user, with app login checked by
                ' default.
                cbAllowAppLogin.Checked = True
                txtAccountName.Focus()
            End If
        End If
        ' The active-user label is refreshed because AllowAppLogin may have changed. This runs
        ' even when no row was affected.
        If Not BW1.IsBusy = True Then BW1.RunWorkerAsync()
    End Sub

    Private Sub txtAccountName_TextChanged(sender As Object, e As EventArgs) Handles txtAccountName.TextChanged

    End Sub

    Private Sub ddlUserGroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddlUserGroup.SelectedIndexChanged

    End Sub
    Private Sub txtAccountName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAccountName.KeyPress
        ' Keys.Enter is 13, the carriage-return character code, so pressing Enter moves focus on
        ' like Tab.
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub ddlUserGroup_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ddlUserGroup.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtUserName_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUserName.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtMobileNo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMobileNo.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtEmailID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEmailID.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtUserID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtUserID.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPassword.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtConfirmPassword_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtConfirmPassword.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txtAccountName_VisibleChanged(sender As Object, e As EventArgs) Handles txtAccountName.VisibleChanged

    End Sub

    ''' <summary>
    ''' Loads the clicked login by rebuilding the autocomplete-style text, including "Code:", in the
    ''' account box. Tabbing out then runs Validating, which fills the form.
    ''' </summary>
    Private Sub UserDataGridView_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles UserDataGridView.CellClick
        If UserDataGridView.SelectedCells.Count = 0 Then Exit Sub
        Dim SelectedIndex As Int32 = UserDataGridView.SelectedCells(0).RowIndex

        ' Reverse of the submit mapping: UserGroup code 1, 2, 3 or 11 becomes dropdown index 0, 1,
        ' 2 or 3. Other codes leave the selection unchanged.
        Select Case UserDataGridView.Rows.Item(SelectedIndex).Cells("UG").Value
            Case 1
                ddlUserGroup.SelectedIndex = 0
            Case 2
                ddlUserGroup.SelectedIndex = 1
            Case 3
                ddlUserGroup.SelectedIndex = 2
            Case 11
                ddlUserGroup.SelectedIndex = 3
        End Select

        ' PartyCode comes from a hidden grid column, which can still be read here.
        Dim Str As String = "Select pname,phone1,email,pcode from party where pcode =  " & UserDataGridView.Rows.Item(SelectedIndex).Cells("PartyCode").Value
        Dim Dtb As New DataTable
        Using Ms As OleDbDataAdapter = New OleDbDataAdapter(Str, ConnectionString)
            Ms.Fill(Dtb)
        End Using
        txtAccountName.Focus()
        ' Rows.Count serves as a Boolean here: any non-zero count is True.
        If Dtb.Rows.Count Then
            With Dtb.Rows(0)
                txtAccountName.Text = .Item("pname") & "     Mobile: " + .Item("phone1") & "     Email: " + .Item("email") & "     Code: " & .Item("pcode").ToString
            End With
        End If

        UserDataGridView.Visible = False

        ' Focus was set on the account box first, so this Tab leaves it and raises Validating,
        ' which parses the text and switches to Modify mode.
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub UserDataGridView_KeyUp(sender As Object, e As KeyEventArgs) Handles UserDataGridView.KeyUp

        If e.KeyCode = Keys.Escape Then
            UserDataGridView.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' F2 lists every AppUser row. Choosing one fires UserDataGridView_CellClick, which loads it
    ''' into the form.
    ''' </summary>
    Private Sub txtAccountName_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAccountName.KeyUp
        If e.KeyCode = Keys.F2 Then
            Dim ShowString As String = ""
            Dim Dtb As New DataTable
            Using da As New OleDbDataAdapter("Select * from AppUser ", ConnectionString)
                da.Fill(Dtb)
            End Using
            ' Columns are rebuilt on each F2, so the Rows.Add arguments below must stay in the
            ' same order as these Add calls.
            UserDataGridView.Rows.Clear()
            UserDataGridView.Columns.Clear()

            UserDataGridView.Columns.Add("Sno", "Sno")
            UserDataGridView.Columns.Add("UserID", "ID")
            UserDataGridView.Columns.Add("UserName", "User Name")
            UserDataGridView.Columns.Add("MobileNo", "Mobile No")
            UserDataGridView.Columns.Add("EmailId", "Email Id")
            UserDataGridView.Columns.Add("Password", "Password")
            UserDataGridView.Columns.Add("AllowAppLogin", "App Login")
            UserDataGridView.Columns.Add("UserGroup", "User Group")
            UserDataGridView.Columns.Add("UG", "UG")
            UserDataGridView.Columns.Add("PartyCode", "PartyCode")

            For Each Dr As DataRow In Dtb.Rows
                Dim UserRoleStr As String = ""

                ' Turns the UserGroup code into the same role names as the dropdown. Any other
                ' code shows an empty role.
                If Dr("UserGroup") = 1 Then
                    UserRoleStr = "Administrator"
                ElseIf Dr("UserGroup") = 2 Then
                    UserRoleStr = "Operation"
                ElseIf Dr("UserGroup") = 3 Then
                    UserRoleStr = "Executive/Salesperson"
                ElseIf Dr("UserGroup") = 11 Then
                    UserRoleStr = "Customer/End User"
                End If

                UserDataGridView.Rows.Add(Dr("Code"), Dr("UserID"), Dr("UserName"), Dr("MobileNo"), Dr("EmailId"), Dr("PassCode"), IIf(CBool(Dr("AllowAppLogin")), "Yes", "No"), UserRoleStr, Dr("UserGroup"), Dr("PartyCode"))
            Next

            UserDataGridView.Columns(0).Width = 30
            UserDataGridView.Columns(5).Width = 60
            UserDataGridView.Columns(6).Width = 80

            ' Hidden columns stay readable, and CellClick reads PartyCode and UG from them.
            UserDataGridView.Columns.Item("PartyCode").Visible = False
            UserDataGridView.Columns.Item("UG").Visible = False
            UserDataGridView.Columns.Item("Password").Visible = False

            UserDataGridView.Visible = True
            UserDataGridView.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread and touches no controls. The list is handed over through e.Result
    ''' to BW1_RunWorkerCompleted.
    ''' </summary>
    Private Sub BW1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BW1.DoWork
        Dim TaskStart As List(Of String)
        TaskStart = LoadCurrUserState()
        e.Result = TaskStart
    End Sub

    Private Sub BW1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW1.RunWorkerCompleted

        ' Item(0) is the label text and Item(1) is the colour name, matching what
        ' LoadCurrUserState builds.
        Dim Result As List(Of String) = CType(e.Result, List(Of String))
        UserStatLabel.Text = Result.Item(0)
        ' A single-line If / Else If chain. A colour name other than the three listed leaves the
        ' label's colour unchanged.
        If Result.Item(1) = "Red" Then UserStatLabel.ForeColor = System.Drawing.Color.Red Else If Result.Item(1) = "Green" Then UserStatLabel.ForeColor = System.Drawing.Color.Green Else If Result.Item(1) = "Black" Then UserStatLabel.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
