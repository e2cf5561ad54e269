' Loads and saves the catalogue display settings, each stored as a keyed row in
' webRelatedParameter. On load, CatalogeSettingReadFunction restores the saved values first. The
' load handler then overwrites the group, company and mobile boxes from the first company row, and
' goes back to saved values where a company column is empty. The three radio buttons share one
' handler, which fills the name combo box with groups or with parties of account type 2, or hides
' the box. Submit reads the parameter table once, then runs an UPDATE for each key already present
' and an INSERT for each one missing.
Imports System.Data.OleDb

''' <summary>
''' Settings form for the catalogue. Each setting is one row in webRelatedParameter, keyed by
''' FIELDNAME1. Every handler except submit uses On Error Resume Next, so a failed step is skipped
''' and the next one still runs. Submit stops at the first failed step and reports it.
''' </summary>
Public Class CatelogueManagement
    Dim AscDesc As Boolean = True
    ''' <summary>
    ''' This runs for every radio button whose state changes, so one click can run it twice: once
    ''' for the button losing its check and once for the one gaining it. The list is cleared on each
    ''' run, so it never holds entries from two fills.
    ''' </summary>
    Private Sub Rball_CheckedChanged(sender As Object, e As EventArgs) Handles Rball.CheckedChanged, RbCompany.CheckedChanged, Rbgroup.CheckedChanged
        On Error Resume Next
        Dim strSql As String = String.Empty
        Dim dt As New DataTable
        Dim cn As New OleDbConnection()
        cn.ConnectionString = ConnectionString
        cn.Open()
        GCompComboBox.Items.Clear()
        If Rball.Checked = True Then
            GCompComboBox.Visible = False
        Else
            GCompComboBox.Visible = True
            If Rbgroup.Checked = True Then
                strSql = "select gno as Code , groupname as Name from [group] order by groupname"
            ElseIf RbCompany.Checked = True Then
                strSql = "select pcode as Code, pname as Name from party where accounttype=2 order by pname"

            End If
            ' If neither group nor company is checked, strSql stays empty and Fill raises an
            ' error. Resume Next skips the error and the combo box is left empty.
            Using da As New OleDb.OleDbDataAdapter(strSql, cn)
                da.Fill(dt)
            End Using
            For Each r As DataRow In dt.Rows
                GCompComboBox.Items.Add(r("Name"))
            Next
            ' Selecting the first entry gives the box some text, and Submit saves
            ' GCompComboBox.Text as FiledUsedName.
            If GCompComboBox.Items.Count <> 0 Then
                GCompComboBox.SelectedIndex = 0
            End If
        End If
        cn.Close()
    End Sub

    Private Sub BtnSubmit_Click(sender As Object, e As EventArgs) Handles BtnSubmit.Click
        ' Each statement below commits on its own, so writes that finished before a failing step
        ' stay in the table.
        On Error GoTo SubmitFailed
        ' The question is asked before any write runs.
        If BtnSubmit.Text = "&Submit" Then
            Dim MsgRes As Integer = MsgBox("Submit ???" & Chr(13) & "Are You Sure ?", vbQuestion + vbYesNo)
            If MsgRes <> vbYes Then Exit Sub
        End If
        Dim strSql As String = String.Empty
        Dim Flag As Integer
        Dim dt As New DataTable
        Dim cn As New OleDbConnection()
        cn.ConnectionString = ConnectionString
        cn.Open()

        strSql = "Select * from webRelatedParameter"
        Using da As New OleDb.OleDbDataAdapter(strSql, cn)
            da.Fill(dt)
        End Using
        Dim D As Integer = 0
        Dim flag1 As Integer = 0

        ' Every key is checked against this one snapshot taken before any write. The first submit
        ' inserts a missing key, and the next submit finds that row and updates it.
        Dim DataExist As DataRow() = dt.Select("fieldname1='PMSAPPCATELOGESHOWMRP'", "")
        If DataExist.Length > 0 Then
            ' Boolean.ToString gives True or False, which goes into the SQL unquoted as a literal.
            strSql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & Chkshowmrp.Checked.ToString & " WHERE FIELDNAME1='PMSAPPCATELOGESHOWMRP'"
        Else
            strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('PMSAPPCATELOGESHOWMRP'," & Chkshowmrp.Checked.ToString & ")"
        End If
        Using cmd2 As New OleDbCommand
            cmd2.Connection = cn
            cmd2.CommandText = strSql
            Flag = cmd2.ExecuteNonQuery()
        End Using
        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESHOWSALERATE'", "")
        If DataExist.Length > 0 Then
            strSql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & Chksalerate.Checked.ToString & " WHERE FIELDNAME1='PMSAPPCATELOGESHOWSALERATE'"
        Else
            strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('PMSAPPCATELOGESHOWSALERATE'," & Chksalerate.Checked.ToString & ")"
        End If
        Using cmda As New OleDbCommand
            cmda.Connection = cn
            cmda.CommandText = strSql
            Flag = cmda.ExecuteNonQuery()
        End Using

        ' The CommandText set here is replaced before this command is first executed.
        Using cmd1 As New OleDbCommand
            cmd1.CommandText = strSql
            cmd1.CommandType = CommandType.Text
            cmd1.Connection = cn

            Dim valueofProduct As Integer = 0
            If Rbgroup.Checked = True Then
                valueofProduct = 1
            ElseIf RbCompany.Checked = True Then
                valueofProduct = 2
            ElseIf Rball.Checked = True Then
                valueofProduct = 0
            End If
            DataExist = dt.Select("fieldname1='PMSAPPCATELOGEPRODUCT'", "")
            If DataExist.Length > 0 Then
                strSql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & valueofProduct.ToString & " , FiledUsedName=?  WHERE FIELDNAME1='PMSAPPCATELOGEPRODUCT'"
            Else
                strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1,FiledUsedName) values ('PMSAPPCATELOGEPRODUCT'," & valueofProduct.ToString & ",?  )"
            End If
            cmd1.CommandText = strSql
            ' OleDb binds ? placeholders by position and ignores the parameter name, so parameters
            ' must be added in the same order as the ? marks.
            cmd1.Parameters.AddWithValue("@FiledUsedName", GCompComboBox.Text)
            flag1 = cmd1.ExecuteNonQuery()
            ' Clearing matters because the next statement on cmd1 has no placeholder and must not
            ' carry this parameter.
            cmd1.Parameters.Clear()

            DataExist = dt.Select("fieldname1='PMSAPPCATELOGESTOCK'", "")
            If DataExist.Length > 0 Then
                ' SelectedIndex is -1 when nothing is selected, and that value is stored as is. On
                ' read, -1 clears the selection.
                strSql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & ProdShowComboBox.SelectedIndex.ToString & " WHERE FIELDNAME1='PMSAPPCATELOGESTOCK'"
            Else
                strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,fieldvalue1) values ('PMSAPPCATELOGESTOCK'," & ProdShowComboBox.SelectedIndex.ToString & ")"
            End If
            cmd1.CommandText = strSql
            flag1 = cmd1.ExecuteNonQuery()
        End Using

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGROUPCOMPANY'", "")
        If DataExist.Length > 0 Then
            ' The three text boxes fill the placeholders in order: group into FiledValue2, company
            ' into FiledUsedName, mobile number into Description.
            strSql = "UPDATE webRelatedParameter SET FiledValue2=?, FiledUsedName=? , Description=?  WHERE FIELDNAME1='PMSAPPCATELOGROUPCOMPANY'"
        Else
            strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,FiledValue2,FiledUsedName,Description) values ('PMSAPPCATELOGROUPCOMPANY',?,?,?)"
        End If
        Using cmd As New OleDbCommand
            cmd.Connection = cn
            cmd.CommandText = strSql
            cmd.Parameters.AddWithValue("@FiledValue2", txtgroup.Text.ToString)
            cmd.Parameters.AddWithValue("@FiledUsedName", txtcompany.Text.ToString)
            cmd.Parameters.AddWithValue("@Description", TxtMobileNo.Text)
            cmd.ExecuteNonQuery()
        End Using

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESHOWAVAILABLESTOCK'", "")
        If DataExist.Length > 0 Then
            strSql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & CbShowAvailableStock.SelectedIndex.ToString & " WHERE FIELDNAME1='PMSAPPCATELOGESHOWAVAILABLESTOCK'"
        Else
            strSql = "INSERT INTO webRelatedParameter(FIELDNAME1,FieldValue1) values ('PMSAPPCATELOGESHOWAVAILABLESTOCK'," & CbShowAvailableStock.SelectedIndex.ToString & ")"
        End If
        Using cmda As New OleDbCommand
            cmda.Connection = cn
            cmda.CommandText = strSql
            Flag = cmda.ExecuteNonQuery()
        End Using
        ' All writes above have run without error when this message is shown.
        If BtnSubmit.Text = "&Submit" Then
            MsgBox("Submit Successful")
        End If
        cn.Close()
        Exit Sub
