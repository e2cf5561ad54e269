Imports System.Data.OleDb
Imports System.Threading
Public Class frmDownloadOrder

    ''' <summary>
    ''' A left click on either the button or the label opens the status menu at the click point,
    ''' relative to whichever control raised the event. Other mouse buttons do nothing, and On Error
    ''' Resume Next skips any failing statement without notice.
    ''' </summary>
    Private Sub btnShowEcommerceDownloadOption_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnShowEcommerceDownloadOption.MouseClick, lblEcommDownOption.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sender.ContextMenuStrip = Nothing
            sender.ContextMenuStrip = cmsEcommDownloadOption
            cmsEcommDownloadOption.Show(sender, e.Location)
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' Each status menu item copies its own caption into lblEcommDownOption. btnSearch_Click
        ' sends that caption unchanged to GetEcomOrder as the status filter, so renaming a menu
        ' item changes the value the service receives.
        lblEcommDownOption.Text = sender.Text
    End Sub

    Private Sub DownloadedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadedToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub

    Private Sub CancelledToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CancelledToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub

    Private Sub AllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AllToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub


    ''' <summary>
    ''' Refreshes the grid with web orders for the chosen date range and status. It first registers
    ''' any e-commerce customers that have no local party through fnCreatePartyEcomm. It then
    ''' fetches the orders, copies the returned tables into the form's dsOnlineOrders and adds one
    ''' grid row per order that has at least one detail line. btnDownload_Click later reads both the
    ''' grid and dsOnlineOrders.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click

        fnCreatePartyEcomm()


        ' Refresh paints the label at once, because the web calls below run on the UI thread and
        ' would otherwise block painting until the handler returns.
        lblStatus.Visible = True
        lblStatus.Refresh()
        ' The local dsOnlineOrders declared below only holds the service reply. The
        ' Me.dsOnlineOrders member is the copy that the rest of the form reads.
        Dim ws As New pmsservice.pmsWebService
        Dim aUrl As String
        Dim ServUrl As String
        ServUrl = ""
        ' The first call goes to the client's default address and returns a base URL for this
        ' registration. The client is then pointed at that base plus the asmx path, so every later
        ' call goes to the returned server.
        aUrl = ws.asReturnValues(RegistrationNo, 1, 3)
        ServUrl = aUrl & "/pmswebservice.asmx"
        ws.Url = ServUrl
        Dim fr, t As String
        ' Time of day is dropped from both pickers, and the upper bound sent is the day after
        ' dtpTo. Picking the same day in both pickers therefore sends that day and the following
        ' day as the bounds.
        fr = Format(CDate(dtpFrom.Value).Date, "yyyy-MM-dd")
        t = Format(CDate(dtpTo.Value).Date.AddDays(1), "yyyy-MM-dd")
        Dim dsOnlineOrders As DataSet = New DataSet
        ' The label's current caption is the status filter. If no menu item has been chosen yet,
        ' it is whatever text the label started with.
        dsOnlineOrders = ws.GetEcomOrder(RegistrationNo, fr, t, lblEcommDownOption.Text)
        ' A DataTable can belong to only one DataSet, so each returned table is added as a Copy.
        ' Clearing first drops the tables of any earlier search, so OnlineOrder and
        ' OnlineOrderDetail always refer to the latest reply.
        Me.dsOnlineOrders.Tables.Clear()
        Dim dtOnlineOrderMain As DataTable
        For Each dtOnlineOrderMain In dsOnlineOrders.Tables
            Me.dsOnlineOrders.Tables.Add(dtOnlineOrderMain.Copy)
        Next
        ' Rows are added by hand, not bound, so old rows must be cleared first. Column 0 is left
        ' empty here and serves as the download check box.
        dg.Rows.Clear()
        Dim i As Integer = 0
        Dim row As DataRow
        ' The reply must contain tables named OnlineOrder and OnlineOrderDetail, linked by
        ' custordid. A missing table raises an error that nothing here catches.
        For Each row In Me.dsOnlineOrders.Tables("OnlineOrder").Rows
            Dim rowOrderDetail() As DataRow
            Dim OrderGross As Double = 0
            ' Finds this order's lines by custordid. Orders without lines are skipped and not
            ' counted in i, so the grid can show fewer orders than the service returned.
            rowOrderDetail = Me.dsOnlineOrders.Tables("OnlineOrderDetail").Select("custordid='" & row.Item("custordid") & "'")
            If rowOrderDetail.Length = 0 Then
                Continue For
            End If
            i = i + 1
            dg.Rows.Add()
            ' btnDownload_Click reads this column layout back: 1 order id, 2 date, 3 party name, 4
            ' line count, 5 gross, 6 address, 7 phone, 8 email, 9 city, 10 state, 11 party code,
            ' 12 user name.
            dg.Rows.Item(dg.Rows.Count - 1).Cells(1).Value = row.Item("custordid")
            ' The date is stored as dd/MM/yy text. btnDownload_Click turns it back into a date
            ' with Convert.ToDateTime, which parses by the current culture.
            dg.Rows.Item(dg.Rows.Count - 1).Cells(2).Value = Format(CDate(row.Item("orddate")), "dd/MM/yy")
            dg.Rows.Item(dg.Rows.Count - 1).Cells(3).Value = row.Item("partyname").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(4).Value = rowOrderDetail.Length.ToString
            ' Gross is shown with two decimals and no group separators, e.g. 1234.5 becomes
            ' 1234.50.
            dg.Rows.Item(dg.Rows.Count - 1).Cells(5).Value = Format(row.Item("gross"), "########0.00")
            dg.Rows.Item(dg.Rows.Count - 1).Cells(6).Value = row.Item("address1").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(7).Value = row.Item("phone1").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(8).Value = row.Item("email").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(9).Value = row.Item("city").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(10).Value = row.Item("state").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(11).Value = row.Item("pcode").ToString
            dg.Rows.Item(dg.Rows.Count - 1).Cells(12).Value = row.Item("UserName").ToString
        Next
        ' Shows the orders displayed over the detail lines returned for all orders, e.g. 3 orders
        ' holding 7 lines gives 3/7.
        lblTotalOrder.Text = i.ToString & "/" & Me.dsOnlineOrders.Tables("OnlineOrderDetail").Rows.Count.ToString
        lblStatus.Visible = False
        lblStatus.Refresh()
        Dim sUser As String = "tester"
    End Sub

    ''' <summary>
    ''' Creates a local party for each customer the service lists as not yet created. It then sends
    ''' each customer's sno together with the new pcode back to the service. The return value is
    ''' always 0, and btnSearch_Click ignores it.
    ''' </summary>
    Private Function fnCreatePartyEcomm()
        Dim dt As New DataTable
        Dim ws As New pmsservice.pmsWebService
        Dim WsApp As New PmsAppServices.pmsWebService
        Dim aUrl As String
        Dim ServUrl As String
        ServUrl = ""
        Dim WhereSno As String = ""
        ' The base URL is resolved the same way as in btnSearch_Click. Both clients are pointed at
        ' that asmx address, and only WsApp's methods take part in the party exchange.
        aUrl = ws.asReturnValues(RegistrationNo, 1, 3)
        ServUrl = aUrl & "/pmswebservice.asmx"
        ws.Url = ServUrl
        WsApp.Url = ServUrl
        dt = WsApp.GetEcommNotCreatedParty(RegistrationNo)
        ' When no customers are pending, nothing is inserted and no update call is made.
        If dt.Rows.Count <> 0 Then
            For Each dr As DataRow In dt.Rows
                If WhereSno = "" Then
                    ' Builds a quoted, comma-separated list of customer keys for the IN clause
                    ' below, e.g. keys 17 and 18 give '17','18'.
                    WhereSno = "'" & fnSqlText(dr.Item("sno")) & "'"
                Else
                    WhereSno = WhereSno & ",'" & fnSqlText(dr.Item("sno")) & "'"
                End If
                ' The next party code is one above the highest of the existing party codes and the
                ' numbers kept under name 'party' in xxx. Val turns that text column into a
                ' number. The code is recomputed for each customer, so successive inserts get 121,
                ' 122 and so on when the highest is 120.
                Dim s As String = "select max(pcode)+1  from (select pcode from party union all select val( [no]) as pcode from xxx where name = 'party' ) "
                ' s is reused to hold the computed code as text. That text is placed unquoted into
                ' the insert as the pcode value.
                s = pmsFillDataTable(s, ConnectionString).Rows(0).Item(0).ToString
                Dim q As String = ""
                ' Text values pass through fnSqlText, which doubles embedded quotes. creationdate
                ' becomes an Access #MM/dd/yyyy# literal and accounttype is fixed at 1. The
                ' customer's sno is stored in EcomCustomer, which is how the read-back below finds
                ' these rows.
                q = "insert into party ( pcode, pname, address1,  state, statecode, cdate, accounttype, phone1, EcomCustomer,pincode,email" & _
                ") values(" & s & ",'" & fnSqlText(dr.Item("custname")) & "','" & fnSqlText(dr.Item("Address")) & "','" & fnSqlText(dr.Item("StateName")) & "','" & fnSqlText(dr.Item("StateCode")) & "',#" & Format(dr.Item("creationdate"), "MM/dd/yyyy") & "#,1,'" & fnSqlText(dr.Item("mobile")) & "','" & fnSqlText(dr.Item("sno")) & "','" & fnSqlText(dr.Item("PinCode")) & "','" & fnSqlText(dr.Item("email")) & "')"
                pmsRunQuery(q, ConnectionString)
            Next
            dt = New DataTable
            ' Reads back every party whose EcomCustomer is in the list, giving the service key as
            ' uid alongside its pcode. A party that already held one of these keys is returned as
            ' well.
            dt = pmsFillDataTable("Select EcomCustomer as uid,pcode from party where EcomCustomer in (" & WhereSno & ")", ConnectionString)
            ' The table is named before it is sent because a DataTable must have a TableName to be
            ' serialized for the web service call.
            dt.TableName = "Redata"
            WsApp.UpdateEcommNotCreatedParty(RegistrationNo, dt)
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal. Nothing and DBNull become an empty string,
    ''' and each ' is doubled, so it's becomes it''s.
    ''' </summary>
    Private Function fnSqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return value.ToString.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes each checked grid order into the local ORDERIN and ORDERINDETAIL tables. For each
    ''' order it resolves or creates a party, takes the next order number, writes one detail row per
    ''' line with discount and tax, writes the header, then tells the service this machine has
    ''' downloaded the order. Line data comes from the form's dsOnlineOrders, so a search must have
    ''' run first.
    ''' </summary>
    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.Click
        Dim TotalChk As Integer = 0
        For Each ro As DataGridViewRow In dg.Rows
            ' An untouched check box cell holds Nothing, which late-bound comparison treats as
            ' equal to False. Only rows the user has ticked are therefore counted.
            If ro.Cells(0).Value = False Then
                Continue For
            End If
            TotalChk = TotalChk + 1
        Next
        ' Returning here means the database is never opened and the service never called when
        ' nothing is selected.
        If TotalChk = 0 Then
            MsgBox("Please Select Atleast One Order To Download!", MsgBoxStyle.Information, "Invalid Download")
            Exit Sub
        End If
        Dim Gross As Double = 0
        Dim nOrderNo As Long = 0
        pBar.Visible = True
        lblProg.Visible = True
        lblProg.Text = "0/0"
        pBar.Minimum = 0
        ' The bar's maximum is the checked count, but it advances only for orders that are
        ' actually written. It can therefore stop short when some checked orders have no lines.
        pBar.Maximum = TotalChk
        pBar.Value = 0
        Dim ws As New pmsservice.pmsWebService
        Dim aUrl As String
        Dim ServUrl As String
        ServUrl = ""
        Dim s As String = ""
        ' Resolves the service address the same way as the search, so the status updates go to the
        ' same server the orders came from.
        aUrl = ws.asReturnValues(RegistrationNo, 1, 3)
        ServUrl = aUrl & "/pmswebservice.asmx"
        ws.Url = ServUrl
        Dim dt As New DataTable
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = ConnectionString
        ' One open connection serves all party and order commands in the loop. pmsFillDataTable
        ' calls take the connection string instead.
        cn.Open()
        Dim dtProduct As New DataTable
        ' Product tax plans are loaded once and passed to FindTaxPlan whenever a line arrives
        ' without TaxPer.
        dtProduct = pmsFillDataTable("Select pno1, saletax from product", ConnectionString)
        ' cnt counts the lines of the current order and becomes NOOFITEM. srl counts the orders
        ' written over the whole run.
        Dim cnt As Integer = 0
        Dim srl As Integer = 0
        For Each ro As DataGridViewRow In dg.Rows
            If ro.Cells(0).Value = False Then
                Continue For
            End If
            Dim OrderDate As DateTime
            Dim PartyName As String
            Dim NoOfItems As Long

            ' Cell 2 holds the dd/MM/yy text written by the search. The parsed value becomes the
            ' ORDERIN date.
            OrderDate = Convert.ToDateTime(ro.Cells(2).Value)
            If Not IsDBNull(ro.Cells(3).Value) Then
                PartyName = CType(ro.Cells(3).Value, String)
            End If
            ' NoOfItems actually carries the party code from cell 11 and later becomes
            ' ORDERIN.PCODE. Zero means the web order has no local party yet.
            If Not IsDBNull(ro.Cells(11).Value) Then
                NoOfItems = CLng(ro.Cells(11).Value)
            End If
            Dim Add1, Phone, Email, City, State, PinCode As String
            If Not IsDBNull(ro.Cells(6).Value) Then
                Add1 = CType(ro.Cells(6).Value, String)
            End If
            If Not IsDBNull(ro.Cells(7).Value) Then
                Phone = CType(ro.Cells(7).Value, String)
            End If
            If Not IsDBNull(ro.Cells(8).Value) Then
                Email = CType(ro.Cells(8).Value, String)
            End If
            If Not IsDBNull(ro.Cells(10).Value) Then
                State = CType(ro.Cells(10).Value, String)
            End If
            If Not IsDBNull(ro.Cells(9).Value) Then
                City = CType(ro.Cells(9).Value, String)
            End If
            ' PCode is used as a flag, not a code. It becomes True when an existing party is
            ' found, and that suppresses the insert below.
            Dim PCode As Object = False
            If NoOfItems = 0 Then
                ' Looks up a party with the same name and phone. If one is found its pcode is
                ' reused, e.g. a match on pcode 57 sends the order to party 57.
                s = "Select * from Party where pname=? and phone1=?"
                dt = New DataTable
                Using da As New OleDbDataAdapter(s, cn)
                    da.SelectCommand.Parameters.AddWithValue("@pname", If(PartyName, ""))
                    da.SelectCommand.Parameters.AddWithValue("@phone1", If(Phone, ""))
                    da.Fill(dt)
                End Using
                If dt.Rows.Count > 0 Then
                    NoOfItems = Convert.ToInt32(dt.Rows(0).Item("pcode"))
                End If
                If NoOfItems = 0 Then
                    ' With no match, the new code is one above the highest existing code, e.g. 120
                    ' gives 121.
                    s = "Select max(pcode)+1 as tot from Party"
                    dt = New DataTable
                    Using da As New OleDbDataAdapter(s, cn)
                        da.Fill(dt)
                    End Using
                    If dt.Rows.Count > 0 Then
                        NoOfItems = Convert.ToInt32(dt.Rows(0).Item("tot"))
                    End If
                Else
                    PCode = True
                End If
                ' A code still at zero after both lookups is set to 1 before it is used.
                If NoOfItems = 0 Then
                    NoOfItems = 1
                End If

                If PCode = False Then
                    ' New parties get account type 1, today's date as an Access literal and PREFBY
                    ' 'ECOMMERCE PARTY'. OleDb binds ? placeholders by position, not by the @
                    ' names, so the AddWithValue calls must stay in column order.
                    s = "INSERT INTO PARTY (PCODE, PNAME,ADDRESS1,[state],city, EMAIL,ACCOUNTTYPE,[CDATE],PHONE1,PINCODE,PREFBY)" & _
                    "VALUES(" & NoOfItems.ToString & ",?,?,?,?,?,1,#" & Format(Now.Date, "MM/dd/yyyy") & "#,?,?,'ECOMMERCE PARTY')"
                    Using cm As New OleDb.OleDbCommand
                        cm.Connection = cn
                        cm.CommandText = s
                        cm.CommandType = CommandType.Text
                        cm.Parameters.AddWithValue("@pname", If(PartyName, ""))
                        cm.Parameters.AddWithValue("@address1", If(Add1, ""))
                        cm.Parameters.AddWithValue("@state", If(State, ""))
                        cm.Parameters.AddWithValue("@city", If(City, ""))
                        cm.Parameters.AddWithValue("@email", If(Email, ""))
                        cm.Parameters.AddWithValue("@phone1", If(Phone, ""))
                        cm.Parameters.AddWithValue("@pincode", If(PinCode, ""))
                        cm.ExecuteNonQuery()
                    End Using
                End If
            End If
            ' The order id in cell 1 is the custordid key used to find this order's lines and
            ' header in dsOnlineOrders.
            Dim CustomerID As String = ro.Cells(1).Value.ToString

            ' An order with no lines writes nothing locally, but it still reaches the status
            ' update at the end of this iteration.
            Dim rowDetail() As DataRow = dsOnlineOrders.Tables("OnlineOrderDetail").Select("custordid='" & CustomerID & "'")
            nOrderNo = 0
            Gross = 0
            If rowDetail.Length > 0 Then
                Dim TaxTotal As Double = 0
                ' Pauses two seconds before each order. This runs on the UI thread, so the form
                ' does not respond during the pause.
                Thread.Sleep(2000)
                cnt = 0
                dt = New DataTable
                ' The order number is max(sno)+1 from ORDERIN, or 1 when the table is empty or the
                ' max is null. It is read before the lines and reused as SNO for every detail row
                ' and for the header.
                dt = pmsFillDataTable("Select max(sno) as tot from orderin", ConnectionString)
                If dt.Rows.Count > 0 Then
                    If Not IsDBNull(dt.Rows(0).Item("tot")) Then
                        nOrderNo = Convert.ToInt32(dt.Rows(0).Item("tot")) + 1
                    End If
                End If
                If nOrderNo = 0 Then
                    nOrderNo = 1
                End If
                Dim sno As Integer = 0
                Dim SubNetTot As Double
                Dim GrossTot As Double = 0
                For Each r As DataRow In rowDetail
                    Dim TaxAmt As Double = 0
                    Dim taxplan As String = ""
                    Dim itemActualMRP As Double = 0
                    Dim ItemMrp As Double = 0
                    Dim ItemQty As Double = 0
                    Dim ItemGross As Double = 0
                    Dim BatchNo As String = ""
                    Dim pno1 As Long = 0
                    Dim Disc As Double = 0
                    Dim d1 As Double = 0
                    Dim d2 As Double = 0
                    Dim d3 As Double = 0
                    Dim d4 As Double = 0
                    Dim d5 As Double = 0
                    Dim d6 As Double = 0
                    Dim d7 As Double = 0
                    Dim d8 As Double = 0
                    Dim d9 As Double = 0
                    Dim ItemRate As Double
                    Dim qtyType As String = "p"
                    ' A null qtyType becomes an empty string; any other value is stored as sent.
                    If IsDBNull(r.Item("qtyType")) Then
                        qtyType = ""
                    Else
                        qtyType = r.Item("qtyType")
                    End If
                    cnt = cnt + 1
                    sno = sno + 1
                    pno1 = Convert.ToInt32(r.Item("pno1"))
                    If Not IsDBNull(r.Item("SaleRate")) Then
                        ItemMrp = Convert.ToDouble(r.Item("SaleRate"))
                    End If
                    If Not IsDBNull(r.Item("ActualRate")) Then
                        itemActualMRP = Convert.ToDouble(r.Item("ActualRate"))
                    End If
                    ItemQty = Convert.ToDouble(r.Item("qty"))
                    ' Line gross is quantity times sale rate, e.g. 2 × 100 = 200. It is recomputed
                    ' below if a stock batch supplies a different rate.
                    ItemGross = ItemQty * ItemMrp
                    BatchNo = r.Item("BatchNo").ToString
                    ' The tax plan comes from the line when the line sends one. Otherwise it is
                    ' the product's SALETAX, taken from the preloaded table.
                    If Not IsDBNull(r.Item("TaxPer")) Then
                        taxplan = CType(r.Item("TaxPer"), String)
                    Else
                        taxplan = FindTaxPlan(dtProduct, pno1)
                    End If
                    ' discountper and discountamount are taken as sent, unless the four-level
                    ' discounts below replace them.
                    If Not IsDBNull(r.Item("discountper")) Then
                        Disc = Convert.ToDouble(r.Item("discountper"))
                    End If
                    If Not IsDBNull(r.Item("discountamount")) Then
                        d9 = Convert.ToDouble(r.Item("discountamount"))
                    End If
                    If Not IsDBNull(r.Item("Discount1")) Then
                        d1 = Convert.ToDouble(r.Item("Discount1"))
                    End If
                    If Not IsDBNull(r.Item("Discount2")) Then
                        d2 = Convert.ToDouble(r.Item("Discount2"))
                    End If
                    If Not IsDBNull(r.Item("Discount3")) Then
                        d3 = Convert.ToDouble(r.Item("Discount3"))
                    End If
                    If Not IsDBNull(r.Item("Discount4")) Then
                        d4 = Convert.ToDouble(r.Item("Discount4"))
                    End If
                    If Not IsDBNull(r.Item("Discount1Amt")) Then
                        d5 = Convert.ToDouble(r.Item("Discount1Amt"))
                    End If
                    If Not IsDBNull(r.Item("Discount2Amt")) Then
                        d6 = Convert.ToDouble(r.Item("Discount2Amt"))
                    End If
                    If Not IsDBNull(r.Item("Discount3Amt")) Then
                        d7 = Convert.ToDouble(r.Item("Discount3Amt"))
                    End If
                    If Not IsDBNull(r.Item("Discount4Amt")) Then
                        d8 = Convert.ToDouble(r.Item("Discount4Amt"))
                    End If
                    Dim sq As String = String.Empty
                    ' When the line has no batch, a batch is chosen from stock, and the product's
                    ' tax plan replaces whatever the line carried.
                    If BatchNo.Length = 0 Then
                        ' Selects stock of this product that is unexpired or has no expiry date,
                        ' sorted by entdate and then pno2. And binds tighter than Or, so both
                        ' halves are limited to this product.
                        sq = "Select * From Stock Where Pno1 = (" & Val(pno1) & ") And ExpDate > #" & Format(Now.Date, "MM/dd/yyyy") & "# Or Pno1 = (" & Val(pno1) & ") And ExpDate is Null Order BY entdate,pno2"
                        dt = pmsFillDataTable(sq, ConnectionString)
                        If Not dt Is Nothing Then
                            If dt.Rows.Count > 0 Then
                                Dim q1 As Double
                                q1 = IIf(IsDBNull(dt.Rows(0).Item("Quantity")), 0, Convert.ToDouble(dt.Rows(0).Item("Quantity")))
                                Dim cnt1 As Integer = 0
                                ' The total Quantity decides the path. Above zero, the loop below
                                ' walks the rows; otherwise the first row's rates and batch are
                                ' used even though there is no stock.
                                Dim res As Double = dt.Compute("Sum(Quantity)", "")
                                If res > 0 Then
                                    cnt1 = 0
                                    ' The loop reads a row before testing it, so rows with zero
                                    ' quantity are passed over and the first non-zero row supplies
                                    ' SaleRate, NetRate and batchno. For example, quantities 0, 0,
                                    ' 5 pick the third row.
                                    Do
                                        q1 = IIf(IsDBNull(dt.Rows(cnt1).Item("Quantity")), 0, Convert.ToDouble(dt.Rows(cnt1).Item("Quantity")))
                                        ItemMrp = IIf(IsDBNull(dt.Rows(cnt1).Item("SaleRate")), 0, Convert.ToDouble(dt.Rows(cnt1).Item("SaleRate")))
                                        ItemRate = IIf(IsDBNull(dt.Rows(cnt1).Item("NetRate")), 0, Convert.ToDouble(dt.Rows(cnt1).Item("NetRate")))
                                        ItemGross = ItemQty * ItemMrp
                                        BatchNo = IIf(IsDBNull(dt.Rows(cnt1).Item("batchno")), "", dt.Rows(cnt1).Item("batchno"))
                                        cnt1 = cnt1 + 1
                                    Loop While q1 = 0
                                Else
                                    ' Zero or negative total stock: the first row's rates and
                                    ' batch are used, and line gross is recomputed from its
                                    ' SaleRate.
                                    cnt1 = 0
                                    ItemMrp = IIf(IsDBNull(dt.Rows(cnt1).Item("SaleRate")), 0, Convert.ToDouble(dt.Rows(cnt1).Item("SaleRate")))
                                    ItemRate = IIf(IsDBNull(dt.Rows(cnt1).Item("NetRate")), 0, Convert.ToDouble(dt.Rows(cnt1).Item("NetRate")))
                                    ItemGross = ItemQty * ItemMrp
                                    BatchNo = IIf(IsDBNull(dt.Rows(cnt1).Item("batchno")), "", dt.Rows(cnt1).Item("batchno"))
                                End If
                            End If
                        End If
                        ' When the batch was chosen here, the tax plan is always reloaded from the
                        ' product record and replaces the line's TaxPer.
                        sq = "Select * From Product Where Pno1 = (" & Val(pno1) & ")"
                        Dim dtOneProd As DataTable = pmsFillDataTable(sq, ConnectionString)
                        If Not dtOneProd Is Nothing Then
                            If dtOneProd.Rows.Count > 0 Then
                                taxplan = IIf(IsDBNull(dtOneProd.Rows(0).Item("SALETAX")), "", dtOneProd.Rows(0).Item("SALETAX"))
                            End If
                        End If
                    End If
                    ' If any of the four level percentages is set, their combined percentage
                    ' replaces discountper. The tax plan name also serves as the saleplan key. For
                    ' example, 10% and 5% with no saleplan row give 14.5%.
                    If d1 > 0 Or d2 > 0 Or d3 > 0 Or d4 > 0 Then
                        Disc = dmCalculateMultiDiscountBasedOnPlan(taxplan, d1, d2, d3, d4)
                        ' The discount amount is recomputed from line gross, e.g. 200 × 14.5 / 100
                        ' = 29.
                        d9 = (ItemGross * Disc) / 100
                    End If
                    ' Tax uses the sale rate, quantity and combined discount percentage. No MRP,
                    ' free quantity, extra amount or account is passed, so TaxCal_NET returns the
                    ' sum of all components of the plan.
                    TaxAmt = TaxCal_NET(ItemMrp, 0, ItemQty, 0, Disc, taxplan, 0, 0, 0, 0, 0, 0, 0, "")
                    TaxTotal = TaxTotal + TaxAmt
                    GrossTot = GrossTot + d9
                    Gross = Gross + ItemGross
                    ' Net line amount is gross less discount plus tax, e.g. 200 − 29 + 10 = 181.
                    ' The net rate divides it by quantity, 181 / 2 = 90.5.
                    SubNetTot = (ItemGross - d9) + TaxAmt
                    ItemRate = SubNetTot / ItemQty

                    ' Numbers are written into the SQL with ToString, so their text follows the
                    ' current culture. Only batch, tax plan and qtyType are bound as parameters,
                    ' in that order.
                    s = "INSERT INTO ORDERINDETAIL (SNO,PNO1,BATCHNO,QUANTITY,RATE,NETRATE,NETAMOUNT,TAXPER,TAX,AMOUNT,PRODUCTPOS,discountper,discount,ActualRate,qtyType,Discount1,Discount2,Discount3,Discount4,Discount1Amt,Discount2Amt,Discount3Amt,Discount4Amt)" & _
                    " VALUES(" & nOrderNo.ToString & "," & pno1 & ",?," & ItemQty.ToString & "," & ItemMrp.ToString & "," & ItemRate.ToString & "," & SubNetTot.ToString & ",?," & TaxAmt.ToString & "," & ItemGross & "," & sno & "," & Disc & "," & d9 & "," & itemActualMRP & ",?," & d1 & "," & d2 & "," & d3 & "," & d4 & "," & d5 & "," & d6 & "," & d7 & "," & d8 & ")"
                    Using cm As New OleDb.OleDbCommand
                        cm.Connection = cn
                        cm.CommandText = s
                        cm.CommandType = CommandType.Text
                        cm.Parameters.AddWithValue("@batchno", If(BatchNo, ""))
                        cm.Parameters.AddWithValue("@taxper", If(taxplan, ""))
                        cm.Parameters.AddWithValue("@qtytype", If(qtyType, ""))
                        cm.ExecuteNonQuery()
                    End Using
                Next

                ' Header data comes from the first OnlineOrder row with this id. A header row is
                ' expected whenever lines were found.
                Dim rowOrder() As DataRow = dsOnlineOrders.Tables("OnlineOrder").Select("custordid='" & CustomerID & "'")
                ' Order total is undiscounted gross minus all line discounts plus all line tax,
                ' e.g. 200 − 29 + 10 = 181.
                Dim OrderTotal As Double = Gross - GrossTot + TaxTotal
                Dim AdjAmount As Double = 0
                Dim SalePerson As Object = ""
                Dim field As Object = ""
                Dim LoginPartyCode As String
                ' A blank or null LoginPartyCode is treated as 0, so the query below still gets a
                ' number.
                If IsDBNull(rowOrder(0).Item("LoginPartyCode")) OrElse rowOrder(0).Item("LoginPartyCode").ToString = "" Then
                    LoginPartyCode = "0"
                Else
                    LoginPartyCode = rowOrder(0).Item("LoginPartyCode").ToString
                End If
                ' Counts parties with this code and account type 30. Any match, or SourceOfOrder
                ' 2, adds salespersonno to the insert.
                Dim CCount As Integer = pmsFillDataTable("select accounttype from party where pcode=" & Val(LoginPartyCode) & " and accounttype =30", ConnectionString).Rows.Count
                ' field and SalePerson each start empty and gain a leading comma together, which
                ' keeps the column list and the value list aligned.
                If rowOrder(0).Item("SourceOfOrder") = 2 Or CCount > 0 Then
                    field = ",salespersonno"
                    SalePerson = "," & Val(rowOrder(0).Item("LoginPartyCode").ToString)
                End If
                Dim narr As String = ""
                ' The narration depends on SourceOfOrder: 20 and 30 each get their own text, and
                ' any other value gets the PMS APP text.
                If rowOrder(0).Item("SourceOfOrder") = 20 Then
                    narr = "ORDER FROM ECOM"
                ElseIf rowOrder(0).Item("SourceOfOrder") = 30 Then
                    narr = "ORDER FROM Weltetor"
                Else
                    narr = "ORDER FROM PMS APP"
                End If

                ' CInt rounds to the nearest integer, sending halves to the even number, and
                ' AdjAmount holds the size of the change, always positive. For example, 181.4
                ' gives 181 and 0.4, 181.6 gives 182 and 0.4, and 180.5 gives 180 and 0.5.
                Dim currTot As Integer = CInt(OrderTotal)
                If currTot > OrderTotal Then
                    AdjAmount = currTot - OrderTotal
                ElseIf currTot < OrderTotal Then
                    AdjAmount = OrderTotal - currTot
                End If

                Dim DiscPer As Double
                If GrossTot > 0 Then
                    DiscPer = Format((GrossTot * 100) / Gross, "########0.00")
                End If
                ' srl advances only here, so it counts orders that produced a header row.
                srl = srl + 1
                ' As written, TOTAL gets the undiscounted Gross, GROSS the rounded total,
                ' PRODWISETAX the tax sum, ROUNDEDOFF the adjustment and prodwisediscount the
                ' discount sum. PCODE gets the resolved party code, and REFNO is bound to the web
                ' order id.
                s = "INSERT INTO ORDERIN (SNO,[DATE],PCODE,CALCULATIONON,NOOFITEM,TOTAL,GROSS,NARRATION,REFNO,PRODWISETAX,ROUNDEDOFF," _
                & " prodwisediscount" & field & ") VALUES(" & nOrderNo.ToString & ",#" & Format(OrderDate, "MM/dd/yyyy") & "#," & NoOfItems.ToString & ",'SaleRate'," & cnt.ToString & "," _
                & "" & Gross & "," & currTot & ",'" & narr & "',?," & TaxTotal.ToString & "," & AdjAmount & "," & GrossTot & "" & SalePerson & ")"
                Using cm As New OleDb.OleDbCommand
                    cm.Connection = cn
                    cm.CommandText = s
                    cm.CommandType = CommandType.Text
                    cm.Parameters.AddWithValue("@refno", ro.Cells(1).Value.ToString)
                    cm.ExecuteNonQuery()
                End Using
            End If
            ' Progress updates after every checked row, including rows with no lines, but it shows
            ' srl.
            pBar.Value = srl
            lblProg.Text = srl.ToString & "/" & TotalChk.ToString
            pBar.Refresh()
            lblProg.Refresh()
            Dim sres As String = ""
            ' Marks the web order as downloaded, tagged with this computer's name, whether or not
            ' a local order was written. The reply string is not checked.
            sres = ws.UpdateDownloadStatusEcomOrder(RegistrationNo, ro.Cells(1).Value.ToString, My.Computer.Name)
        Next
        pBar.Visible = False
        lblProg.Visible = False
        MsgBox("Total " & srl.ToString & " Order Generated Successfully!" & vbNewLine & "Please Check You Sale Order.", MsgBoxStyle.Information, "Order Download")
        ' The grid is emptied after the run, so a further download needs a fresh search.
        dg.DataSource = Nothing
        dg.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Combines up to four cascaded discount percentages into one equivalent percentage. It applies
    ''' them to a base of 100, so the total taken off 100 is the percentage. The saleplan row named
    ''' sPlan decides, level by level, whether a discount applies to the full 100 or to what earlier
    ''' levels left. With no plan row, every level applies to the remainder.
    ''' </summary>
    Public Function dmCalculateMultiDiscountBasedOnPlan(ByRef sPlan As String, ByRef Dis1 As Double, ByRef dis2 As Double, ByRef dis3 As Double, ByRef dis4 As Double) As Double
        ' Any failing statement, such as a database error, is skipped, and the result can then
        ' stay at its default of 0.
        On Error Resume Next
        Dim expDis As Double
        Dim ExpTot1, ExpTot2, ExpTot3, ExpTot4 As Double
        Dim ExpGrandTot As Double
        Dim sq As String
        ' The plan name is bound as a parameter, so quotes in it need no escaping.
        sq = "select disc1,disc2,disc3,disc4 from saleplan where [name] = ?"

        Dim cnt As Integer = 0

        Dim DisAmt1, DisAmt2, DisAmt3, DisAmt4 As Double
        Dim disc1, disc2, disc3 As Object
        Dim disc4 As Integer
        Dim dtPlanDiscount As New DataTable
        Dim daPlanDiscount As New OleDbDataAdapter(sq, ConnectionString)
        daPlanDiscount.SelectCommand.Parameters.AddWithValue("@name", If(sPlan, ""))
        daPlanDiscount.Fill(dtPlanDiscount)
        daPlanDiscount.Dispose()
        cnt = dtPlanDiscount.Rows.Count

        ' With no plan row the discounts cascade plainly, e.g. 10 then 5 gives 10 + 5% of 90 =
        ' 14.5.
        If cnt = 0 Then
            Dim PlanTot As Double = 100
            Dim GrandTot As Double = 100
            If Dis1 <> 0 Then
                DisAmt1 = (Dis1 / 100) * GrandTot
            End If
            If dis2 <> 0 Then
                DisAmt2 = (dis2 / 100) * (GrandTot - DisAmt1)
            End If
            If dis3 <> 0 Then
                DisAmt3 = (dis3 / 100) * (GrandTot - (DisAmt1 + DisAmt2))
            End If
            If dis4 <> 0 Then
                DisAmt4 = (dis4 / 100) * (GrandTot - (DisAmt1 + DisAmt2 + DisAmt3))
            End If
            ' ExpGrandTot is never assigned, so it adds 0.
            expDis = DisAmt1 + DisAmt2 + DisAmt3 + DisAmt4 + ExpGrandTot
            ' Format keeps up to five decimals, and the text converts back to Double on return,
            ' e.g. 14.5 stays 14.5.
            dmCalculateMultiDiscountBasedOnPlan = Format(expDis, "########0.00###")
        Else
            If cnt > 0 Then
                disc1 = dtPlanDiscount.Rows(0).Item("disc1")
                disc2 = dtPlanDiscount.Rows(0).Item("disc2")
                disc3 = dtPlanDiscount.Rows(0).Item("disc3")
                disc4 = dtPlanDiscount.Rows(0).Item("disc4")
            End If
            ' If a plan row exists but none of its four settings is above zero, nothing is
            ' assigned and the function returns 0. disc1 is only tested here.
            If disc1 > 0 Or disc2 > 0 Or disc3 > 0 Or disc4 > 0 Then
                Dim PlanTot As Double = 100
                Dim GrandTot As Double
                GrandTot = 100
                ' Level one always applies to the full 100.
                If Dis1 <> 0 Then
                    DisAmt1 = (Dis1 / 100) * GrandTot
                End If
                If dis2 <> 0 Then
                    ' disc2 = 1 applies level two to the full base, so 10 and 5 give 15 instead of
                    ' 14.5. Any other value applies it after level one.
                    If disc2 = 1 Then
                        DisAmt2 = (dis2 / 100) * GrandTot
                    Else
                        DisAmt2 = (dis2 / 100) * (GrandTot - DisAmt1)
                    End If
                End If
                ' disc3 = 1 uses the full base, 2 the amount left after levels one and two, and
                ' any other value the amount left after level one only.
                If dis3 <> 0 Then
                    If disc3 = 1 Then
                        DisAmt3 = (dis3 / 100) * GrandTot
                    ElseIf disc3 = 2 Then
                        DisAmt3 = (dis3 / 100) * (GrandTot - (DisAmt1 + DisAmt2))
                    Else
                        DisAmt3 = (dis3 / 100) * (GrandTot - DisAmt1)
                    End If
                End If
                ' disc4 = 1 uses the full base, 3 the amount after level one and 4 the amount
                ' after level two only. A value of 2, or any unlisted value, uses the amount after
                ' levels one to three. For example, 10, 0, 0, 5 with disc4 = 4 gives 10 + 5 = 15.
                If dis4 <> 0 Then
                    If disc4 = 1 Then
                        DisAmt4 = (dis4 / 100) * GrandTot
                    ElseIf disc4 = 2 Then
                        DisAmt4 = (dis4 / 100) * (GrandTot - (DisAmt1 + DisAmt2 + DisAmt3))
                    ElseIf disc4 = 3 Then
                        DisAmt4 = (dis4 / 100) * (GrandTot - DisAmt1)
                    ElseIf disc4 = 4 Then
                        DisAmt4 = (dis4 / 100) * (GrandTot - DisAmt2)
                    Else
                        DisAmt4 = (dis4 / 100) * (GrandTot - (DisAmt1 + DisAmt2 + DisAmt3))
                    End If
                End If
                expDis = DisAmt1 + DisAmt2 + DisAmt3 + DisAmt4
                dmCalculateMultiDiscountBasedOnPlan = Format(expDis, "########0.00###")
            End If
        End If
    End Function

    ''' <summary>
    ''' Same flow as btnDownload_Click with a simpler model. The party is always looked up by name
    ''' alone, taken from cell 11. Lines carry no discounts, the tax plan always comes from the
    ''' product table, and the narration is fixed.
    ''' </summary>
    Private Sub btnDownload_Click_0030521(sender As System.Object, e As System.EventArgs)
        Dim TotalChk As Integer = 0
        For Each ro As DataGridViewRow In dg.Rows
            If ro.Cells(0).Value = False Then
                Continue For
            End If
            TotalChk = TotalChk + 1
        Next
        If TotalChk = 0 Then
            MsgBox("Please Select Atleast One Order To Download!", MsgBoxStyle.Information, "Invalid Download")
            Exit Sub
        End If
        Dim Gross As Double = 0
        Dim nOrderNo As Long = 0
        pBar.Visible = True
        lblProg.Visible = True
        lblProg.Text = "0/0"
        pBar.Minimum = 0
        pBar.Maximum = TotalChk
        pBar.Value = 0
        Dim ws As New pmsservice.pmsWebService
        Dim aUrl As String
        Dim ServUrl As String
        ServUrl = ""
        Dim s As String = ""
        aUrl = ws.asReturnValues(RegistrationNo, 1, 3)
        ServUrl = aUrl & "/pmswebservice.asmx"
        ws.Url = ServUrl
        Dim dt As New DataTable
        Dim cn As New OleDb.OleDbConnection
        cn.ConnectionString = ConnectionString
        cn.Open()
        Dim dtProduct As New DataTable
        dtProduct = pmsFillDataTable("Select pno1, saletax from product", ConnectionString)
        Dim cnt As Integer = 0
        Dim srl As Integer = 0
        For Each ro As DataGridViewRow In dg.Rows
            If ro.Cells(0).Value = False Then
                Continue For
            End If
            Dim OrderDate As DateTime
            Dim PartyName As String
            Dim NoOfItems As Long

            OrderDate = Convert.ToDateTime(ro.Cells(2).Value)
            If Not IsDBNull(ro.Cells(11).Value) Then
                PartyName = CType(ro.Cells(11).Value, String)
            End If
            Dim Add1, Phone, Email, City, State, PinCode As String
            If Not IsDBNull(ro.Cells(6).Value) Then
                Add1 = CType(ro.Cells(6).Value, String)
            End If
            If Not IsDBNull(ro.Cells(7).Value) Then
                Phone = CType(ro.Cells(7).Value, String)
            End If
            If Not IsDBNull(ro.Cells(8).Value) Then
                Email = CType(ro.Cells(8).Value, String)
            End If
            If Not IsDBNull(ro.Cells(10).Value) Then
                State = CType(ro.Cells(10).Value, String)
            End If
            If Not IsDBNull(ro.Cells(9).Value) Then
                City = CType(ro.Cells(9).Value, String)
            End If
            Dim PCode As Object = False
            ' Every order goes through the name lookup. A match reuses its pcode; otherwise max+1
            ' is taken and a new party is inserted.
            s = "Select * from Party where pname =?"
            dt = New DataTable
            Using da As New OleDbDataAdapter(s, cn)
                da.SelectCommand.Parameters.AddWithValue("@pname", If(PartyName, ""))
                da.Fill(dt)
            End Using
            If dt.Rows.Count > 0 Then
                NoOfItems = Convert.ToInt32(dt.Rows(0).Item("pcode"))
            End If
            If NoOfItems = 0 Then
                s = "Select max(pcode)+1 as tot from Party"
                dt = New DataTable
                Using da As New OleDbDataAdapter(s, cn)
                    da.Fill(dt)
                End Using
                If dt.Rows.Count > 0 Then
                    NoOfItems = Convert.ToInt32(dt.Rows(0).Item("tot"))
                End If
            Else
                PCode = True
            End If
            If NoOfItems = 0 Then
                NoOfItems = 1
            End If

            If PCode = False Then
                s = "INSERT INTO PARTY (PCODE, PNAME,ADDRESS1,[state],city, EMAIL,ACCOUNTTYPE,[CDATE],PHONE1,PINCODE,PREFBY)" & _
                "VALUES(" & NoOfItems.ToString & ",?,?,?,?,?,1,#" & Format(Now.Date, "MM/dd/yyyy") & "#,?,?,'ECOMMERCE PARTY')"
                Using cm As New OleDb.OleDbCommand
                    cm.Connection = cn
                    cm.CommandText = s
                    cm.CommandType = CommandType.Text
                    cm.Parameters.AddWithValue("@pname", If(PartyName, ""))
                    cm.Parameters.AddWithValue("@address1", If(Add1, ""))
                    cm.Parameters.AddWithValue("@state", If(State, ""))
                    cm.Parameters.AddWithValue("@city", If(City, ""))
                    cm.Parameters.AddWithValue("@email", If(Email, ""))
                    cm.Parameters.AddWithValue("@phone1", If(Phone, ""))
                    cm.Parameters.AddWithValue("@pincode", If(PinCode, ""))
                    cm.ExecuteNonQuery()
                End Using
            End If

            Dim CustomerID As String = ro.Cells(1).Value.ToString

            Dim rowDetail() As DataRow = dsOnlineOrders.Tables("OnlineOrderDetail").Select("custordid='" & CustomerID & "'")
            nOrderNo = 0
            Gross = 0
            If rowDetail.Length > 0 Then
                Dim TaxTotal As Double = 0
                cnt = 0
                dt = New DataTable
                ' The order number is taken as in btnDownload_Click, but without the two-second
                ' pause first.
                dt = pmsFillDataTable("Select max(sno) as tot from orderin", ConnectionString)
                If dt.Rows.Count > 0 Then
                    If Not IsDBNull(dt.Rows(0).Item("tot")) Then
                        nOrderNo = Convert.ToInt32(dt.Rows(0).Item("tot")) + 1
                    End If
                End If
                If nOrderNo = 0 Then
                    nOrderNo = 1
                End If
                Dim sno As Integer = 0
                Dim SubNetTot As Double
                For Each r As DataRow In rowDetail
                    Dim TaxAmt As Double = 0
                    Dim taxplan As String = ""
                    Dim ItemMrp As Double = 0
                    Dim ItemQty As Double = 0
                    Dim ItemGross As Double = 0
                    Dim BatchNo As String = ""
                    Dim pno1 As Long = 0

                    cnt = cnt + 1
                    sno = sno + 1
                    pno1 = Convert.ToInt32(r.Item("pno1"))

                    If Not IsDBNull(r.Item("SaleRate")) Then
                        ItemMrp = Convert.ToDouble(r.Item("SaleRate"))
                    End If
                    ItemQty = Convert.ToDouble(r.Item("qty"))
                    ItemGross = ItemQty * ItemMrp
                    Gross = Gross + ItemGross
                    BatchNo = r.Item("BatchNo").ToString
                    ' The tax plan is always the product's SALETAX, and any plan on the line is
                    ' ignored.
                    taxplan = FindTaxPlan(dtProduct, pno1)
                    ' Ten arguments are passed, so the optional ones take their defaults, and the
                    ' discount is 0.
                    TaxAmt = TaxCal_NET(ItemMrp, 0, ItemQty, 0, 0, taxplan, 0, 0, 0, 0)
                    TaxTotal = TaxTotal + TaxAmt

                    ' Net line amount is gross plus tax with no discount, e.g. 2 × 100 + 10 = 210,
                    ' which gives a net rate of 105.
                    SubNetTot = (ItemQty * ItemMrp) + TaxAmt

                    ' Columns for discounts, actual rate and qtyType are left out, so they take
                    ' whatever the table supplies for omitted columns.
                    s = "INSERT INTO ORDERINDETAIL (SNO,PNO1,BATCHNO,QUANTITY,RATE,NETRATE,NETAMOUNT,TAXPER,TAX,AMOUNT,PRODUCTPOS) VALUES(" & nOrderNo.ToString & "," & pno1 & ",?," & ItemQty.ToString & "," & ItemMrp.ToString & "," & (SubNetTot / ItemQty).ToString & "," & SubNetTot.ToString & ",?," & TaxAmt.ToString & "," & ItemGross & "," & sno & ")"
                    Using cm As New OleDb.OleDbCommand
                        cm.Connection = cn
                        cm.CommandText = s
                        cm.CommandType = CommandType.Text
                        cm.Parameters.AddWithValue("@batchno", If(BatchNo, ""))
                        cm.Parameters.AddWithValue("@taxper", If(taxplan, ""))
                        cm.ExecuteNonQuery()
                    End Using
                Next

                ' Order total is gross plus tax, and its rounding and adjustment work as in
                ' btnDownload_Click.
                Dim OrderTotal As Double = Gross + TaxTotal
                Dim AdjAmount As Double = 0
                Dim currTot As Integer = CInt(OrderTotal)
                If currTot > OrderTotal Then
                    AdjAmount = currTot - OrderTotal
                ElseIf currTot < OrderTotal Then
                    AdjAmount = OrderTotal - currTot
                End If
                srl = srl + 1
                s = "INSERT INTO ORDERIN (SNO,[DATE],PCODE,CALCULATIONON,NOOFITEM,TOTAL,GROSS,NARRATION,REFNO,PRODWISETAX,ROUNDEDOFF) VALUES(" & nOrderNo & ",#" & Format(OrderDate, "MM/dd/yyyy") & "#," & NoOfItems.ToString & ",'SaleRate'," & cnt.ToString & "," & Gross & "," & currTot & ",'ORDER FROM ECOMMERCE WEB SITE',?," & TaxTotal.ToString & "," & AdjAmount & ")"
                Using cm As New OleDb.OleDbCommand
                    cm.Connection = cn
                    cm.CommandText = s
                    cm.CommandType = CommandType.Text
                    cm.Parameters.AddWithValue("@refno", ro.Cells(1).Value.ToString)
                    cm.ExecuteNonQuery()
                End Using

            End If
            pBar.Value = srl
            lblProg.Text = srl.ToString & "/" & TotalChk.ToString
            pBar.Refresh()
            lblProg.Refresh()
            Dim sres As String = ""
            sres = ws.UpdateDownloadStatusEcomOrder(RegistrationNo, ro.Cells(1).Value.ToString, My.Computer.Name)
        Next
        pBar.Visible = False
        lblProg.Visible = False
        MsgBox("Total " & srl.ToString & " Order Generated Successfully!" & vbNewLine & "Please Check You Sale Order.", MsgBoxStyle.Information, "Order Download")
        dg.DataSource = Nothing
        dg.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Returns the SaleTax text of the first product row whose pno1 matches, or an empty string if
    ''' none does. The filter is set on the table's DefaultView and left in place, e.g. product 42
    ''' leaves the view filtered to pno1=42 until the next lookup.
    ''' </summary>
    Public Function FindTaxPlan(ByVal dtProduct As DataTable, ByVal ProductCode As Long) As String
        Dim dataView As DataView = dtProduct.DefaultView
        dataView.RowFilter = "pno1=" & ProductCode.ToString
        Dim dtTaxPlan As New DataTable
        dtTaxPlan = dataView.ToTable
        If dtTaxPlan.Rows.Count > 0 Then
            Return dtTaxPlan.Rows(0)("SaleTax").ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Computes the tax on one line from a named tax plan whose rows are components, applied in
    ''' orderby order. Each component can build on running amounts left by earlier ones. The result
    ''' is the sum of component taxes, each rounded to two decimals, or, when acname is above zero,
    ''' only the tax of components on that account. TaxDetails receives a breakdown, but callers
    ''' here pass a literal, so it is discarded.
    ''' </summary>
    Public Function TaxCal_NET(ByVal Rate1 As Double, ByVal Mrp1 As Double, ByVal Qty1 As Double, ByVal Free1 As Double, ByVal Dis1 As Single, ByVal TaxPlan1 As String, ByVal Addl As Double, ByVal acname As Integer, ByVal ddd As Double, ByVal RsDis As Double, Optional ByVal Actualrate As Double = 0, Optional ByVal KotAmt As Double = 0, Optional ByVal jkonamt As Double = 0, Optional ByRef TaxDetails As String = "", Optional ByVal allowReeTaxCalOn As Boolean = False) 'ddd ==> rate After Discount
        ' Any failing statement is skipped and execution carries on, so bad plan data yields
        ' partial results instead of an error.
        On Error Resume Next
        Dim ActrateAfter, ActrateBefore, RateAfter, RateBefore As Double
        Dim result, Qty2, Rate2, BasicAmt, Amount As Double
        Dim TaxLoop, e As Integer
        Dim DisAmt As Double
        Dim StrFill As String
        Dim dtTaxPlan As DataTable
        Dim DrTaxplan() As DataRow
        Dim dvTaxPlan As DataView
        Dim ArrayTaxAmount As New ArrayList
        Dim taxonamt As Double 'Tax On Amount
        Dim ReeTaxcalOnAmnt As Double
        Dim Ree, qty3 As Double
        Dim acnameTaxAmnt As Double
        Dim FreeTaxCalOn As Double
        Dim ExsTaxAmnt As Double, AfterChangeTaxableAMnt As Double
        Dim CstTaxOnQty As Double
        Dim TaxPer As Double
        Dim TaxInAmt As Double
        Dim TaxAbleAmnt As Double
        Dim ReeTaxCalOn As Double

        Dim AfterChangeTaxableAMnt1 As Double
        Dim AfterChangeTaxableAMnt2 As Double
        Dim FreeTaxCalOn2 As Double
        Dim FreeTaxableAMnt As Double
        ExsTaxAmnt = 0
        acnameTaxAmnt = 0
        ReeTaxcalOnAmnt = 0
        ' dtTaxPlan is a local that starts as Nothing, so the taxplan table is loaded from the
        ' database on every call.
        If dtTaxPlan Is Nothing Then
            dtTaxPlan.Clear()
            dtTaxPlan = New DataTable
            dtTaxPlan.TableName = "pmsTaxPlan"
            dtTaxPlan = pmsFillDataTable("select * from taxplan", ConnectionString)
        End If
        If dtTaxPlan.Rows.Count = 0 Then
            dtTaxPlan.Clear()
            dtTaxPlan = New DataTable
            dtTaxPlan.TableName = "pmsTaxPlan"
            dtTaxPlan = pmsFillDataTable("select * from taxplan", ConnectionString)
        End If
        Dim dv As New DataTable
        ' Selects the plan's components sorted by orderby, with the name trimmed. A plan with no
        ' rows leaves the loop below empty, and the function returns 0.
        DrTaxplan = dtTaxPlan.Select("taxname='" & TaxPlan1.Trim & "'", "orderby")
        ' When the plan is not found, the table is loaded and searched a second time.
        If DrTaxplan.Length = 0 Then
            dtTaxPlan.Clear()
            dtTaxPlan = New DataTable
            dtTaxPlan.TableName = "pmsTaxPlan"
            dtTaxPlan = pmsFillDataTable("select * from taxplan", ConnectionString)
            DrTaxplan = dtTaxPlan.Select("taxname='" & TaxPlan1.Trim & "'", "orderby")
        End If
        If DrTaxplan.Length < 0 Then
            TaxCal_NET = Nothing
            Exit Function
        End If

        ' With an account filter, a plan that has no component on that account returns Nothing
        ' straight away.
        If acname > 0 Then
            Dim rAcn As Double
            rAcn = 0
            If DrTaxplan.Length > 0 Then
                For e = 0 To DrTaxplan.Length - 1
                    If DrTaxplan(e).Item("account") = acname Then
                        rAcn = rAcn + 1
                    End If
                Next
            End If
            If rAcn = 0 Then
                TaxCal_NET = Nothing
                Exit Function
            End If
        End If

        ' When an actual rate is given and any component has schemewisetaxplan above zero, that
        ' rate replaces Rate1 as the taxable rate.
        If Actualrate > 0 Then
            Dim IsScheme As Boolean = False
            If DrTaxplan.Length > 0 Then
                For e = 0 To DrTaxplan.Length - 1
                    If DrTaxplan(e).Item("schemewisetaxplan") > 0 Then
                        IsScheme = True
                        Exit For
                    End If
                Next
            End If
            If IsScheme = True Then
                Rate1 = Actualrate
            End If
        End If
        ArrayTaxAmount.Clear()
        BasicAmt = 0
        FreeTaxableAMnt = 0
        Dim ReeTaxPer As Double = 0
        ' ExsTaxAmnt, acnameTaxAmnt and ReeTaxcalOnAmnt carry over from one component to the next,
        ' which is how later components build on earlier ones. FreeTaxableAMnt is reset for each
        ' component.
        For TaxLoop = 0 To DrTaxplan.Length - 1
            FreeTaxableAMnt = 0
            ' taxonrate picks basis 1, 2 or 3 below, and a non-zero taxonfree adds Free1 to the
            ' quantity. A non-zero TaxInQty switches to a per-unit amount, and LessPerOnAmt cuts
            ' the taxable amount by that percentage. taxsur, afterbefore and calculateon pick the
            ' base branches further down.
            TaxInAmt = DrTaxplan(TaxLoop).Item("TaxInQty")
            FreeTaxCalOn2 = DrTaxplan(TaxLoop).Item("taxsur")
            AfterChangeTaxableAMnt2 = DrTaxplan(TaxLoop).Item("afterbefore")
            TaxPer = DrTaxplan(TaxLoop).Item("taxonrate")
            FreeTaxCalOn = DrTaxplan(TaxLoop).Item("taxonfree")
            ReeTaxCalOn = DrTaxplan(TaxLoop).Item("calculateon")
            ReeTaxPer = DrTaxplan(TaxLoop).Item("LessPerOnAmt")


            ' Basis 1 taxes Rate1 per unit and seeds ExsTaxAmnt with the discount. That is ddd
            ' when given, otherwise Dis1 percent of the taxable amount rounded to two decimals,
            ' plus RsDis. For example, 100 × 2 at 10% gives 200 and 20.
            If TaxPer = 1 Then 'Percentage 
                If FreeTaxCalOn = 0 Then
                    AfterChangeTaxableAMnt = Rate1 * Qty1
                    TaxAbleAmnt = Rate1 * Qty1
                Else
                    AfterChangeTaxableAMnt = Rate1 * (Qty1 + Free1)
                    TaxAbleAmnt = Rate1 * (Qty1 + Free1)
                End If
                If ddd > 0 Then
                    ExsTaxAmnt = (ddd)   'Rate After Discount
                Else
                    ExsTaxAmnt = CDbl(Format(TaxAbleAmnt * Dis1 / 100, "#########0.00"))
                End If
                If RsDis > 0 Then
                    ExsTaxAmnt = ExsTaxAmnt + RsDis
                End If
            ElseIf TaxPer = 2 Then 'mARK uP On mRP
                ' Basis 2 uses Mrp1 per unit and starts with no discount; the callers here pass
                ' Mrp1 as 0.
                If FreeTaxCalOn = 0 Then
                    AfterChangeTaxableAMnt = Mrp1 * Qty1
                Else
                    AfterChangeTaxableAMnt = Mrp1 * (Qty1 + Free1)
                End If
                ExsTaxAmnt = 0
            ElseIf TaxPer = 3 Then 'Markup in Percentage
                ' Basis 3 first takes this component's percentage out of Mrp1, e.g. Mrp1 105 at 5%
                ' gives 100 per unit.
                If FreeTaxCalOn = 0 Then
                    AfterChangeTaxableAMnt = Mrp1 * 100 / (100 + Val(DrTaxplan(TaxLoop).Item("percent"))) * Qty1
                Else
                    AfterChangeTaxableAMnt = Mrp1 * 100 / (100 + Val(DrTaxplan(TaxLoop).Item("percent"))) * (Qty1 + Free1)
                End If
                ExsTaxAmnt = 0
            End If


            ' calculateon 2 keeps the amount. calculateon 3 with afterbefore 1 adds the amount
            ' carried from the previous component, and with afterbefore 2 replaces the amount with
            ' it. Otherwise FreeTaxableAMnt, still zero here, is added, which leaves the amount
            ' unchanged.
            If ReeTaxCalOn = 2 Then 'Rate After Discount 
                AfterChangeTaxableAMnt = AfterChangeTaxableAMnt
            ElseIf ReeTaxCalOn = 3 And AfterChangeTaxableAMnt2 = 1 Then
                AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + ReeTaxcalOnAmnt
            ElseIf ReeTaxCalOn = 3 And AfterChangeTaxableAMnt2 = 2 Then
                AfterChangeTaxableAMnt = ReeTaxcalOnAmnt
            Else
                AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + FreeTaxableAMnt
            End If
            ' For example, 200 with LessPerOnAmt 10 becomes 180.
            If ReeTaxPer <> 0 Then
                AfterChangeTaxableAMnt = AfterChangeTaxableAMnt - (AfterChangeTaxableAMnt * ReeTaxPer / 100)
            End If
            ' For basis 1, Addl is an extra amount per unit, e.g. 3 on quantity 2 adds 6.
            If TaxPer = 1 Then
                If Addl <> 0 Then
                    AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + (Addl * Qty1)
                End If
            End If
            ActrateAfter = 0
            RateAfter = 0
            Dim RateAftercopy As Double
            RateAftercopy = AfterChangeTaxableAMnt
            RateBefore = RateAftercopy
            ' taxsur 2 bases the component on an earlier figure instead of the taxable amount.
            ' That is BasicAmt when calculateon is 2, the carried amount when it is 3, and the
            ' running ExsTaxAmnt otherwise.
            If DrTaxplan(TaxLoop).Item("taxsur") = 2 Then
                If ReeTaxCalOn = 2 Then
                    RateBefore = BasicAmt
                Else
                    If ReeTaxCalOn = 3 Then
                        RateBefore = ReeTaxcalOnAmnt
                    Else
                        RateBefore = ExsTaxAmnt
                    End If
                End If
            End If
            ' afterbefore 1 applies the percentage to the base less ExsTaxAmnt, so the discount
            ' and earlier taxes are kept out of the base.
            If DrTaxplan(TaxLoop).Item("afterbefore") = 1 Then
                ' taxsur 3 here moves an amount out of the taxable value into FreeTaxableAMnt and
                ' ActrateAfter. It adds nothing to ArrayTaxAmount, so it does not count in the
                ' returned tax.
                If DrTaxplan(TaxLoop).Item("taxsur") = 3 Then
                    ActrateAfter = ActrateAfter + ((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100)
                    FreeTaxableAMnt = FreeTaxableAMnt + ((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100)
                    AfterChangeTaxableAMnt = AfterChangeTaxableAMnt - (((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100))
                Else
                    If Val(TaxInAmt) = 0 Then
                        ExsTaxAmnt = ExsTaxAmnt + ActrateAfter
                        ' ExsTaxAmnt is raised first, and acnameTaxAmnt, result and the carried
                        ' amount are then computed from the raised value.
                        ExsTaxAmnt = ExsTaxAmnt + ((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100)

                        acnameTaxAmnt = acnameTaxAmnt + Val(Format(((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100), "########0.000000"))

                        result = (RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100
                        ArrayTaxAmount.Add(result)
                        ReeTaxcalOnAmnt = RateBefore - ExsTaxAmnt
                        AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + (((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100))
                    Else
                        ' A non-zero TaxInQty makes the tax a fixed amount per unit, e.g. quantity
                        ' 2 at 1.5 gives 3.
                        ExsTaxAmnt = ExsTaxAmnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                        acnameTaxAmnt = acnameTaxAmnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                        result = Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY")
                        ArrayTaxAmount.Add(result)
                        AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                    End If
                End If
            Else
                ' taxsur 3 without afterbefore 1 counts the amount in ArrayTaxAmount but subtracts
                ' it from the taxable value. ExsTaxAmnt is raised before result is computed.
                If DrTaxplan(TaxLoop).Item("taxsur") = 3 Then
                    ExsTaxAmnt = ExsTaxAmnt + ((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100)
                    acnameTaxAmnt = acnameTaxAmnt + ((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100)

                    result = (RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100
                    ArrayTaxAmount.Add(result)

                    ReeTaxcalOnAmnt = RateBefore - ExsTaxAmnt
                    AfterChangeTaxableAMnt = AfterChangeTaxableAMnt - (((RateBefore - ExsTaxAmnt) * DrTaxplan(TaxLoop).Item("percent") / 100))
                Else
                    If Val(TaxInAmt) = 0 Then
                        ' A plain percentage on the whole base, with no discount subtracted. For
                        ' example, base 200 at 5% gives result 10 and raises ExsTaxAmnt from 20 to
                        ' 30.
                        ExsTaxAmnt = ExsTaxAmnt + (RateBefore * DrTaxplan(TaxLoop).Item("percent") / 100)
                        acnameTaxAmnt = acnameTaxAmnt + Val(Format((RateBefore * DrTaxplan(TaxLoop).Item("percent") / 100), "########0.000000"))
                        result = RateBefore * DrTaxplan(TaxLoop).Item("percent") / 100
                        ArrayTaxAmount.Add(result)
                        ReeTaxcalOnAmnt = RateBefore
                        AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + (RateBefore * DrTaxplan(TaxLoop).Item("percent") / 100)
                    Else
                        ExsTaxAmnt = ExsTaxAmnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                        acnameTaxAmnt = acnameTaxAmnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                        result = Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY")
                        ArrayTaxAmount.Add(result)
                        AfterChangeTaxableAMnt = AfterChangeTaxableAMnt + (Qty1 * DrTaxplan(TaxLoop).Item("TAXINQTY"))
                    End If
                End If
            End If

            ' BasicAmt is captured once, from the first component where the running tax is
            ' non-zero. Later taxsur 2 components with calculateon 2 use it as their base.
            If BasicAmt = 0 Then
                BasicAmt = acnameTaxAmnt
            End If

            ' Apart from taxsur 3, the amount carried to the next component becomes the cumulative
            ' tax so far.
            If DrTaxplan(TaxLoop).Item("taxsur") <> 3 Then
                ReeTaxcalOnAmnt = acnameTaxAmnt
            End If

            'Output Tax Don On Amount
            If DrTaxplan(TaxLoop).Item("taxsur") = 1 Then
                RateAftercopy = AfterChangeTaxableAMnt
            Else
                If DrTaxplan(TaxLoop).Item("taxsur") = 3 Then
                    RateAftercopy = AfterChangeTaxableAMnt
                End If
            End If

            ' Only components on account acname add to taxonamt, and taxonamt is returned only
            ' when acname is above zero.
            If DrTaxplan(TaxLoop).Item("account") = acname Then
                taxonamt = taxonamt + result
            End If
            ' The running tax is kept to six decimals.
            acnameTaxAmnt = Val(Format(acnameTaxAmnt, "#########0.000000"))
            'all Calculation For newReeTaxCalculation
            Dim tmpRate1 As Double = 0
            Dim tmpbasicAmt As Double = 0
            Dim tmReeTaxcalOnAmnt As Double = 0
            Dim tmpExsTaxAmnt As Double = 0
            ' These figures feed only the TaxDetails text, never the returned tax.
            If allowReeTaxCalOn = True Then
                If TaxPer = 1 Then
                    If FreeTaxCalOn = 0 Then
                        tmpRate1 = Rate1 * Qty1
                    Else
                        tmpRate1 = Rate1 * Qty1
                        tmReeTaxcalOnAmnt = Rate1 * Free1
                    End If
                ElseIf TaxPer = 2 Then 'mARK uP On mRP
                    If FreeTaxCalOn = 0 Then
                        tmpRate1 = Rate1 * Qty1
                    Else
                        tmpRate1 = Rate1 * Qty1
                        tmReeTaxcalOnAmnt = Mrp1 * Free1
                    End If
                ElseIf TaxPer = 3 Then 'Markup in Percentage
                    If FreeTaxCalOn = 0 Then
                        tmpRate1 = Rate1 * Qty1
                    Else
                        tmpRate1 = Rate1 * Qty1
                        tmReeTaxcalOnAmnt = Mrp1 * 100 / (100 + Val(DrTaxplan(TaxLoop).Item("percent"))) * Free1
                    End If
                End If
                ' For example, rate 100 × 2 with ExsTaxAmnt 30 gives tmpbasicAmt 170.
                tmpbasicAmt = tmpRate1 - ExsTaxAmnt
                tmpExsTaxAmnt = (tmReeTaxcalOnAmnt * DrTaxplan(TaxLoop).Item("percent")) / 100
            Else
                tmpRate1 = Rate1 * Qty1
                tmpbasicAmt = tmpRate1 - ExsTaxAmnt
                tmpExsTaxAmnt = 0
            End If
            ' Each component adds nine fields separated by semicolons: plan name, account,
            ' percent, running ExsTaxAmnt, result, tmpRate1, tmpbasicAmt, tmpExsTaxAmnt, and
            ' tmpExsTaxAmnt times percent. Components are joined by |PMS|.
            If StrFill = "" Then
                StrFill = TaxPlan1 & ";" & DrTaxplan(TaxLoop).Item("account").ToString & ";" & DrTaxplan(TaxLoop).Item("percent").ToString & ";" & Format(ExsTaxAmnt, "########0.00") & ";" & Format(result, "########0.00") & ";" & Format(tmpRate1, "########0.00") & ";" & Format(tmpbasicAmt, "########0.00") & ";" & Format(tmpExsTaxAmnt, "########0.00") & ";" & Format((tmpExsTaxAmnt * DrTaxplan(TaxLoop).Item("percent") / 100), "########0.00")
            Else
                StrFill = StrFill & "|PMS|" & TaxPlan1 & ";" & DrTaxplan(TaxLoop).Item("account").ToString & ";" & DrTaxplan(TaxLoop).Item("percent").ToString & ";" & Format(ExsTaxAmnt, "########0.00") & ";" & Format(result, "########0.00") & ";" & Format(tmpRate1, "########0.00") & ";" & Format(tmpbasicAmt, "########0.00") & ";" & Format(tmpExsTaxAmnt, "########0.00") & ";" & Format((tmpExsTaxAmnt * DrTaxplan(TaxLoop).Item("percent") / 100), "########0.00")
            End If
        Next
        TaxDetails = StrFill
        Dim Grand As Double = 0.0

        Dim ReeTaxTot As Double = 0
        If acname > 0 Then
            TaxCal_NET = Val(taxonamt)
        Else
            ' Each component is rounded to two decimals before summing. For example, 8.556 and
            ' 1.236 give 8.56 + 1.24 = 9.80, whereas rounding the raw sum 9.792 would give 9.79.
            For e = 0 To ArrayTaxAmount.Count - 1
                ReeTaxTot = ReeTaxTot + Val(Format(Val(ArrayTaxAmount(e)), "########0.00"))
            Next
            TaxCal_NET = ReeTaxTot
        End If
    End Function
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets every grid row's check cell to this box's state, so ticking it selects all listed
    ''' orders for download and clearing it deselects them all.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim chkall As Boolean = CheckBox1.Checked
        For Each r As DataGridViewRow In dg.Rows
            r.Cells(0).Value = chkall
        Next
    End Sub
End Class
