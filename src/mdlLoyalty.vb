Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
Module mdlLoyalty
    ''' <summary>
    ''' Decides whether a failed open is a lock or in-use condition worth retrying. It upper-cases
    ''' the message and looks for three fixed fragments, so the match ignores case. A null exception
    ''' or a null message gives False, which makes the caller rethrow at once.
    ''' </summary>
    Private Function dmIsTransientAccessLock(ByVal ex As Exception) As Boolean
        If ex Is Nothing OrElse ex.Message Is Nothing Then Return False
        Dim msg As String = ex.Message.ToUpperInvariant()
        Return msg.Contains("PREVENTS IT FROM BEING OPENED OR LOCKED") OrElse msg.Contains("COULD NOT USE") OrElse msg.Contains("FILE ALREADY IN USE")
    End Function
    ''' <summary>
    ''' Parses numeric fields of the redeem file with the invariant culture and Float style, so
    ''' "12.5" reads the same on any machine. Float style does not allow thousands separators, so a
    ''' value such as "12,5" throws FormatException, and so does a blank field.
    ''' asInsertUpdateLoyalty lets that exception reach its caller.
    ''' </summary>
    Private Function dmParseFileNumber(ByVal s As String) As Double
        Return Double.Parse(s, NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function
    ''' <summary>
    ''' Opens a connection, making up to five attempts when the failure looks like a lock on the
    ''' database file. Any other error is rethrown on the first attempt. Every entry point in this
    ''' module opens its connections through here.
    ''' </summary>
    Private Sub dmOpenOleDbConnectionWithRetry(ByVal cn As OleDbConnection)
        Dim lastEx As Exception = Nothing
        Dim attempt As Integer = 1
        ' The loop either returns on a successful open or throws on the fifth failure, so the
        ' throw after the loop is only a fallback.
        While attempt <= 5
            Try
                ' A connection that is already open is left as it is, so calling this twice on the
                ' same connection does no harm.
                If cn.State <> ConnectionState.Open Then cn.Open()
                Return
            Catch ex As Exception
                lastEx = ex
                ' A plain Throw rethrows the caught exception with its stack intact. The attempt =
                ' 5 test makes the last failure propagate instead of sleeping once more.
                If (Not dmIsTransientAccessLock(ex)) OrElse attempt = 5 Then Throw
                ' The back-off grows linearly: 400, 800, 1200 and 1600 ms after attempts one to
                ' four. That is 4 seconds of waiting in total before the fifth failure is
                ' rethrown.
                Threading.Thread.Sleep(400 * attempt)
            End Try
            attempt += 1
        End While
        If lastEx IsNot Nothing Then Throw lastEx
    End Sub
    ''' <summary>
    ''' Works through the LoyaltyPending queue and writes earned points into LoyaltySaleDetail. The
    ''' queue and the results live on the UConstr connection (cnAir); settings, sales, parties and
    ''' card types are read through AirConStr (cnAircompRD). For each qualifying invoice line, a
    ''' product rule is tried first, then a group rule, then a company rule. Every pending row read
    ''' at the start is deleted at the end. Any error is logged and the whole process is ended.
    ''' </summary>
    Public Sub asCreateLoyalty(ByVal AirConStr As String, ByVal UConstr As String, ByVal MainConnection As String, ByVal UrFile As String, ByVal p As String)
        Dim SQL As String
        Dim cnAir As New OleDbConnection(UConstr)
        Dim cnAircompRD As New OleDbConnection(AirConStr)
        Dim cnMain As New OleDbConnection(MainConnection)
        Try
            Dim daB As New OleDbDataAdapter
            Dim FName As String = UrFile.Substring(UrFile.LastIndexOf("\") + 1)
            Dim dt, dtPentry As DataTable
            dmOpenOleDbConnectionWithRetry(cnAir)
            dtPentry = New DataTable
            dt = New DataTable
            ' Only rows with curStatus 0 are read. Rows set to 1 further down are not picked up
            ' again by a concurrent or later pass.
            SQL = "Select *  from LoyaltyPending where curStatus=0 "

            daB = New OleDbDataAdapter(SQL, cnAir)
            daB.Fill(dt)
            daB.Dispose()
            ' End stops the whole application, not just this sub, so a caller never regains
            ' control when the queue is empty.
            If dt.Rows.Count = 0 Then
                dt.Dispose()
                cnAir.Close()
                End
            End If
            ' Pending rows of invType 2 or 3 first have their existing LoyaltySaleDetail rows
            ' removed. Points written later therefore replace earlier results for that invoice
            ' instead of adding to them.
            For Each dr As DataRow In dt.Rows
                If dr("invType") = 2 Or dr("invType") = 3 Then
                    Using command As OleDbCommand = New OleDbCommand
                        command.CommandText = "Delete from LoyaltySaleDetail where invno='" & dr("invno") & "'"
                        command.Connection = cnAir
                        command.ExecuteNonQuery()
                    End Using
                End If
            Next
            Dim dv As DataView = dt.DefaultView
            ' invType 3 rows are left out of dtPentry, so those invoices only get the deletion
            ' above and no new points. They are still removed from the queue at the end, because
            ' that delete uses dt.
            dv.RowFilter = "invtype<>3"

            dtPentry = dv.ToTable()

            dmOpenOleDbConnectionWithRetry(cnAircompRD)
            dmOpenOleDbConnectionWithRetry(cnMain)
            ' Today's date is written as an Access date literal (#MM/dd/yyyy#), so only schemes
            ' active today are loaded. Each invoice's own date is checked against the same window
            ' later.
            SQL = "Select * from loyaltysetting  where (#" & Format(Now.Date, "MM/dd/yyyy") & "# between ActiveFromDate And ActiveToDate)"
            Dim dtLs As DataTable
            dtLs = New DataTable
            daB = New OleDbDataAdapter(SQL, cnAircompRD)
            daB.Fill(dtLs)
            daB.Dispose()
            ' With no active scheme the process ends here. The pending rows stay at curStatus 0,
            ' but the LoyaltySaleDetail deletions above have already been executed.
            If dtLs.Rows.Count = 0 Then
                cnAircompRD.Close()
                cnMain.Close()
                End
            End If
            Dim str_sno As String = ""
            ' Joins the scheme numbers into an unquoted IN list. For example, sno values 4 and 7
            ' give "4, 7".
            str_sno = String.Join(", ", dtLs.Rows.Cast(Of Object)().Select(Function(row) row("sno")).ToArray())
            ' Prevents an empty IN list. A single scheme row whose sno is null would join to an
            ' empty string.
            If str_sno.Length = 0 Then
                cnAircompRD.Close()
                cnMain.Close()
                End
            End If
            SQL = "Select * from LoyaltySettingGroupProdComp where sno in (" & str_sno & ")"
            Dim dtLsGpc As New DataTable
            daB = New OleDbDataAdapter(SQL, cnAircompRD)
            daB.Fill(dtLsGpc)
            daB.Dispose()

            ' Each result row pairs a scheme header with one item detail carrying a product
            ' (Pno1), group (Gno) or company (compno) key, plus its slab size, points per slab and
            ' value per point. The per-line Select calls below search this table by one of those
            ' keys together with CardTypeNo.
            SQL = "SELECT LoyaltySetting.Sno, LoyaltySetting.SDate, LoyaltySetting.ActiveFromDate, LoyaltySetting.CardTypeNo,  LoyaltySetting.SchemeName, LoyaltySetting.ApplyOn, LoyaltySetting.MinBillAmtPointGen, LoyaltySetting.AllowDiscProdPointGen,  LoyaltySetting.RedeemPointFromDate, LoyaltySetting.RedeemPointToDate, LoyaltySetting.MinBillAmtPointRedeem, LoyaltySetting.PointPercentUse,  LoyaltySetting.AllowDiscProdPointRedeem, LoyaltySetting.IncludeInInvoice, LoyaltySetting.RedeemOnSelfGroup, LoyaltySetting.RedeemOnSelfCompany,  LoyaltySettingItemDetails.Pno1, LoyaltySettingItemDetails.Gno, LoyaltySettingItemDetails.compno, LoyaltySettingItemDetails.AmountSlab,  LoyaltySettingItemDetails.PointPerSlab, LoyaltySettingItemDetails.RsValuePerPoint  FROM LoyaltySetting INNER JOIN LoyaltySettingItemDetails ON LoyaltySetting.Sno = LoyaltySettingItemDetails.sno WHERE LoyaltySetting.Sno in (" & str_sno & ")"
            Dim dtLoyalty As New DataTable
            daB = New OleDbDataAdapter(SQL, cnAircompRD)
            daB.Fill(dtLoyalty)
            daB.Dispose()
            Dim dtSale As New DataTable
            Dim str_invno As String = ""

            ' The comma-joined invoice numbers are turned into a quoted list by replacing each
            ' comma with "','". For example, S1,S2 becomes 'S1','S2' inside the IN clause.
            str_invno = String.Join(",", dtPentry.Rows.Cast(Of Object)().Select(Function(row) row("invno")).ToArray())
            Dim dtSaleHd As New DataTable
            ' Keeps only invoices whose customer is a loyalty party and whose party card and card
            ' type are unexpired on the invoice date or have no expiry date. Invoices that fail
            ' this join get no points, but their pending rows are still deleted at the end.
            SQL = "Select b.invno,b.invdate, B.GROSS, l.CardType, l.CardNo as [CardTypeNo], l.CardNoText,l.CardNoSeries,ct.LoylityAc,ct.CvalidDate  " &
                     "   from (sale b " &
                    "  inner join LoyaltyParty l on b.pcode=l.pcode)   " &
                    " inner join LoyaltyCardType ct on l.cardtype=ct.CardTypeNo  " &
                   " where  (l.CvalidDate>=b.invdate Or l.CvalidDate Is null) " &
                       " And   (ct.CValidDate>=b.invdate  Or ct.CValidDate Is null) And B.invno  in ('" & str_invno.Replace(",", "','") & "')"


            daB = New OleDbDataAdapter(SQL, cnAircompRD)
            dtSale = New DataTable
            daB.Fill(dtSaleHd)
            daB.Dispose()
            ' Marks as taken only the pending rows whose invoice passed the card join above, and
            ' only those with entryName 'SALE'.
            For Each dr As DataRow In dtSaleHd.Rows
                SQL = "update loyaltyPending set curStatus=1" &
                " where invno='" & dr("invno").ToString & "' and entryName='SALE'"
                Using command As OleDbCommand = New OleDbCommand
                    command.CommandText = SQL
                    command.Connection = cnAir
                    command.ExecuteNonQuery()
                End Using

            Next

            Dim str_invnoLS As String = ""
            ' The detail query is limited to invoices that have a valid card, so later lookups in
            ' dtSaleDt never meet other invoices.
            str_invnoLS = String.Join(",", dtSaleHd.Rows.Cast(Of Object)().Select(Function(row) row("invno")).ToArray())
            Dim dtSaleDt As New DataTable
            ' Left joins keep sale lines whose product or group is missing, with null CompanyCode
            ' and GroupCode. discount1 is read so discounted lines can be excluded when the scheme
            ' asks for it.
            SQL = "Select a.invno,b.invdate,B.gross,A.discount1, b.pcode, a.pno1,a.Amount, a.netamount As [InvoiceBillAmt],p.company As [CompanyCode],  g.gno As [GroupCode], p.GroupName, a.ProductPos " &
                   "  From ((saledetail a " &
                   " left join product  p On a.pno1=p.pno1)  " &
                    "Left Join [Group] g On p.groupname=g.groupname)  " &
                     "Left Join Sale b on a.invno=b.invno  where a.invno In ('" &
                     str_invnoLS.Replace(",", "','") & "')"

            daB = New OleDbDataAdapter(SQL, cnAircompRD)
            daB.Fill(dtSaleDt)
            daB.Dispose()
            Dim str_invno1 As String = ""
            Dim CardTypeNo As Integer = 0

            For Each drInv As DataRow In dtSaleHd.Rows
                ' CardTypeNo here is the party's CardNo under an alias. An invoice with a zero
                ' card number or a zero card type earns nothing.
                If drInv("CardTypeNo") = 0 Then Continue For
                If drInv("CardType") = 0 Then Continue For

                Dim drLs() As DataRow
                ' Finds the active scheme for the party's card type. If several match, only the
                ' first row is used for the date and minimum-bill checks.
                drLs = dtLs.Select("CardTypeNo=" & drInv("CardType").ToString, "")
                If drLs.Length = 0 Then Continue For
                ' The invoice date must fall inside the scheme's active window, with both ends
                ' included. An invoice dated exactly on ActiveToDate still passes.
                If drInv("invdate") < drLs(0)("ActiveFromDate") Or drInv("invdate") > drLs(0)("ActiveToDate") Then Continue For
                ' A zero MinBillAmtPointGen means there is no minimum. Otherwise, with a minimum
                ' of 500, a gross of 499.99 is skipped and a gross of 500 goes on.
                If drLs(0)("MinBillAmtPointGen") <> 0 Then
                    If drLs(0)("MinBillAmtPointGen") > drInv("gross") Then Continue For
                End If
                str_invno1 = ""
                str_invno1 = drInv("invno").ToString
                ' Reads the card type again from dtSaleHd by invoice number. It is the key used
                ' together with each line's product, group or company code when looking up rule
                ' rows.
                CardTypeNo = Val(dtSaleHd.Select("invno='" & str_invno1 & "'")(0)("cardtype").ToString)
                Dim drLsD() As DataRow

                ' When the scheme does not allow points on discounted products, only lines with
                ' discount1 = 0 are considered.
                If drLs(0)("AllowDiscProdPointGen") = True Then
                    drLsD = dtSaleDt.Select("invno='" & str_invno1 & "'")
                Else
                    drLsD = dtSaleDt.Select("invno='" & str_invno1 & "' and discount1=0")
                End If
                Dim drpno1 As Integer = 0

                Dim AmouSlab As Double = 0
                Dim pointGot As Double = 0
                Dim pointValGot As Double = 0
                Dim AmoouSlab As Double = 0
                Dim dtLsDetail() As DataRow
                Dim ApVya As Integer = 0
                Dim Condition As String = ""


                '--------------------pno1------’------------


                For Each drD As DataRow In drLsD
                    ' Precedence for each line: a product rule wins. Only without one is a group
                    ' rule tried, and only without that a company rule. A line therefore earns at
                    ' one level only, from the first matching rule row.
                    drpno1 = drD("pno1")
                    dtLsDetail = dtLoyalty.Select("pno1=" & drD("pno1").ToString & " and CardTypeNo=" & CardTypeNo.ToString)
                    If dtLsDetail.Length > 0 Then
                        ' ApplyOn "AMOUNT" bases points on the line amount and stores ApplyOn 1.
                        ' Any other value uses the line netamount (InvoiceBillAmt) and stores 2.
                        If dtLsDetail(0)("ApplyOn") = "AMOUNT" Then
                            AmoouSlab = drD("amount")
                            ApVya = 1
                        Else
                            AmoouSlab = drD("InvoiceBillAmt")
                            ApVya = 2
                        End If

                        ' Slabs are rounded to a whole number with Math.Round, which rounds halves
                        ' to even. An amount of 1250 with a slab of 100 gives 12.5, which becomes
                        ' 12. With PointPerSlab 2 that is 24 points, and at RsValuePerPoint 0.25
                        ' the value is 6.00, formatted to two decimals.
                        AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / dtLsDetail(0)("AmountSlab")), "########0.00"))
                        pointGot = AmouSlab * dtLsDetail(0)("pointPerSlab")
                        pointValGot = CDbl(Format(pointGot * dtLsDetail(0)("RsValuePerPoint"), "#######0.00"))

                        ' A line whose point value rounds to zero writes nothing.
                        If pointValGot > 0 Then
                            Dim rpfd As String = "NULL"
                            Dim rptd As String = "NULL"
                            ' The redeem window is copied as Access date literals. A missing date
                            ' becomes the SQL keyword NULL rather than a quoted string.
                            If Not IsDBNull(dtLsDetail(0)("RedeemPointFromDate")) Then
                                rpfd = "#" & (Format(dtLsDetail(0)("RedeemPointFromDate"), "MM/dd/yyyy")) & "#"
                            End If
                            If Not IsDBNull(dtLsDetail(0)("RedeemPointToDate")) Then
                                rptd = "#" & (Format(dtLsDetail(0)("RedeemPointToDate"), "MM/dd/yyyy")) & "#"
                            End If

                            ' Product-level rows are inserted once per line with no merging. Two
                            ' lines of the same product on one invoice therefore give two rows.
                            SQL = "INSERT INTO LoyaltySaleDetail(INVNO, PCODE, AMOUNT, APPLYON, pno1, totalpoint, totalpointvalue, RedeemValidFrom, RedeemValidTo,schemeNo) VALUES('" & str_invno1 & "'," & drD("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drD("PNO1") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & rpfd & "," & rptd & "," & dtLsDetail(0)("sno") & ")"
                            Using command As OleDbCommand = New OleDbCommand
                                command.CommandText = SQL
                                command.Connection = cnAir
                                command.ExecuteNonQuery()
                            End Using
                        End If

                    Else
                        ' Clears the product-level figures before trying the group rule, so
                        ' nothing carries over from an earlier line.
                        AmouSlab = 0
                        pointGot = 0
                        pointValGot = 0
                        AmoouSlab = 0
                        dtLsDetail = dtLoyalty.Select("gno='" & drD("groupcode").ToString & "' and CardTypeno=" & CardTypeNo.ToString)

                        If dtLsDetail.Length > 0 Then
                            If dtLsDetail(0)("ApplyOn") = "AMOUNT" Then
                                AmoouSlab = drD("amount")
                                ApVya = 1
                            Else
                                AmoouSlab = drD("InvoiceBillAmt")
                                ApVya = 2
                            End If
                            AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / dtLsDetail(0)("AmountSlab")), "########0.00"))
                            pointGot = AmouSlab * dtLsDetail(0)("pointPerSlab")

                            pointValGot = CDbl(Format(pointGot * dtLsDetail(0)("RsValuePerPoint"), "#######0.00"))


                            If pointValGot > 0 Then
                                Dim rpfd As String = "NULL"
                                Dim rptd As String = "NULL"
                                If Not IsDBNull(dtLsDetail(0)("RedeemPointFromDate")) Then
                                    rpfd = "#" & (Format(dtLsDetail(0)("RedeemPointFromDate"), "MM/dd/yyyy")) & "#"
                                End If
                                If Not IsDBNull(dtLsDetail(0)("RedeemPointToDate")) Then
                                    rptd = "#" & (Format(dtLsDetail(0)("RedeemPointToDate"), "MM/dd/yyyy")) & "#"
                                End If

                                ' Group-level results are kept as one row per invoice and group.
                                ' Its existence is checked first so that later lines of the same
                                ' group add to it.
                                SQL = "Select * from LoyaltySaleDetail where gno=" & drD("groupcode") & " and invno='" & drInv("invno") & "'"
                                Dim dtUpLS As New DataTable
                                Using da = New OleDbDataAdapter(SQL, cnAir)
                                    da.Fill(dtUpLS)
                                End Using
                                ' Each line is rounded on its own before being added. Two lines of
                                ' 150 with a slab of 100 give 2 + 2 = 4 slabs, not the 3 that 300
                                ' would give. The first line of a group also fixes the row's
                                ' PCODE, ApplyOn and redeem dates.
                                If dtUpLS.Rows.Count > 0 Then
                                    SQL = "Update LoyaltySaleDetail set AMOUNT=AMOUNT+ " & AmoouSlab.ToString & ", totalpoint=totalpoint+" & pointGot.ToString & ", totalpointvalue=totalpointvalue+" & pointValGot.ToString & " where invno='" & drInv("invno") & "' and gno=" & drD("groupcode")

                                Else
                                    SQL = "INSERT INTO LoyaltySaleDetail(INVNO, PCODE,AMOUNT,APPLYON,gno, totalpoint, totalpointvalue, RedeemValidFrom, RedeemValidTo,schemeNo) VALUES('" & str_invno1 & "'," & drD("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drD("groupcode") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & rpfd & "," & rptd & "," & dtLsDetail(0)("sno") & ")"

                                End If
                                dtUpLS.Dispose()
                                Using command As OleDbCommand = New OleDbCommand
                                    command.CommandText = SQL
                                    command.Connection = cnAir
                                    command.ExecuteNonQuery()
                                End Using
                            End If

                        Else
                            AmouSlab = 0
                            pointGot = 0
                            pointValGot = 0
                            AmoouSlab = 0
                            ' The company rule is searched on compno in the rule table, but the
                            ' result is stored and matched under the compcode column of
                            ' LoyaltySaleDetail.
                            dtLsDetail = dtLoyalty.Select("compno=" & drD("CompanyCode").ToString & " and CardTypeno=" & CardTypeNo.ToString)
                            If dtLsDetail.Length > 0 Then
                                If dtLsDetail(0)("ApplyOn") = "AMOUNT" Then
                                    AmoouSlab = drD("amount")
                                    ApVya = 1
                                Else
                                    AmoouSlab = drD("InvoiceBillAmt")
                                    ApVya = 2
                                End If

                                AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / dtLsDetail(0)("AmountSlab")), "########0.00"))
                                pointGot = AmouSlab * dtLsDetail(0)("pointPerSlab")
                                pointValGot = CDbl(Format(pointGot * dtLsDetail(0)("RsValuePerPoint"), "#######0.00"))

                                If pointValGot > 0 Then
                                    Dim rpfd As String = "NULL"
                                    Dim rptd As String = "NULL"
                                    If Not IsDBNull(dtLsDetail(0)("RedeemPointFromDate")) Then
                                        rpfd = "#" & (Format(dtLsDetail(0)("RedeemPointFromDate"), "MM/dd/yyyy")) & "#"
                                    End If
                                    If Not IsDBNull(dtLsDetail(0)("RedeemPointToDate")) Then
                                        rptd = "#" & (Format(dtLsDetail(0)("RedeemPointToDate"), "MM/dd/yyyy")) & "#"
                                    End If

                                    ' Same merge-or-insert pattern as the group level, keyed by
                                    ' invoice and company code.
                                    SQL = "Select * from LoyaltySaleDetail where compcode=" & drD("CompanyCode") & " and invno='" & drInv("invno") & "'"
                                    Dim dtUpLS As New DataTable
                                    Using da = New OleDbDataAdapter(SQL, cnAir)
                                        da.Fill(dtUpLS)
                                    End Using
                                    If dtUpLS.Rows.Count > 0 Then
                                        SQL = "Update LoyaltySaleDetail set  AMOUNT=AMOUNT+ " & AmoouSlab.ToString & ", totalpoint=totalpoint+" & pointGot.ToString & ", totalpointvalue=totalpointvalue+" & pointValGot.ToString & " where invno='" & drInv("invno") & "' and compcode=" & drD("CompanyCode")
                                    Else
                                        SQL = "INSERT INTO LoyaltySaleDetail(INVNO, PCODE,AMOUNT,APPLYON,compcode, totalpoint, totalpointvalue, RedeemValidFrom, RedeemValidTo,schemeNo) VALUES('" & str_invno1 & "'," & drD("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drD("CompanyCode") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & rpfd & "," & rptd & "," & dtLsDetail(0)("sno") & ")"
                                    End If
                                    dtUpLS.Dispose()
                                    Using command As OleDbCommand = New OleDbCommand
                                        command.CommandText = SQL
                                        command.Connection = cnAir
                                        command.ExecuteNonQuery()
                                    End Using
                                End If
                            Else

                            End If
                        End If
                    End If


                Next

            Next
            ' Removes every pending row read at the start, including invType 3 rows and invoices
            ' that failed the card, date or minimum checks. None of them is retried. The delete is
            ' by invoice number, so it also removes any row for the same invoice queued after the
            ' first read.
            str_invno = String.Join(",", dt.Rows.Cast(Of Object)().Select(Function(row) row("invno")).ToArray())
            If str_invno.Trim <> "" Then
                Using command As OleDbCommand = New OleDbCommand
                    command.CommandText = "Delete from loyaltypending where invno in ('" & str_invno.Replace(",", "','") & "')"
                    command.Connection = cnAir
                    command.ExecuteNonQuery()
                End Using
            End If

            ' The normal path closes all three connections before disposing the working tables.
            cnAir.Close()
            cnAircompRD.Close()
            cnMain.Close()
            dtSaleHd.Dispose()
            dtSaleDt.Dispose()
            dtLs.Dispose()
            dtSale.Dispose()
        Catch ex As Exception
            '--------------------------------to start error log
            Dim st As String = Application.StartupPath & "\operation"
            ' Builds operation\errorlog\LoyaltyError under the program folder, creating each level
            ' that does not exist yet.
            If Not Directory.Exists(st) Then
                Directory.CreateDirectory(st)
            End If
            st = Application.StartupPath & "\operation\errorlog"
            If Not Directory.Exists(st) Then
                Directory.CreateDirectory(st)
            End If
            st = Application.StartupPath & "\operation\errorlog\LoyaltyError"
            If Not Directory.Exists(st) Then
                Directory.CreateDirectory(st)
            End If
            st = Application.StartupPath & "\operation\errorlog\LoyaltyError\asCreateLoyalty.txt"
            ' Any earlier log is deleted first, so the file holds only the latest error even
            ' though the write below appends.
            If (File.Exists(st)) Then
                File.Delete(st)
            End If
            ' Only the exception message is recorded; the stack trace and the failing statement
            ' are not.
            My.Computer.FileSystem.WriteAllText(st, ex.Message.ToString, True)
            '--------------------------------to end error log
            If (cnAir.State = ConnectionState.Open) Then
                ' Closes whichever connections are open. The End that follows stops the
                ' application, so no error ever reaches the caller of asCreateLoyalty.
                cnAir.Close()
            End If
            If (cnMain.State = ConnectionState.Open) Then
                cnMain.Close()
            End If

            If (cnAircompRD.State = ConnectionState.Open) Then
                cnAircompRD.Close()
            End If

            End
        End Try

    End Sub
    ''' <summary>
    ''' Finds invoices dated on or after the earliest scheme start that have no SALE_LOYALTY row
    ''' yet. It then scores each of their lines with the same product, group, company precedence and
    ''' writes the results to SALE_LOYALTY on cnAir. The Function declares no return type and
    ''' returns no value, so callers receive Nothing. Finally closes all three connections whether
    ''' or not an error occurred, and exceptions propagate to the caller.
    ''' </summary>
    Public Function asCreateLoyalty_G200720(ByVal AirConStr As String, ByVal UConstr As String, ByVal MainConnection As String, ByVal UrFile As String, ByVal p As String)
        Dim SQL As String
        Dim cnAir As New OleDbConnection(UConstr)
        Dim cnAircompRD As New OleDbConnection(AirConStr)
        Dim cnMain As New OleDbConnection(MainConnection)
        Dim FName As String = UrFile.Substring(UrFile.LastIndexOf(" \ ") + 1)
        Try
        ' All three connections are opened before any query, because the queries below are spread
        ' across them.
        dmOpenOleDbConnectionWithRetry(cnAircompRD)
        dmOpenOleDbConnectionWithRetry(cnAir)
        dmOpenOleDbConnectionWithRetry(cnMain)

        Dim daB As New OleDbDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        ' MIN over loyaltysetting returns a single row even when the table is empty, with a null
        ' value. That is why the DBNull test below decides whether a start date exists.
        SQL = "Select min(fdate) As mdate from loyaltysetting"
        daB = New OleDbDataAdapter(SQL, cnMain)
        daB.Fill(dt)
        daB.Dispose()
        Dim minDate As Date
        Dim cndt As Boolean = False
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("mDate")) Then
            minDate = dt.Rows(0)("mDate")
            cndt = True
        End If

        Dim dtBL As New DataTable
        If cndt = True Then
            ' The join across two databases reads sale_loyalty from cnAir's file through Jet's
            ' bracketed external-database syntax while running on cnAircompRD. count(c.invno)
            ' counts only matched rows, so an invoice with no points yet gets tot = 0.
            SQL = "Select b.invno, count(c.invno) As tot,l.CardType, l.CardNo As [CardTypeNo], l.CardNoText,l.CardNoSeries,ct.LoylityAc,ct.CvalidDate   " &
                      " from((sale b " &
                       "left join [; PWD=;DATABASE=" & cnAir.DataSource & "].[sale_loyalty] as c on b.invno=c.invno) " &
                        " inner join LoyaltyParty l on b.pcode=l.pcode)   " &
                        "inner join LoyaltyCardType ct on l.cardtype=ct.CardTypeNo  " &
                         "where b.invdate>=#" & Format(minDate, "MM/dd/yyyy") & "# " &
                         "and  (l.CvalidDate>=b.invdate or l.CvalidDate is null)  " &
                         "and  (ct.CValidDate>=b.invdate  or ct.CValidDate is null) " &
                         "group by b.invno,l.CardType, l.CardNo , l.CardNoText,l.CardNoSeries,ct.LoylityAc,ct.CvalidDate "

        Else
            SQL = "Select b.invno, count(c.invno) As tot from sale " &
                "left join " & dConStr("", "") & ".[sale_loyalty] As c On b.invno=c.invbo " &
                 "group by b.invno "
        End If

        daB = New OleDbDataAdapter(SQL, cnAircompRD)
        dt = New DataTable
        daB.Fill(dt)
        daB.Dispose()
        Dim dv As DataView = dt.DefaultView
        ' Keeping only tot = 0 means invoices that already have any SALE_LOYALTY row are not
        ' scored again on a rerun.
        dv.RowFilter = "tot=0"

        dtBL = dv.ToTable()


        ' A scheme counts as active today if today lies between fdate and tdate (both ends
        ' included), or either bound is null and the other holds, or both are null. For example, a
        ' null fdate with tdate on the 30th matches on the 1st.
        SQL = "Select * from loyaltysetting  where (#" & Format(Now.Date, "MM/dd/yyyy") & "# between fdate And tdate) Or  (fdate Is null And #" & Format(Now.Date, "MM/dd/yyyy") & "#<=tdate) Or   (tdate Is null And #" & Format(Now.Date, "MM/dd/yyyy") & "#>=fdate) Or  (fdate Is null And tdate Is null)"
        Dim dtLs As DataTable
        dtLs = New DataTable
        daB = New OleDbDataAdapter(SQL, cnAircompRD)
        daB.Fill(dtLs)
        daB.Dispose()

        Dim dtSale As New DataTable
        Dim str_invno As String = ""

        str_invno = String.Join(",", dtBL.Rows.Cast(Of Object)().Select(Function(row) row("invno")).ToArray())
        ' One row per sale line of the selected invoices. The loop below therefore runs per line,
        ' not per invoice.
        SQL = "Select a.invno,b.invdate, b.pcode, a.pno1,a.Amount, a.netamount As [InvoiceBillAmt],p.company As [CompanyCode], " &
                "g.gno As [GroupCode], p.GroupName, a.ProductPos  " &
                 " From ((saledetail a " &
                  " left join product  p On a.pno1=p.pno1)  " &
                 "Left Join [Group] g On p.groupname=g.groupname)  " &
                  "Left Join Sale b on a.invno=b.invno  where a.invno In ('" & str_invno.Replace(",", "','") & "')"


        daB = New OleDbDataAdapter(SQL, cnAircompRD)
        daB.Fill(dtSale)
        daB.Dispose()
        Dim str_invno1 As String = ""
        Dim CardTypeNo As Integer = 0


        ' Every line's invno came from dtBL, so the card-type lookup below finds a row.
        For Each drInv As DataRow In dtSale.Rows

            str_invno1 = ""
            str_invno1 = drInv("invno").ToString
            CardTypeNo = Val(dtBL.Select("invno='" & str_invno1 & "'")(0)("cardtype").ToString)

            Dim AmouSlab As Double = 0
            Dim pointGot As Double = 0
            Dim pointValGot As Double = 0
            Dim AmoouSlab As Double = 0
            Dim drLsDetail() As DataRow
            Dim ApVya As Integer = 0
            Dim Condition As String = ""


            '--------------------pno1------’------------

            Dim drpno1 As Integer = drInv("pno1")
            ' Product rules are read straight from the loyaltysetting rows, matched on pno1 and
            ' the party's card type.
            drLsDetail = dtLs.Select("pno1=" & drInv("pno1").ToString & " and CardTypeno=" & CardTypeNo.ToString)
            If drLsDetail.Length > 0 Then
                If drLsDetail(0)("ApplyOn") = "AMOUNT" Then
                    AmoouSlab = drInv("amount")
                    ApVya = 1
                Else
                    AmoouSlab = drInv("InvoiceBillAmt")
                    ApVya = 2
                End If
                ' Either branch gives the whole number of slabs, with halves rounded to even. An
                ' amount of 725 with slabRs 50 gives 14.5, which becomes 14.
                If drLsDetail(0)("slabRs") = 1 Then
                    AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                Else
                    AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                End If

                pointGot = AmouSlab * drLsDetail(0)("pointsPerSlab")
                ' The point value is rounded to two decimals through Format before it is tested
                ' and stored.
                pointValGot = CDbl(Format(pointGot * drLsDetail(0)("AmtPerPoint"), "#######0.00"))

                If pointValGot > 0 Then
                    Dim FDate As String = "NULL"
                    Dim TDate As String = "NULL"
                    If Not IsDBNull(drLsDetail(0)("FDate")) Then
                        FDate = "#" & (Format(drLsDetail(0)("FDate"), "MM/dd/yyyy")) & "#"
                    End If
                    If Not IsDBNull(drLsDetail(0)("TDate")) Then
                        TDate = "#" & (Format(drLsDetail(0)("TDate"), "MM/dd/yyyy")) & "#"
                    End If

                    ' SALE_LOYALTY takes its validity window from the scheme's fdate and tdate and
                    ' records no scheme number.
                    SQL = "INSERT INTO SALE_LOYALTY(INVNO, PCODE, AMOUNT, APPLYON, pno1, totalpoint, totalpointvalue, validFrm, validTo) VALUES('" & str_invno1 & "'," & drInv("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drInv("PNO1") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & FDate & "," & TDate & ")"

                    Using command As OleDbCommand = New OleDbCommand
                        command.CommandText = SQL
                        command.Connection = cnAir
                        command.ExecuteNonQuery()
                    End Using
                End If

            Else
                AmouSlab = 0
                pointGot = 0
                pointValGot = 0
                AmoouSlab = 0
                ' Group rules are matched by group name text, while the stored row and the merge
                ' test use the numeric group code.
                drLsDetail = dtLs.Select("GroupName='" & drInv("GroupName").ToString & "' and CardTypeno=" & CardTypeNo.ToString)

                If drLsDetail.Length > 0 Then
                    If drLsDetail(0)("ApplyOn") = "AMOUNT" Then
                        AmoouSlab = drInv("amount")
                        ApVya = 1
                    Else
                        AmoouSlab = drInv("InvoiceBillAmt")
                        ApVya = 2
                    End If
                    If drLsDetail(0)("slabRs") = 1 Then
                        AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                    Else
                        AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                    End If
                    pointGot = AmouSlab * drLsDetail(0)("pointsPerSlab")

                    pointValGot = CDbl(Format(pointGot * drLsDetail(0)("AmtPerPoint"), "#######0.00"))


                    If pointValGot > 0 Then
                        Dim FDate As String = "NULL"
                        Dim TDate As String = "NULL"
                        If Not IsDBNull(drLsDetail(0)("FDate")) Then
                            FDate = "#" & (Format(drLsDetail(0)("FDate"), "MM/dd/yyyy")) & "#"
                        End If
                        If Not IsDBNull(drLsDetail(0)("TDate")) Then
                            TDate = "#" & (Format(drLsDetail(0)("TDate"), "MM/dd/yyyy")) & "#"
                        End If

                        ' As in asCreateLoyalty, a group's lines build up into one row per invoice
                        ' and group.
                        SQL = "Select * from sale_loyalty where gno=" & drInv("groupcode") & " and invno='" & drInv("invno") & "'"
                        Dim dtUpLS As New DataTable
                        Using da = New OleDbDataAdapter(SQL, cnAir)
                            da.Fill(dtUpLS)
                        End Using
                        If dtUpLS.Rows.Count > 0 Then
                            SQL = "Update SALE_LOYALTY set AMOUNT=AMOUNT+ " & AmoouSlab & ", totalpoint=totalpoint+" & pointGot.ToString & ", totalpointvalue=totalpointvalue+" & pointValGot.ToString & " where invno='" & drInv("invno") & "' and gno=" & drInv("groupcode")

                        Else
                            SQL = "INSERT INTO SALE_LOYALTY(INVNO, PCODE,AMOUNT,APPLYON,gno, totalpoint,totalpointvalue,validFrm,validTo) VALUES('" & str_invno1 & "'," & drInv("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drInv("groupcode") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & FDate & "," & TDate & ")"

                        End If
                        dtUpLS.Dispose()
                        Using command As OleDbCommand = New OleDbCommand
                            command.CommandText = SQL
                            command.Connection = cnAir
                            command.ExecuteNonQuery()
                        End Using
                    End If

                Else
                    AmouSlab = 0
                    pointGot = 0
                    pointValGot = 0
                    AmoouSlab = 0
                    drLsDetail = dtLs.Select("compcode=" & drInv("CompanyCode").ToString & " and CardTypeno=" & CardTypeNo.ToString)
                    If drLsDetail.Length > 0 Then
                        If drLsDetail(0)("ApplyOn") = "AMOUNT" Then
                            AmoouSlab = drInv("amount")
                            ApVya = 1
                        Else
                            AmoouSlab = drInv("InvoiceBillAmt")
                            ApVya = 2
                        End If
                        If drLsDetail(0)("slabRs") = 1 Then
                            AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                        Else
                            AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                        End If
                        pointGot = AmouSlab * drLsDetail(0)("pointsPerSlab")
                        pointValGot = CDbl(Format(pointGot * drLsDetail(0)("AmtPerPoint"), "#######0.00"))

                        If pointValGot > 0 Then
                            Dim FDate As String = "NULL"
                            Dim TDate As String = "NULL"
                            If Not IsDBNull(drLsDetail(0)("FDate")) Then
                                FDate = "#" & (Format(drLsDetail(0)("FDate"), "MM/dd/yyyy")) & "#"
                            End If
                            If Not IsDBNull(drLsDetail(0)("TDate")) Then
                                TDate = "#" & (Format(drLsDetail(0)("TDate"), "MM/dd/yyyy")) & "#"
                            End If

                            ' Company lines merge into one row per invoice and company code.
                            SQL = "Select * from sale_loyalty where compcode=" & drInv("CompanyCode") & " and invno='" & drInv("invno") & "'"
                            Dim dtUpLS As New DataTable
                            Using da = New OleDbDataAdapter(SQL, cnAir)
                                da.Fill(dtUpLS)
                            End Using
                            If dtUpLS.Rows.Count > 0 Then
                                SQL = "Update SALE_LOYALTY set  AMOUNT=AMOUNT+ " & AmoouSlab & ", totalpoint=totalpoint+" & pointGot.ToString & ", totalpointvalue=totalpointvalue+" & pointValGot.ToString & " where invno='" & drInv("invno") & "' and compcode=" & drInv("CompanyCode")
                            Else
                                SQL = "INSERT INTO SALE_LOYALTY(INVNO, PCODE,AMOUNT,APPLYON,compcode, totalpoint,totalpointvalue,validFrm,validTo) VALUES('" & str_invno1 & "'," & drInv("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drInv("CompanyCode") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & FDate & "," & TDate & ")"
                            End If
                            dtUpLS.Dispose()
                            Using command As OleDbCommand = New OleDbCommand
                                command.CommandText = SQL
                                command.Connection = cnAir
                                command.ExecuteNonQuery()
                            End Using
                        End If
                    Else

                    End If
                End If
            End If
        Next
        cnAir.Close()
        cnAircompRD.Close()
        cnMain.Close()

        dtBL.Dispose()
        dtSale.Dispose()
        dtLs.Dispose()
        dt.Dispose()
        Finally
            ' Finally runs on both success and failure. Close on an already closed connection does
            ' nothing, so closing again here is harmless.
            cnAir.Close()
            cnAircompRD.Close()
            cnMain.Close()
        End Try
    End Function
    ''' <summary>
    ''' Scores product-level rules only, for invoices that have no SALE_LOYALTY row, and writes one
    ''' row per qualifying line. The point value is not rounded to two decimals before it is stored.
    ''' </summary>
    Public Function asCreateLoyalty_G060720(ByVal AirConStr As String, ByVal UConstr As String)
        Dim SQL As String
        Dim cnAircompFD As New OleDbConnection
        Dim cnAircompRD As New OleDbConnection
        Dim cnMain As New OleDbConnection
        Dim daB As New OleDbDataAdapter
        Dim dt As DataTable
        dt = New DataTable
        SQL = "Select min(fdate) as mdate from loyaltysetting"
        daB = New OleDbDataAdapter(SQL, cnAircompFD)
        daB.Fill(dt)
        daB.Dispose()
        Dim minDate As Date
        Dim cndt As Boolean = False
        If dt.Rows.Count > 0 Then
            minDate = dt.Rows(0)("mDate")
            cndt = True
        End If

        Dim dtBL As New DataTable
        If cndt = True Then


            SQL = "Select b.invno, count(c.invno) as tot,l.CardType, l.CardNo as [CardTypeNo], l.CardNoText,l.CardNoSeries,ct.LoylityAc,ct.CvalidDate   from ((sale left join " & dConStr("", "") & ".[sale_loyalty] as c on b.invno=c.invbo) " _
 & " inner join LoyaltyParty l on sale.pcode=l.pcode) " _
 & "inner join LoyaltyCardType ct on l.cardtype=ct.CardTypeNo" _
