' Loads and saves app and e-commerce settings kept as key rows in webRelatedParameter, where
' FIELDNAME1 is the key. ReadData runs on Load, reads every row once and maps each key onto
' controls, using defaults when a key is missing. btnSubmit_Click does the reverse: it updates a
' key's row when the row exists and inserts it otherwise. Most settings are numbers in
' FIELDVALUE1, some add text in FiledUsedName or FiledValue2, and the e-commerce options go as an
' EcommSetting serialized to JSON in FIELDVALUE3. The radio buttons and product-show combo refill
' the group/company list and enable or disable All by comparing the max text with a product count.
Imports System.Data.OleDb
Imports System.Web.Script.Serialization

Public Class frmControlPanel
    ''' <summary>
    ''' Its public fields are what JavaScriptSerializer writes and reads back. The three PE flags
    ''' together encode the CBPE selection.
    ''' </summary>
    Private Class EcommSetting
        Public BatchHader As String = ""
        Public BatchWithMRP As Boolean = False
        Public PEMRP As Boolean = False
        Public PESaleRate As Boolean = False
        Public PEDiscount As Boolean = False
        Public ProductCompanyWise As Boolean = False
    End Class
    ''' <summary>
    ''' Builds the JSON first, then reads the table once to choose UPDATE or INSERT for each key,
    ''' and runs every write through one command on one open connection.
    ''' </summary>
    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        Dim om As New EcommSetting
        om.BatchHader = Me.TextBoxBatchHeader.Text
        ' Assigning CheckState to a Boolean gives False for Unchecked (0) and True for any nonzero
        ' state, including Indeterminate.
        om.BatchWithMRP = Me.CheckBoxBatchWitMRP.CheckState
        om.ProductCompanyWise = Me.ChkCompanyWiseProductWithPartyWise.CheckState
        ' Index to flags: 0 sale rate, 1 MRP, 2 MRP and sale rate, 3 MRP and discount, 4 sale rate
        ' and discount, 5 all three. Any other index leaves all three False. ReadData reverses
        ' this mapping.
        If CBPE.SelectedIndex = 0 Then
            om.PESaleRate = True
        ElseIf CBPE.SelectedIndex = 1 Then
            om.PEMRP = True
        ElseIf CBPE.SelectedIndex = 2 Then
            om.PEMRP = True
            om.PESaleRate = True
        ElseIf CBPE.SelectedIndex = 3 Then
            om.PEDiscount = True
            om.PEMRP = True
        ElseIf CBPE.SelectedIndex = 4 Then
            om.PESaleRate = True
            om.PEDiscount = True
        ElseIf CBPE.SelectedIndex = 5 Then
            om.PEMRP = True
            om.PESaleRate = True
            om.PEDiscount = True
        End If
        Dim ppp As New JavaScriptSerializer()
        Dim json As String = ppp.Serialize(om)
        Dim sql As String = ""

        ' This snapshot only decides whether a key already exists. Rows inserted later in this
        ' method are not in it, but each key is written just once, so no key is inserted twice.
        Dim tab As New DataTable
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = MailModule.ConnectionString
        cn.Open()
        sql = "Select * from webRelatedParameter"
        Using da As New OleDbDataAdapter(sql, cn)
            da.Fill(tab)
        End Using

        Dim oi As Integer = 0
        Dim dr() As DataRow
        Dim ii As Integer = 0
        ' newsalerate is reused as the value for several keys below. Index 1 stores -1, index 2
        ' stores 1, and anything else stores 0.
        Dim newsalerate As Integer = 0
        If ddlSaleRateChange.SelectedIndex = 1 Then
            newsalerate = -1

        ElseIf ddlSaleRateChange.SelectedIndex = 2 Then
            newsalerate = 1
        End If
        dr = tab.Select("fieldname1='PMSAPPSRATECHANGE'", "")
        If dr.Length > 0 Then
            sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & newsalerate.ToString & " WHERE FIELDNAME1='PMSAPPSRATECHANGE'"
        Else
            sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('PMSAPPSRATECHANGE'," & newsalerate.ToString & ")"
        End If
        Using cmd = New System.Data.OleDb.OleDbCommand()
            cmd.CommandText = sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            ii = cmd.ExecuteNonQuery
            newsalerate = 0
            ' Indexes 1 to 3 are stored as they are, and index 0 or no selection stores 0.
            ' ReadData puts the stored number straight back into SelectedIndex.
            If PcsCaseComboBox.SelectedIndex = 1 Then
                newsalerate = 1
            ElseIf PcsCaseComboBox.SelectedIndex = 2 Then
                newsalerate = 2
            ElseIf PcsCaseComboBox.SelectedIndex = 3 Then
                newsalerate = 3
            End If
            dr = tab.Select("fieldname1='PMSAPPQTYTYPE'", "")
            If dr.Length > 0 Then
                sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & newsalerate.ToString & " WHERE FIELDNAME1='PMSAPPQTYTYPE'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('PMSAPPQTYTYPE'," & newsalerate.ToString & ")"
            End If
            cmd.CommandText = sql
            ii = cmd.ExecuteNonQuery
            newsalerate = 0

            ' Group stores 1, Company 2 and All 0. If no button is checked, the 0 set just above
            ' is kept.
            If GroupRadioButton.Checked = True Then
                newsalerate = 1
            ElseIf CompanyRadioButton.Checked = True Then
                newsalerate = 2
            ElseIf AllRadioButton.Checked = True Then
                newsalerate = 0
            End If
            dr = tab.Select("fieldname1='PMSAPPDEFPROVIEW'", "")
            If dr.Length > 0 Then
                sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & newsalerate.ToString & " , FiledUsedName=?  WHERE FIELDNAME1='PMSAPPDEFPROVIEW'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1,FiledUsedName) values ('PMSAPPDEFPROVIEW'," & newsalerate.ToString & ",?  )"
            End If
            cmd.CommandText = sql
            ' OleDb binds parameters by position, so clearing first leaves exactly one value for
            ' the single ? placeholder.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@FiledUsedName", GCompComboBox.Text)
            ii = cmd.ExecuteNonQuery

            dr = tab.Select("fieldname1='PMSAPPSTOCKPRODSHOW'", "")
            If dr.Length > 0 Then
                ' Both combo indexes are stored as numbers, and the max text goes into
                ' FiledUsedName through the parameter.
                sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & ProdShowComboBox.SelectedIndex.ToString() & ", FiledValue2=" & TakeOrderComboBox.SelectedIndex.ToString() & " , FiledUsedName=?  WHERE FIELDNAME1='PMSAPPSTOCKPRODSHOW'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1,FiledValue2,FiledUsedName) values ('PMSAPPSTOCKPRODSHOW'," & ProdShowComboBox.SelectedIndex.ToString() & "," & TakeOrderComboBox.SelectedIndex.ToString() & ",?  )"
            End If
            cmd.CommandText = sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@FiledUsedName", MaxTextBox.Text)
            ii = cmd.ExecuteNonQuery


            dr = tab.Select("fieldname1='ECommSettingJson'", "")
            If dr.Length > 0 Then
                sql = "UPDATE webRelatedParameter SET [FIELDVALUE3]=? WHERE FIELDNAME1='ECommSettingJson'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE3) values ('ECommSettingJson',?  )"
            End If
            cmd.CommandText = sql
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@FIELDVALUE3", json)
            ii = cmd.ExecuteNonQuery
            ' Cleared so the remaining statements, which have no placeholder, run with no
            ' parameters attached.
            cmd.Parameters.Clear()


            If ChkCompanyWiseProductWithPartyWise.Checked = True Then
                newsalerate = 1
            Else
                newsalerate = 0
            End If
            dr = tab.Select("fieldname1='SHOWCOMPANYWISEPRODUCT'", "")
            If dr.Length > 0 Then
                sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & newsalerate.ToString & " WHERE FIELDNAME1='SHOWCOMPANYWISEPRODUCT'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('SHOWCOMPANYWISEPRODUCT'," & newsalerate.ToString & ")"
            End If
            cmd.CommandText = sql
            ii = cmd.ExecuteNonQuery
            dr = tab.Select("fieldname1='OTPConfirmOrder'", "")
            ' Convert.ToInt16 turns True into 1 and False into 0. Assigning that to a String gives
            ' "1" or "0" for the SQL text.
            Dim newslt As String = Convert.ToInt16(Me.CheckBoxOrderOTP.Checked)
            If dr.Length > 0 Then
                sql = "UPDATE webRelatedParameter SET FIELDVALUE1=" & newslt & " WHERE FIELDNAME1='OTPConfirmOrder'"
            Else
                sql = "INSERT INTO webRelatedParameter(FIELDNAME1,FIELDVALUE1) values ('OTPConfirmOrder'," & newslt & "  )"
            End If
            cmd.CommandText = sql
            ii = cmd.ExecuteNonQuery
        End Using
        cn.Close()
        MsgBox("  Successful  ")

    End Sub
    ''' <summary>
    ''' Each control is first set to a default, which a key's row then overrides. A control whose
    ''' key is missing keeps that default.
    ''' </summary>
    Public Sub ReadData()
        Dim sql As String = ""
        Dim tab As New DataTable
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = MailModule.ConnectionString
        cn.Open()
        sql = "Select * from webRelatedParameter"
        Using da As New OleDbDataAdapter(sql, cn)
            da.Fill(tab)
        End Using
        Me.ddlSaleRateChange.SelectedIndex = 0
        Dim oi As Integer = 0
        Dim dr() As DataRow
        dr = tab.Select("fieldname1='PMSAPPSRATECHANGE'", "")
        If dr.Length > 0 Then
            ' Only -1 and 1 change the selection. Any other stored value leaves index 0.
            If Convert.ToInt16(dr(0).Item("fieldvalue1")) = -1 Then
                Me.ddlSaleRateChange.SelectedIndex = 1

            ElseIf Convert.ToInt16(dr(0).Item("fieldvalue1")) = 1 Then
                Me.ddlSaleRateChange.SelectedIndex = 2
            End If
        End If
        dr = tab.Select("fieldname1='PMSAPPQTYTYPE'", "")
        Me.PcsCaseComboBox.SelectedIndex = 0
        If dr.Length > 0 Then
            Me.PcsCaseComboBox.SelectedIndex = Convert.ToInt16(dr(0).Item("fieldvalue1"))
        End If


        dr = tab.Select("fieldname1='PMSAPPDEFPROVIEW'", "")
        ' Checking a radio button raises CheckedChanged, which reloads GCompComboBox and selects
        ' its first item. A missing row therefore leaves All.
        Me.AllRadioButton.Checked = True
        If dr.Length > 0 Then
            If Convert.ToInt16(dr(0).Item("fieldvalue1")) = 1 Then
                Me.GroupRadioButton.Checked = True
            ElseIf Convert.ToInt16(dr(0).Item("fieldvalue1")) = 2 Then
                Me.CompanyRadioButton.Checked = True
            End If
            ' Set after the radio change has filled the list, so the saved name replaces the
            ' automatic first-item selection.
            Me.GCompComboBox.Text = dr(0).Item("FiledUsedName")
        End If
        dr = tab.Select("fieldname1='PMSAPPSTOCKPRODSHOW'", "")
        Me.ProdShowComboBox.SelectedIndex = 0
        Me.TakeOrderComboBox.SelectedIndex = 0
        ' Default max when no PMSAPPSTOCKPRODSHOW row exists.
        Me.MaxTextBox.Text = 1500
        If dr.Length > 0 Then
            Me.MaxTextBox.Text = dr(0).Item("FiledUsedName").ToString
            ' The handler runs only when the index changes, so the max check is re-run here
            ' against the max just loaded. A max below the product count can move an All default to Group.
            Me.ProdShowComboBox.SelectedIndex = Convert.ToInt16(dr(0).Item("fieldvalue1"))
            Me.TakeOrderComboBox.SelectedIndex = Convert.ToInt16(dr(0).Item("FiledValue2"))
            MaxTextBox_Leave(Me, EventArgs.Empty)
        End If


        dr = tab.Select("fieldname1='ECommSettingJson'", "")
        If dr.Length > 0 Then
            Dim om As New EcommSetting
            Dim ppp As New JavaScriptSerializer()
            ' Fields absent from the stored JSON keep their initializer values.
            om = ppp.Deserialize(Of EcommSetting)(dr(0).Item("FIELDVALUE3").ToString)
            Me.TextBoxBatchHeader.Text = om.BatchHader
            ' 0 or 1 from the Boolean maps to CheckState Unchecked or Checked.
            Me.CheckBoxBatchWitMRP.CheckState = Convert.ToInt16(om.BatchWithMRP)
            ' The combinations are tested from most flags to fewest, so MRP plus sale rate without
            ' discount falls through to index 2. If every flag is False, CBPE is left unchanged.
            If om.PEMRP And om.PESaleRate And om.PEDiscount Then
                CBPE.SelectedIndex = 5
            ElseIf om.PESaleRate And om.PEDiscount Then
                CBPE.SelectedIndex = 4
            ElseIf om.PEDiscount And om.PEMRP Then
                CBPE.SelectedIndex = 3
            ElseIf om.PEMRP And om.PESaleRate Then
                CBPE.SelectedIndex = 2
            ElseIf om.PEMRP Then
                CBPE.SelectedIndex = 1
            ElseIf om.PESaleRate Then
                CBPE.SelectedIndex = 0
            End If
        Else
            ' With no JSON row, the default is MRP and sale rate.
            CBPE.SelectedIndex = 2
        End If
        dr = tab.Select("fieldname1='SHOWCOMPANYWISEPRODUCT'", "")
        ChkCompanyWiseProductWithPartyWise.Checked = False
        If dr.Length > 0 Then

            ' Any nonzero stored value checks the box.
            ChkCompanyWiseProductWithPartyWise.Checked = Convert.ToInt16(dr(0).Item("fieldvalue1"))
        End If
        dr = tab.Select("fieldname1='OTPConfirmOrder'", "")
        If dr.Length > 0 Then
            ' No reset here, so a missing row keeps the box's current state.
            Me.CheckBoxOrderOTP.Checked = Convert.ToInt16(dr(0).Item("fieldvalue1"))
        End If

        cn.Close()
    End Sub

    Private Sub frmControlPanel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadData()
    End Sub

    ''' <summary>
    ''' Shared by all three buttons. It runs for each button whose Checked state changes and
    ''' rebuilds the list from the database every time.
    ''' </summary>
    Private Sub CompanyRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CompanyRadioButton.CheckedChanged, GroupRadioButton.CheckedChanged, AllRadioButton.CheckedChanged
        Dim sql As String = ""

        Dim tab As New DataTable
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = MailModule.ConnectionString
        cn.Open()
        ' Cleared first so repeated runs do not duplicate items.
        GCompComboBox.Items.Clear()
        If AllRadioButton.Checked = True Then
            GCompComboBox.Visible = False

        Else
            GCompComboBox.Visible = True
            If GroupRadioButton.Checked = True Then
                ' Only the Name column is added to the list, and the save stores the combo's text,
                ' not the code.
                sql = "select gno as Code , groupname as Name from [group] order by groupname"
            ElseIf CompanyRadioButton.Checked = True Then
                sql = "select pcode as Code, pname as Name from party where accounttype=2 order by pname"
            End If
            Using da As New OleDbDataAdapter(sql, cn)
                da.Fill(tab)
            End Using

            For Each drr As DataRow In tab.Rows
                Me.GCompComboBox.Items.Add(drr("Name"))
            Next drr

            If GCompComboBox.Items.Count <> 0 Then
                GCompComboBox.SelectedIndex = 0
            End If


        End If
        cn.Close()
    End Sub

    Private Sub ProdShowComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ProdShowComboBox.SelectedIndexChanged
        ' Indexes 0 and 2 hide the take-order choice, and other indexes show it.
        If ProdShowComboBox.SelectedIndex = 0 Or ProdShowComboBox.SelectedIndex = 2 Then
            Label8.Visible = False
            TakeOrderComboBox.Visible = False
        Else
            Label8.Visible = True
            TakeOrderComboBox.Visible = True
        End If

        ' The product count depends on the selected index, so the max check is run again.
        MaxTextBox_Leave(sender, e)

    End Sub

    Private Sub MaxTextBox_Leave(sender As Object, e As EventArgs) Handles MaxTextBox.Leave
        Dim tab_Data As New DataTable
        ' Index 0 counts Product rows only. Other indexes left-join stock, which counts a product
        ' once per matching stock row, so the count can be larger.
        Dim sql42 As String = "Select count(product.pno1) as c from Product " & IIf(ProdShowComboBox.SelectedIndex = 0, "", "Left join stock on product.pno1=stock.pno1")
        ' The count comes back in the first cell of the first row.
        tab_Data = mdlCommon.pmsFillDataTable(sql42, MailModule.ConnectionString)
        Dim tmpint As Integer = 0
        Dim oi As Integer = 0
        ' Non-numeric text leaves the All button's enabled state as it was.
        If Integer.TryParse(MaxTextBox.Text, tmpint) Then
            ' Example: max 1500 and a count of 2000 disables All and moves a checked All to Group.
            ' A max of 2000 or more re-enables All.
            If tmpint < tab_Data.Rows(0)(0) Then

                If AllRadioButton.Checked = True Then
                    ' This raises CheckedChanged, which reloads the list with groups.
                    GroupRadioButton.Checked = True
                End If
                AllRadioButton.Enabled = False
            Else
                AllRadioButton.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without saving changes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
