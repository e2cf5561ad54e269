''' <summary>
''' The helper runs that open no window, started as the start does (My.MyApplication.RunHelper).
''' </summary>
Public Class HelperRunTests

    ''' <summary>
    ''' Runs a helper the way the start-up code would. RunHelper must return True, and this returns
    ''' the exit code it sets, which stays -1 if it sets none.
    ''' </summary>
    Private Shared Function Run(ParamArray args As String()) As Integer
        Dim exitCode As Integer = -1
        Assert.True(Global.lannoNo.My.MyApplication.RunHelper(args, exitCode))
        Return exitCode
    End Function

    ''' <summary>
    ''' readlink from the C library writes a link's target into the buffer without a terminating
    ''' zero and returns the byte count, or -1 on failure.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function readlink(path As String, buffer As Byte(), size As Integer) As Integer
    End Function

    ''' <summary>
    ''' How many handles this process holds open on the file, read from /proc/self/fd.
    ''' </summary>
    Private Shared Function OpenHandles(file As String) As Integer
        Dim buffer(4095) As Byte
        ' Each entry in /proc/self/fd links to a file this process has open. Its target is decoded
        ' from the byte count readlink reports and compared with the full path, and Math.Max turns
        ' a failed read into an empty string that matches nothing.
        Return IO.Directory.GetFiles("/proc/self/fd").Count(Function(fd) Text.Encoding.UTF8.GetString(buffer, 0, Math.Max(0, readlink(fd, buffer, buffer.Length))) = file)
    End Function

    Private Shared Function SmsFiles() As String()
        Dim outbox = IO.Path.Combine(Application.StartupPath, "SMSMAIL")
        ' Returns an empty list when the outbox folder is absent; tests diff the lists from before
        ' and after a run to find the newly queued file.
        Return If(IO.Directory.Exists(outbox), IO.Directory.GetFiles(outbox), New String() {})
    End Function

    <Fact>
    Public Sub BillOnCloudUploadsTheBillAndQueuesAnSmsWithItsLink()
        Using server As New StandInServer(), company As New CompanyFile()
            company.Execute("INSERT INTO company(name) VALUES ('Sun Retail')")
            company.Execute("INSERT INTO distributionparameter(recordname) VALUES ('BillOnCloud')")
            Dim before = SmsFiles()

            ' Exit code 1 goes with a bill uploaded and an SMS queued for bill S1 and the given
            ' mobile number.
            Assert.Equal(1, Run("/billoncloud", "S1", "", "Ravi", "9800000001", "OP", company.ConnectionString))

            ' Single throws unless exactly one PDF reached the bills folder on the server.
            Dim bill = IO.Directory.GetFiles(IO.Path.Combine(server.DataFolder, "files", "bills.example", "pmsbills"), "*.pdf").Single()
            Assert.StartsWith("%PDF", IO.File.ReadAllText(bill))
            Dim sms = IO.File.ReadAllText(SmsFiles().Except(before).Single())
            Assert.Contains("<MOBILENO>9800000001</MOBILENO>", sms)
            Assert.Contains("Thanking You For Shopping With Sun Retail.", sms)
            ' The queued message carries the mobile number in its tag, the company name from the
            ' company table, and a link built from the bills host and the PDF's file name.
            Assert.Contains("To See Bill, Click http://bills.example/pmsbills/" & IO.Path.GetFileName(bill), sms)
            ' The run also leaves exactly one mail/SMS setting row and one message text row for
            ' this transaction.
            Assert.Equal(1L, company.Scalar("SELECT count(*) FROM mailsmssetting WHERE SMSFORMNAME='Bills On Cloud'"))
            Assert.Equal(1L, company.Scalar("SELECT count(*) FROM smsmessagetextsetting WHERE transactions='Bills On Cloud'"))

            ' An unknown bill setting gives no PDF name, so nothing is uploaded or queued.
            before = SmsFiles()
            Assert.Equal(0, Run("/billoncloud", "S1", "NoSuchSetting", "Ravi", "9800000001", "OP", company.ConnectionString))
            Assert.Empty(SmsFiles().Except(before))
        End Using
    End Sub

    ''' <summary>
    ''' Card type 1 for party 5, a scheme of 1 point per 100 on product 10 and 2 points per 100 on
    ''' group 3 at 0.5 a point.
    ''' </summary>
    Private Shared Sub SeedScheme(company As CompanyFile)
        Dim today = Date.Today
        ' @p1 and @p2 bind in order: the scheme runs from ten days before today to ten days after,
        ' and redemption opens on its first day.
        company.Execute("INSERT INTO loyaltysetting(sno,ActiveFromDate,ActiveToDate,CardTypeNo,SchemeName,ApplyOn,RedeemPointFromDate) VALUES (1,@p1,@p2,1,'Festive','AMOUNT',@p1)",
                        today.AddDays(-10).ToString("yyyy-MM-dd 00:00:00"), today.AddDays(10).ToString("yyyy-MM-dd 00:00:00"))
        company.Execute("INSERT INTO LoyaltySettingItemDetails(sno,Pno1,Gno,AmountSlab,PointPerSlab,RsValuePerPoint) VALUES (1,10,0,100,1,0.5),(1,0,3,100,2,0.5)")
        company.Execute("INSERT INTO LoyaltyCardType(CardTypeNo,CardTypeName) VALUES (1,'Gold')")
        company.Execute("INSERT INTO LoyaltyParty(pcode,CardType,CardNo) VALUES (5,1,7)")
        company.Execute("INSERT INTO [group] VALUES (3,'Syrups')")
        ' Product 20's group name matches group 3's name, which places it under the group slab.
        company.Execute("INSERT INTO product(pno1,pname,company,groupname) VALUES (10,'Tablet',0,'Tablets'),(20,'Syrup',0,'Syrups')")
        company.Execute("INSERT INTO sale(invno,invdate,pcode,gross) VALUES ('S1',@p1,5,700)", today.ToString("yyyy-MM-dd 00:00:00"))
        ' The sale totals 700: 400 on product 10 and 300 on product 20.
        company.Execute("INSERT INTO saledetail(invno,pno1,productpos,amount,netamount) VALUES ('S1',10,1,400,400),('S1',20,2,300,300)")
    End Sub

    <Fact>
    Public Sub LoyaltyGivesPointsForAQueuedSaleAndARedemptionFileTakesThemUntilReversed()
        Using company As New CompanyFile()
            SeedScheme(company)
            Dim conn = company.ConnectionString
            ' Queueing S1 with type 1 leaves one pending SALE row at status 0.
            Run("/loyaltyqueue", conn, "S1", "1")
            Assert.Equal(1L, company.Scalar("SELECT count(*) FROM LoyaltyPending WHERE invno='S1' AND entryName='SALE' AND invType=1 AND curStatus=0"))

            ' Processing turns 400 on product 10 into 4 points worth 2, and 300 in group 3 into 6
            ' points worth 3, then empties the queue.
            Run("/loyalty", conn, conn, conn)
            Dim points = company.Query("SELECT pno1, gno, totalpoint, totalpointvalue, schemeNo FROM LoyaltySaleDetail WHERE invno='S1' ORDER BY pno1 DESC")
            Assert.Equal(2, points.Rows.Count)
            ' Rows come out in descending pno1 order, so product 10 is first; the group row stores
            ' pno1 0 and gno 3.
            Assert.Equal({10.0, 0.0, 4.0, 2.0, 1.0}, points.Rows(0).ItemArray.Select(Function(value) CDbl(value)))
            Assert.Equal({0.0, 3.0, 6.0, 3.0, 1.0}, points.Rows(1).ItemArray.Select(Function(value) CDbl(value)))
            Assert.Equal(0L, company.Scalar("SELECT count(*) FROM LoyaltyPending"))

            Dim store = IO.Path.Combine(Application.StartupPath, "OPERATION", "loyaltyDataStore")
            IO.Directory.CreateDirectory(store)
            ' Fields are split by |-|. The first line names invoice S9, and the take lines draw 3
            ' points worth 1.5 from S1's product row and 2 points worth 1 from its group row.
            IO.File.WriteAllLines(IO.Path.Combine(store, "S9.txt"), {"S9|-|5", "S1|-|P|-|10|-|4|-|4|-|0.5|-|3|-|1.5|-|1", "S1|-|G|-|3|-|6|-|6|-|0.5|-|2|-|1|-|1"})
            Run("/loyaltyredeem", conn, "S9.txt")
            Assert.Equal(2L, company.Scalar("SELECT count(*) FROM LoyaltyRedeem WHERE InvNo='S9' AND SourceInvNo='S1'"))
            Assert.Equal(5.0, company.Scalar("SELECT sum(pointtaken) FROM LoyaltySaleDetail WHERE invno='S1'"))
            Assert.Equal(2.5, company.Scalar("SELECT sum(pointtakenvalue) FROM LoyaltySaleDetail WHERE invno='S1'"))

            ' The same file again first reverses what the invoice took, so nothing is counted twice.
            Run("/loyaltyredeem", conn, "S9.txt")
            Assert.Equal(2L, company.Scalar("SELECT count(*) FROM LoyaltyRedeem"))
            Assert.Equal(5.0, company.Scalar("SELECT sum(pointtaken) FROM LoyaltySaleDetail"))

            ' Reversing S9 deletes its redemption rows and returns the taken points to 0.
            Run("/loyaltyreverse", conn, "S9")
            Assert.Equal(0L, company.Scalar("SELECT count(*) FROM LoyaltyRedeem"))
            Assert.Equal(0.0, company.Scalar("SELECT sum(pointtaken) FROM LoyaltySaleDetail"))
        End Using
    End Sub

    <Fact>
    Public Sub LoyaltySkipsSalesBelowTheSchemesMinimumBillAndRequeuedSalesLoseTheirOldPoints()
        Using company As New CompanyFile()
            SeedScheme(company)
            Dim conn = company.ConnectionString
            ' A minimum bill of 1000 is above the sale's 700, and S1 already holds an old row of 9
            ' points.
            company.Execute("UPDATE loyaltysetting SET MinBillAmtPointGen=1000")
            company.Execute("INSERT INTO LoyaltySaleDetail(INVNO,pno1,totalpoint) VALUES ('S1',10,9)")
            Run("/loyaltyqueue", conn, "S1", "2")
            Run("/loyalty", conn, conn, conn)
            ' Requeued as type 2, S1 loses its old row, gains no new points, and leaves the queue
            ' empty.
            Assert.Equal(0L, company.Scalar("SELECT count(*) FROM LoyaltySaleDetail"))
            Assert.Equal(0L, company.Scalar("SELECT count(*) FROM LoyaltyPending"))
        End Using
    End Sub

    <Fact>
    Public Sub MissingInvoiceScanListsTheGapsOfEachSeriesOnceADay()
        Using company As New CompanyFile()
            ' A scan that finds no gap writes no log and still closes the company file.
            Run("/missinginv", company.Folder & "\company.accdb", company.ConnectionString)
            ' No handle on the company file is left open once the helper returns.
            Assert.Equal(0, OpenHandles(company.Path))
            Dim day = Date.Today.ToString("yyyy-MM-dd 00:00:00")
            For Each sale In {"A1", "A2", "A4", "A5", "A8", "B10", "B11", "B14"}
                ' The letter is the series and the rest is the number, so B10 gives series B and
                ' csno 10. Gaps are counted between each series' lowest and highest numbers,
                ' giving A3, A6, A7, B12 and B13 and nothing below B10.
                company.Execute("INSERT INTO sale(invno,invdate,seriesname,csno) VALUES (@p1,@p2,@p3,@p4)", sale, day, sale.Substring(0, 1), CInt(sale.Substring(1)))
            Next
            Run("/missinginv", company.Folder & "\company.accdb", company.ConnectionString)

            ' The day's log is named from the part of the path after the backslash and today's
            ' date as ddMMyy.
            Dim log = IO.Path.Combine(company.Folder, "OPERATION", "PMSLOG", "INVMISSING", "sale_company.accdb_" & Date.Today.ToString("ddMMyy") & ".xml")
            Dim missing As New DataTable()
            missing.ReadXml(log)
            Assert.Equal({"A3", "A6", "A7", "B12", "B13"}, missing.Rows.Cast(Of DataRow)().Select(Function(row) CStr(row("mInvno"))).OrderBy(Function(invno) invno))
            ' The first two columns of each row hold the series and the number.
            Assert.Equal({"B", "12"}, missing.Select("mInvno='B12'")(0).ItemArray.Take(2).Select(Function(value) value.ToString()))

            ' The day's log stands, so a new gap is not listed until the next day.
            company.Execute("INSERT INTO sale(invno,invdate,seriesname,csno) VALUES ('A10',@p1,'A',10)", day)
            Run("/missinginv", company.Folder & "\company.accdb", company.ConnectionString)
            missing = New DataTable()
            missing.ReadXml(log)
            ' A10 opens a gap at A9, yet the log keeps its 5 rows.
            Assert.Equal(5, missing.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RepairLinksShowsItsResultAndRefusesAMissingFileOrAnUnsafeTableName()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            ' DAO is a COM component of the Access engine, which this machine lacks.
            Run("/repairlinks", company.ConnectionString)
            Assert.Equal("Complete PMSUR link recovery failed: Unmanaged activation is not supported", boxes.Last)
            ' A linked-table name with a space is refused.
            Run("/repairlinks", company.ConnectionString, "App User")
            Assert.Equal("The linked-table name is not valid.", boxes.Last)
            ' A missing data source is reported with its path exactly as given.
            Run("/repairlinks", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & company.Folder & "/none.accdb", "AppUser")
            Assert.Equal("The PMS database file was not found: " & company.Folder & "/none.accdb", boxes.Last)
        End Using
    End Sub

End Class