& " where b.invdate>=#" & Format(minDate, "MM/dd/yyyy") & "# and l.CvalidDate<=b.invdate " _
& " and ct.CValidDate<=b.invdate group by b.invno,l.CardType, l.CardNo , l.CardNoText,l.CardNoSeries,ct.LoylityAc,ct.CvalidDate "

        Else
            SQL = "Select b.invno, count(c.invno) As tot from sale " &
                "left join " & dConStr("", "") & ".[sale_loyalty] As c On b.invno=c.invbo " &
                 "group by b.invno "
        End If

        daB = New OleDbDataAdapter(SQL, cnAircompRD)
        daB.Fill(dt)
        daB.Dispose()
        Dim dv = dt.DefaultView
        ' Keeps only invoices that have no SALE_LOYALTY row yet.
        dv.RowFilter = "tot=0"

        dtBL = dv.ToTable()


        SQL = "Select * from loyaltysetting  where (#" & Format(Now.Date, "MM/dd/yyyy") & "# between fdate And tdate) Or  (fdate Is null And #" & Format(Now.Date, "MM/dd/yyyy") & "#<=tdate) Or   (tdate Is null And #" & Format(Now.Date, "MM/dd/yyyy") & "#>=fdate) Or  (fdate Is null And tdate Is null)"
        Dim dtLs As DataTable
        dtLs = New DataTable
        daB = New OleDbDataAdapter(SQL, cnMain)
        daB.Fill(dtLs)
        daB.Dispose()
        Dim dtSale As DataTable
        dtSale = New DataTable
        Dim str_invno As String = ""

        str_invno = String.Join(",", dtBL.Rows.Cast(Of Object)().Select(Function(row) row("invno")).ToArray())
        SQL = "Select a.invno, a.pno1,a.Amount, a.netamount As [InvoiceBillAmt],p.company As [CompanyCode]," &
            " g.gno As [GroupCode], p.GroupName  " &
             " From (saledetail a " &
              " left join product  p On a.pno1=p.pno1)  " &
             "Left Join [Group] g On p.groupname=g.groupname  where a.invno In ('" & str_invno.Replace(",", "','") & "')"


        daB = New OleDbDataAdapter(SQL, cnAircompRD)
        daB.Fill(dtSale)
        daB.Dispose()
        Dim dtbg As DataTable
        Dim str_invno1 As String = ""


        ' For each invoice, its lines are copied out of dtSale through the shared DefaultView's
        ' RowFilter into dtbg.
        For Each dr As DataRow In dtBL.Rows

            str_invno1 = ""
            str_invno1 = dr("invno").ToString
            dtbg = New DataTable
            dv = dtSale.DefaultView
            dv.RowFilter = "invno='" & str_invno1 & "'"


            dtbg = dv.ToTable()


            ' An invoice with no detail lines is skipped.
            If dtbg.Rows.Count = 0 Then Continue For
            Dim strRedeemptype As String = ""
            Dim pno1 As String = ""
            Dim gno As String = ""
            Dim compno As String = ""
            pno1 = String.Join(",", dtbg.Rows.Cast(Of Object)().Select(Function(row) row("pno1")).ToArray())
            gno = String.Join(",", dtbg.Rows.Cast(Of Object)().Select(Function(row) row("GroupName")).ToArray())
            compno = String.Join(",", dtbg.Rows.Cast(Of Object)().Select(Function(row) row("GroupCode")).ToArray())
            Dim cmpid As String = ""
            compno = String.Join(",", dtbg.Rows.Cast(Of Object)().Select(Function(row) row("CompanyCode")).ToArray())
            Dim lst As New ArrayList
            ' The comma-joined product codes are split back into a list. A product on two lines
            ' appears twice.
            lst.AddRange(pno1.Split(","))
            For i As Integer = 0 To lst.Count - 1
                Dim drLsDetail() As DataRow = dtLs.Select("pno1=" & lst(i).ToString)
                If drLsDetail.Length = 0 Then Continue For
                Dim dtSh() As DataRow = dtbg.Select("pno1=" & lst(i).ToString & " and invno='" & str_invno1 & "'")
                For Each drD As DataRow In dtSh
                    Dim AmouSlab As Double = 0
                    Dim pointGot As Double = 0
                    Dim pointValGot As Double = 0
                    Dim AmoouSlab As Double = 0
                    ' ApVya starts at 1 for the AMOUNT basis and becomes 2 for the netamount
                    ' basis.
                    Dim ApVya As Integer = 1

                    If drLsDetail(0)("ApplyOn") = "AMOUNT" Then
                        AmoouSlab = drD("amount")
                    Else
                        AmoouSlab = drD("InvoiceBillAmt")
                        ApVya = 2
                    End If
                    If drLsDetail(0)("slabRs") = 1 Then
                        AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                    Else
                        AmouSlab = Convert.ToDouble(Format(Math.Round(AmoouSlab / drLsDetail(0)("slabRs")), "########0.00"))
                    End If

                    pointGot = AmouSlab * drLsDetail(0)("pointsPerSlab")
                    ' Unlike the other methods, the value is not passed through Format, so it
                    ' keeps full floating-point precision.
                    pointValGot = pointGot * drLsDetail(0)("AmtPerPoint")

                    If pointValGot > 0 Then
                        Dim FDate As String = "NULL"
                        Dim TDate As String = "NULL"
                        If Not IsDBNull(drLsDetail(0)("FDate")) Then
                            FDate = "#" & (Format(drLsDetail(0)("FDate"), "MM/dd/yyyy")) & "#"
                        End If
                        If Not IsDBNull(drLsDetail(0)("TDate")) Then
                            TDate = "#" & (Format(drLsDetail(0)("TDate"), "MM/dd/yyyy")) & "#"
                        End If
                        ' Collects, comma-separated, each product code for which a line earned
                        ' points.
                        If strRedeemptype = "" Then
                            strRedeemptype = lst(i).ToString
                        Else
                            strRedeemptype = strRedeemptype & "," & lst(i).ToString
                        End If

                        SQL = "INSERT INTO SALE_LOYALTY(INVNO, PCODE,AMOUNT,APPLYON,PNO1, totalpoint,totalpointvalue,validFrm,validTo) VALUES('" & str_invno1 & "'," & dr("PCODE") & "," & AmoouSlab & "," & ApVya & "," & drD("PNO1") & "," & pointGot.ToString & "," & pointValGot.ToString() & "," & FDate & "," & TDate & ")"

                        Using command As OleDbCommand = New OleDbCommand
                            command.CommandText = SQL
                            command.Connection = cnAircompFD
                            command.ExecuteNonQuery()
                        End Using
                    End If
                Next
            Next
            ' Each collected code removes its first remaining occurrence from lst. lst is rebuilt
            ' for every invoice.
            If strRedeemptype.Length > 0 Then
                Dim str() As String = strRedeemptype.Split(",")
                For i As Integer = 0 To str.Length - 1
                    Dim idx As Integer = lst.IndexOf(str(i))
                    If idx >= 0 Then
                        lst.RemoveAt(idx)
                    End If
                Next
            End If
        Next

    End Function
    ''' <summary>
    ''' Builds a Jet external-database reference with ".accdb" appended to the name. For fl =
    ''' "Sales2" the DATABASE part becomes Sales2.accdb.
    ''' </summary>
    Public Function dConStr(ByVal fl As String, ByVal d_pwd As String) As String
        Return "[; PWD=" & d_pwd & ";DATABASE=" & fl & ".accdb]"
    End Function
    ''' <summary>
    ''' Applies a redemption file from OPERATION\loyaltyDataStore. The header line names the
    ''' redeeming invoice, and any redemptions already recorded for it are reversed first. Each
    ''' detail line is then inserted into LoyaltyRedeem and its points are added to the source
    ''' invoice's LoyaltySaleDetail row. A missing folder or file ends the application. Other errors
    ''' close the connection and are rethrown.
    ''' </summary>
    Public Sub asInsertUpdateLoyalty(ByVal UConstr As String, ByVal FileName As String)
        Dim cnSaleFD As New OleDbConnection
        Dim SQL As String
        Dim currloc As String

        Try
            currloc = Application.StartupPath & "\OPERATION\loyaltyDataStore"
            ' End stops the whole application when the data folder is absent.
            If Not Directory.Exists(currloc) Then
                End
            End If
            currloc = Application.StartupPath & "\OPERATION\loyaltyDataStore\" & FileName
            If Not File.Exists(currloc) Then
                End
            End If
            If File.Exists(currloc) Then

                cnSaleFD.ConnectionString = UConstr
                dmOpenOleDbConnectionWithRetry(cnSaleFD)
                '---------read invoice detail file
                Using inv_read As StreamReader = New StreamReader(currloc)
                Dim line As String = ""
                Dim lineNo As Integer = 0
                Dim invNo As String = ""
                Dim cmd As String = ""
                Dim i As Integer = 0
                Dim strUpdateLdetials As String
                ' The INSERT lists 12 columns. Two of the Pno1, Gno and CompCode slots are literal
                ' 0, so exactly 10 placeholders remain. OleDb binds ? placeholders by position,
                ' not by the parameter names.
                Dim SaleFields As String = "InvNo,SourceInvNo,Pno1,Gno,CompCode,AvailablePoints,RedeemablePoints,RatePerPoint,PointTaken,PointTakenAmount,SchemeNo,ProductPos"
                While inv_read.Peek >= 0
                    line = inv_read.ReadLine()
                    ' The header must contain "|-|". Without it, IndexOf returns -1 and Substring
                    ' throws.
                    If lineNo = 0 Then
                        invNo = line.Substring(0, line.IndexOf("|-|"))
                        ' Removing the earlier redemption before re-applying means processing the
                        ' same file twice does not count points twice.
                        Call asDeleteUpdateLoyalty(UConstr, invNo)
                    Else
                        ' Detail lines need at least nine "|-|"-separated fields. An empty line
                        ' splits into one blank field and is skipped by the next test.
                        Dim arr() As String = Split(line, "|-|")
                        ' Continue While skips the lineNo increment, so blank lines do not advance
                        ' the ProductPos numbering.
                        If arr(0).Trim = "" Then Continue While

                        strUpdateLdetials = ""
                        Dim keyField As String = ""
                        ' P, G and C choose which of the three key columns receives the code, by
                        ' placing the two literal zeros. Any other marker leaves both statements
                        ' empty, and the line writes nothing.
                        If arr(1) = "P" Then
                            strUpdateLdetials = "INSERT INTO LoyaltyRedeem (" & SaleFields & ") VALUES(?,?,?,0,0,?,?,?,?,?,?,?)"
                            keyField = "pno1"
                        ElseIf arr(1) = "G" Then
                            strUpdateLdetials = "INSERT INTO LoyaltyRedeem (" & SaleFields & ") VALUES(?,?,0,?,0,?,?,?,?,?,?,?)"
                            keyField = "gno"
                        ElseIf arr(1) = "C" Then
                            strUpdateLdetials = "INSERT INTO LoyaltyRedeem (" & SaleFields & ") VALUES(?,?,0,0,?,?,?,?,?,?,?,?)"
                            keyField = "compcode"
                        End If
                        If keyField <> "" Then
                            ' The points taken are added to the source invoice's row at the
                            ' matching product, group or company level.
                            cmd = "Update LoyaltySaleDetail set pointtaken=pointtaken+?, pointtakenvalue=pointtakenvalue+? where invno=? and " & keyField & "=?"
                        End If
                        If strUpdateLdetials <> "" Then
                            Using command As OleDbCommand = New OleDbCommand
                                command.CommandText = strUpdateLdetials
                                command.Connection = cnSaleFD
                                If keyField <> "" Then
                                    command.Parameters.AddWithValue("@InvNo", invNo)
                                    command.Parameters.AddWithValue("@SourceInvNo", arr(0).Trim)
                                    ' @Code lands in Pno1, Gno or CompCode, depending on which
                                    ' slot of the chosen VALUES list is still a placeholder.
                                    command.Parameters.AddWithValue("@Code", dmParseFileNumber(arr(2)))
                                    command.Parameters.AddWithValue("@AvailablePoints", dmParseFileNumber(arr(3)))
                                    command.Parameters.AddWithValue("@RedeemablePoints", dmParseFileNumber(arr(4)))
                                    ' The rate uses Val, which never throws. It reads leading
                                    ' digits only, so "2.5x" gives 2.5 and non-numeric text gives
                                    ' 0.
                                    command.Parameters.AddWithValue("@RatePerPoint", Val(arr(5)))
                                    command.Parameters.AddWithValue("@PointTaken", dmParseFileNumber(arr(6)))
                                    command.Parameters.AddWithValue("@PointTakenAmount", dmParseFileNumber(arr(7)))
                                    command.Parameters.AddWithValue("@SchemeNo", dmParseFileNumber(arr(8)))
                                    ' ProductPos is the count of non-blank lines read before this
                                    ' one, with the header counted as 0, so the first detail line
                                    ' gets 1.
                                    command.Parameters.AddWithValue("@ProductPos", lineNo)
                                End If
                                command.ExecuteNonQuery()
                            End Using
                            Dim valUp As Integer = 0
                            Using command As OleDbCommand = New OleDbCommand
                                command.CommandText = cmd
                                command.Connection = cnSaleFD
                                If keyField <> "" Then
                                    command.Parameters.AddWithValue("@PointTaken", dmParseFileNumber(arr(6)))
                                    command.Parameters.AddWithValue("@PointTakenValue", dmParseFileNumber(arr(7)))
                                    ' The update targets the source invoice in field 0, not the
                                    ' redeeming invoice from the header. The four placeholders
                                    ' bind in order: points, value, invoice, code.
                                    command.Parameters.AddWithValue("@invno", arr(0).Trim)
                                    command.Parameters.AddWithValue("@Code", dmParseFileNumber(arr(2)))
                                End If
                                valUp = command.ExecuteNonQuery()
                            End Using

                        End If


                    End If
                    ' Advances the position only for the header and non-blank lines.
                    lineNo = lineNo + 1

                End While
                End Using
                cnSaleFD.Close()
                '----------------------

            End If
        Catch ex As Exception
            ' Closes the connection if it is still open, then rethrows with the original stack
            ' trace so the caller sees the failure.
            If cnSaleFD.State = ConnectionState.Open Then
                cnSaleFD.Close()
            End If
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Reverses every redemption recorded in LoyaltyRedeem for InvNo. For each row, the points and
    ''' amount taken are subtracted from the source invoice's LoyaltySaleDetail row at the same
    ''' level and scheme. The redemption rows are then deleted, but only if at least one subtraction
    ''' matched a row. A null InvNo is sent as an empty string.
    ''' </summary>
    Public Sub asDeleteUpdateLoyalty(ByVal UConstr As String, ByVal InvNo As String)
        Dim cnsaleFD As New OleDbConnection
        Dim dt As DataTable
        Dim SQL As String
        Try


            cnsaleFD.ConnectionString = UConstr
            dmOpenOleDbConnectionWithRetry(cnsaleFD)
            dt = New DataTable
            SQL = "Select * from LoyaltyRedeem where invno=?"
            Using da = New OleDbDataAdapter(SQL, cnsaleFD)
                da.SelectCommand.Parameters.AddWithValue("@invno", If(InvNo, ""))
                da.Fill(dt)
            End Using
            Dim idx As Integer = 0
            Dim keyField As String = ""
            Dim keyValue As Object = Nothing
            Dim pointTaken As Object = Nothing
            Dim pointTakenAmount As Object = Nothing
            Dim sourceInvNo As Object = Nothing
            Dim schemeNo As Object = Nothing
            For Each dr As DataRow In dt.Rows
                Dim matchedField As String = ""
                ' The level is the first positive key in the order pno1, gno, CompCode. A row with
                ' pno1 5 and gno 3 is treated as product level. A row with all three at zero is
                ' skipped.
                If dr("pno1") > 0 Then
                    matchedField = "pno1"
                ElseIf dr("gno") > 0 Then
                    matchedField = "gno"
                ElseIf dr("CompCode") > 0 Then
                    matchedField = "CompCode"

                End If
                If matchedField <> "" Then
                    keyField = matchedField
                    keyValue = dr(matchedField)
                    pointTaken = dr("PointTaken")
                    pointTakenAmount = dr("PointTakenAmount")
                    sourceInvNo = dr("SourceInvNo")
                    schemeNo = dr("schemeno")
                    ' Mirrors the addition in asInsertUpdateLoyalty, but also matches on schemeno.
                    SQL = "Update LoyaltySaleDetail set pointtaken=pointtaken-?, pointtakenvalue=pointtakenvalue-? where  invno=? and " & keyField & "=? and  schemeno=?"
                End If
                If matchedField <> "" Then
                    Using command As OleDbCommand = New OleDbCommand
                        command.CommandText = SQL
                        command.Connection = cnsaleFD
                        If keyField <> "" Then
                            command.Parameters.AddWithValue("@PointTaken", pointTaken)
                            command.Parameters.AddWithValue("@PointTakenAmount", pointTakenAmount)
                            command.Parameters.AddWithValue("@SourceInvNo", sourceInvNo)
                            command.Parameters.AddWithValue("@Code", keyValue)
                            command.Parameters.AddWithValue("@schemeno", schemeNo)
                        End If
                        idx = idx + command.ExecuteNonQuery()
                    End Using
                End If

            Next
            ' idx sums the rows changed by the updates. If none matched, the LoyaltyRedeem rows
            ' for the invoice are kept.
            If idx > 0 Then
                SQL = "delete  from LoyaltyRedeem where invno=?"
                Using command As OleDbCommand = New OleDbCommand
                    command.CommandText = SQL
                    command.Connection = cnsaleFD
                    command.Parameters.AddWithValue("@invno", If(InvNo, ""))
                    command.ExecuteNonQuery()
                End Using
            End If
            cnsaleFD.Close()
        Catch ex As Exception
            If cnsaleFD.State = ConnectionState.Open Then
                cnsaleFD.Close()
            End If
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Queues an invoice for asCreateLoyalty by inserting a LoyaltyPending row with entryName
    ''' 'SALE', invType set to EntryMode and curStatus 0. asCreateLoyalty treats invType 2 and 3
    ''' specially. On error the connection is closed and the exception is not rethrown, so the
    ''' caller is not told that the row was not queued.
    ''' </summary>
    Public Sub asDeleteUpdateLoyalty(ByVal UConstr As String, ByVal InvNo As String, ByVal EntryMode As Integer)
        Dim cnsaleFD As New OleDbConnection
        Dim SQL As String

        Try
            cnsaleFD.ConnectionString = UConstr
            dmOpenOleDbConnectionWithRetry(cnsaleFD)

            ' EntryMode is an Integer, so its text is only digits. The invoice number goes in
            ' through a parameter.
            SQL = "insert into LoyaltyPending(invno,entryName,invType,curStatus)values(?,'SALE'," & EntryMode.ToString & ",0)"

            Dim affectedRows As Integer = 0
            Using command As New OleDbCommand
                command.CommandText = SQL
                command.Connection = cnsaleFD
                command.Parameters.AddWithValue("@invno", If(InvNo, ""))
                affectedRows = affectedRows + command.ExecuteNonQuery()
            End Using

            cnsaleFD.Close()
        Catch ex As Exception
            If cnsaleFD.State = ConnectionState.Open Then
                cnsaleFD.Close()
            End If
        End Try
    End Sub
End Module