SubmitFailed:
        ' cn is still Nothing if the failure happens before the connection is created.
        If cn IsNot Nothing Then cn.Close()
        MsgBox("Submit failed" & Chr(13) & Err.Description, vbCritical)
    End Sub
    ''' <summary>
    ''' Pushes the saved settings into the controls. Each control gets a default first, so a missing
    ''' key or a failed conversion leaves that default in place.
    ''' </summary>
    Sub CatalogeSettingReadFunction()
        On Error Resume Next
        Dim strSql As String = String.Empty
        Dim D As Integer = 0
        Dim flag1 As Integer = 0
        Dim dt As New DataTable
        Dim cn As New OleDbConnection()
        cn.ConnectionString = ConnectionString
        cn.Open()
        strSql = "Select * from webRelatedParameter"
        Using da As New OleDb.OleDbDataAdapter(strSql, cn)
            da.Fill(dt)
        End Using
        Dim DataExist As DataRow() = dt.Select("fieldname1='PMSAPPCATELOGEPRODUCT'", "")
        ' Setting "all" first means a missing row, or a value other than 1 or 2, leaves all
        ' products selected.
        Rball.Checked = True
        If DataExist.Length > 0 Then
            If Convert.ToInt16(DataExist(0)("fieldvalue1")) = 1 Then
                Rbgroup.Checked = True
            ElseIf Convert.ToInt16(DataExist(0)("fieldvalue1")) = 2 Then
                RbCompany.Checked = True
            End If
            ' This must run after the radio button is set, because the radio handler refills the
            ' list and selects its first entry. For example, with value 1 and a saved name,
            ' Rbgroup is checked, the groups load, the first group is selected, and this line then
            ' puts the saved name back.
            GCompComboBox.Text = DataExist(0)("FiledUsedName")
        End If

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESTOCK'", "")
        ProdShowComboBox.SelectedIndex = 0
        If DataExist.Length > 0 Then
            ' An index outside the list's range throws. Resume Next skips the assignment and index
            ' 0 from the line above remains.
            ProdShowComboBox.SelectedIndex = Convert.ToInt16(DataExist(0)("fieldvalue1"))
        End If
        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESHOWMRP'", "")
        If DataExist.Length > 0 Then
            ' The Int16 converts implicitly to Boolean: zero gives False and any other value gives
            ' True.
            Chkshowmrp.Checked = Convert.ToInt16(DataExist(0)("FIELDVALUE1"))
        End If

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESHOWSALERATE'", "")
        If DataExist.Length > 0 Then
            Chksalerate.Checked = Convert.ToInt16(DataExist(0)("FIELDVALUE1"))
        End If

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGROUPCOMPANY'", "")
        If DataExist.Length > 0 Then
            txtgroup.Text = DataExist(0)("FiledValue2").ToString
            txtcompany.Text = DataExist(0)("FiledUsedName").ToString
            TxtMobileNo.Text = DataExist(0)("Description").ToString
        End If

        DataExist = dt.Select("fieldname1='PMSAPPCATELOGESHOWAVAILABLESTOCK'", "")
        CbShowAvailableStock.SelectedIndex = 0
        If DataExist.Length > 0 Then
            CbShowAvailableStock.SelectedIndex = Convert.ToInt16(DataExist(0)("fieldvalue1"))
        End If
        cn.Close()
    End Sub


    ''' <summary>
    ''' Shows the settings group box only while the active box is ticked.
    ''' </summary>
    Private Sub chkactive_CheckedChanged(sender As Object, e As EventArgs) Handles chkactive.CheckedChanged
        On Error Resume Next
        If chkactive.Checked Then
            GbControl.Visible = True
        Else
            GbControl.Visible = False
        End If
    End Sub

    Private Sub CatelogueManagement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        ' The saved values are read first, so the company row loaded below wins wherever its
        ' columns have values.
        CatalogeSettingReadFunction()
        Dim strSql As String = String.Empty
        Dim dt As New DataTable
        Dim DataExist As DataRow()
        Dim MbNo As String = String.Empty
        Dim Company As String = String.Empty
        Dim Group As String = String.Empty
        Dim cn As New OleDbConnection()
        cn.ConnectionString = ConnectionString
        cn.Open()
        strSql = "Select company.phone1,Company.sectorname,Company.name from company Order By name"
        Using da As New OleDb.OleDbDataAdapter(strSql, cn)
            da.Fill(dt)
        End Using
        ' Only the first company row in name order is used. For example, if its phone1 is empty,
        ' the mobile box falls back to the Description saved under PMSAPPCATELOGROUPCOMPANY.
        If dt.Rows.Count > 0 Then
            TxtMobileNo.Text = dt.Rows(0)("phone1")
            txtcompany.Text = dt.Rows(0)("name")
            txtgroup.Text = dt.Rows(0)("sectorname")
            MbNo = dt.Rows(0)("phone1")
            If MbNo.ToString = "" Then
                strSql = "Select * from webRelatedParameter"
                Using da As New OleDb.OleDbDataAdapter(strSql, cn)
                    da.Fill(dt)
                End Using
                DataExist = dt.Select("fieldname1='PMSAPPCATELOGROUPCOMPANY'", "")
                If DataExist.Length > 0 Then
                    TxtMobileNo.Text = DataExist(0)("Description").ToString
                End If
            End If
            Company = dt.Rows(0)("name")
            If Company.ToString = "" Then
                strSql = "Select * from webRelatedParameter"
                Using da As New OleDb.OleDbDataAdapter(strSql, cn)
                    da.Fill(dt)
                End Using
                DataExist = dt.Select("fieldname1='PMSAPPCATELOGROUPCOMPANY'", "")
                If DataExist.Length > 0 Then
                    txtcompany.Text = DataExist(0)("FiledUsedName").ToString
                End If
            End If
            Group = dt.Rows(0)("sectorname")
            If Group.ToString = "" Then
                strSql = "Select * from webRelatedParameter"
                Using da As New OleDb.OleDbDataAdapter(strSql, cn)
                    da.Fill(dt)
                End Using
                DataExist = dt.Select("fieldname1='PMSAPPCATELOGROUPCOMPANY'", "")
                If DataExist.Length > 0 Then
                    txtgroup.Text = DataExist(0)("FiledValue2").ToString
                End If
            End If
        End If
        dt.Dispose()
        cn.Close()
    End Sub

    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        On Error Resume Next
        Dim msgres1 As String = MsgBox("Close !!!" & Chr(13) & "Close this window ?", vbYesNo + vbQuestion)
        If msgres1 = vbYes Then
            ' Turning off auto-validation lets the form close without running validation on the
            ' focused control.
            Me.AutoValidate = Windows.Forms.AutoValidate.Disable
            Me.Close()
        End If
    End Sub
End Class
