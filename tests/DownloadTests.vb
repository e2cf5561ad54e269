''' <summary>
''' Drives the order and money-receipt download forms against rows placed on the server and a seeded
''' company file. A search lists the server's rows for REG01 within the date range; for an order
''' from a web customer with no party code, it creates the party and writes the new code back to the
''' server. Download writes the ticked rows into the company's order or receipt tables and marks
''' them on the server, so a repeat search lists nothing. A further test calls the tax and
''' multi-discount calculations directly.
''' </summary>
Public Class DownloadTests

    ''' <summary>
    ''' Invariant culture keeps the inserted dates in yyyy-MM-dd form, whatever the machine's
    ''' culture.
    ''' </summary>
    Private Shared ReadOnly Today As String = Date.Today.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)

    Private Shared Sub SeedCompany(company As CompanyFile)
        company.Execute("INSERT INTO product(pno1,pname,saletax) VALUES (1,'Paracetamol','GST12'),(2,'Cough Syrup','GST12')")
        company.Execute("INSERT INTO stock(pno1,pno2,batchno,ExpDate,entdate,Quantity,SaleRate,NetRate) VALUES (1,1,'B100','2030-01-01 00:00:00','2026-01-01 00:00:00',50,110,100)")
        company.Execute("INSERT INTO taxplan VALUES ('GST12',1,1,0,0,1,2,1,0,1,0,12)")
        company.Execute("INSERT INTO party(pcode,pname,accounttype,phone1) VALUES (101,'Ravi Kumar',1,'9800000001')")
    End Sub

    <Fact>
    Public Sub OrderDownloadCreatesTheWebCustomerAndWritesTwoOrdersOfTwoItems()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            SeedCompany(company)
            server.Execute("INSERT INTO WebCustomer(regno,sno,custname,Address,StateName,StateCode,creationdate,mobile,PinCode,email) VALUES ('REG01','W1','Asha Rao','2 MG Road','Karnataka','29','2026-11-05 09:30:00','9811111111','560001','asha@example.in')")
            ' O1 has no party code but points to web customer W1, and O2 belongs to existing party
            ' 101. O3 has zero gross, a blank phone and no detail rows, and is expected to stay
            ' out of the search.
            server.Execute("INSERT INTO OnlineOrder(regno,custordid,orddate,partyname,gross,phone1,pcode,custsno,SourceOfOrder) VALUES " &
                           "('REG01','O1','" & Today & " 10:00:00','Asha Rao',250,'9811111111',NULL,'W1',20),('REG01','O2','" & Today & " 11:00:00','Ravi Kumar',150,'9800000001',101,NULL,20),('REG01','O3','" & Today & " 12:00:00','Nobody',0,'',0,NULL,20)")
            ' O1's first item has an empty batch and no tax plan, and its second item uses plan
            ' GST12 with a discount of 15.
            server.Execute("INSERT INTO OnlineOrderDetail(regno,custordid,pno1,SaleRate,qty,BatchNo,TaxPer,Discount1) VALUES " &
                           "('REG01','O1',1,100,2,'',NULL,NULL),('REG01','O1',2,60,2,'S9','GST12',15),('REG01','O2',1,100,1,'B7','GST12',NULL),('REG01','O2',2,50,1,'S9','GST12',NULL)")
            ' These shared settings are what the form works from, so they are assigned before the
            ' form is created.
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            lannoNo.MailModule.RegistrationNo = "REG01"
            Using form As New lannoNo.frmDownloadOrder()
                form.Show()
                form.dtpFrom.Value = Date.Today.AddDays(-3)
                form.dtpTo.Value = Date.Today
                form.btnSearch.PerformClick()
                Assert.Equal(2, form.dg.Rows.Count)
                ' The new party gets its creation date from the web customer and code 102, one
                ' past the existing party 101; that code is written back to W1 on the server and
                ' shown in column 11.
                Dim created = company.Query("SELECT pcode, pname, EcomCustomer, cdate FROM party WHERE EcomCustomer='W1'").Rows
                Assert.Equal(1, created.Count)
                Assert.Equal(New Date(2026, 11, 5), CDate(created(0)("cdate")))
                Assert.Equal(102, CInt(created(0)("pcode")))
                Assert.Equal(102L, server.Query("SELECT pcode FROM WebCustomer WHERE sno='W1'").Rows(0)(0))
                Assert.Equal("102", form.dg.Rows(0).Cells(11).Value)

                For Each row As DataGridViewRow In form.dg.Rows
                    row.Cells(0).Value = True
                Next
                form.btnDownload.PerformClick()
                Assert.StartsWith("Total 2 Order Generated Successfully!", boxes.Last)

                Dim orders = company.Query("SELECT * FROM orderin ORDER BY SNO").Rows
                Assert.Equal(2, orders.Count)
                Assert.Equal(102, CInt(orders(0)("PCODE")))
                Assert.Equal("O1", orders(0)("REFNO"))
                Assert.Equal(101, CInt(orders(1)("PCODE")))
                Dim items = company.Query("SELECT * FROM orderindetail WHERE SNO=1 ORDER BY PRODUCTPOS").Rows
                Assert.Equal(2, items.Count)
                ' The item ordered with no batch gets B100 and the stock sale rate 110 in place of
                ' the ordered 100, so its tax is 12% of 110 × 2 = 26.4.
                Assert.Equal("B100", items(0)("BATCHNO"))
                Assert.Equal(110.0, CDbl(items(0)("RATE")))
                Assert.Equal("GST12", items(0)("TAXPER"))
                Assert.Equal(26.4D, Math.Round(CDec(items(0)("TAX")), 2))
                ' The second item keeps S9. Its tax of 14.4 is 12% of 60 × 2 = 120 before the
                ' discount, and its net of 116.4 is 120 less 15% (102) plus that tax.
                Assert.Equal("S9", items(1)("BATCHNO"))
                Assert.Equal(14.4D, Math.Round(CDec(items(1)("TAX")), 2))
                Assert.Equal(116.4D, Math.Round(CDec(items(1)("NETAMOUNT")), 2))
                ' The order total of 340 is 110 × 2 plus 60 × 2, before tax and discount.
                Assert.Equal(340D, CDec(orders(0)("TOTAL")))
                Assert.Equal(4L, company.Scalar("SELECT COUNT(*) FROM orderindetail"))
                ' Only the two downloaded orders are marked, and O3 is not.
                Assert.Equal(2L, server.Query("SELECT COUNT(*) FROM OnlineOrder WHERE status='DOWNLOADED'").Rows(0)(0))

                ' A second search finds nothing, because both orders are now marked.
                form.btnSearch.PerformClick()
                Assert.Equal(0, form.dg.Rows.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TaxAndMultiDiscountFollowThePlans()
        Using company As New CompanyFile()
            SeedCompany(company)
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            Using form As New lannoNo.frmDownloadOrder()
                ' The 24 is 12% of 100 × 2 under GST12, and an unknown plan gives 0.
                Assert.Equal(24.0, form.TaxCal_NET(100, 0, 2, 0, 10, "GST12", 0, 0, 0, 0), 6)
                Assert.Equal(0.0, form.TaxCal_NET(100, 0, 2, 0, 10, "NOPLAN", 0, 0, 0, 0), 6)
                ' With no saleplan row, the three discounts compound: 1 − 0.90 × 0.95 × 0.98 =
                ' 0.1621, giving 16.21.
                Assert.Equal(16.21, form.dmCalculateMultiDiscountBasedOnPlan("GST12", 10, 5, 2, 0), 6)
                company.Execute("INSERT INTO saleplan VALUES ('GST12',0,1,2,0)")
                ' With the plan row in place, the result of 16.7 equals adding 10 and 5 to get 15,
                ' then compounding 2 on it: 1 − 0.85 × 0.98.
                Assert.Equal(16.7, form.dmCalculateMultiDiscountBasedOnPlan("GST12", 10, 5, 2, 0), 6)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptDownloadWritesTwoReceiptsPastTakenNumbersAndMarksThem()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            ' The counter row marks receipt number 1 as taken, so the two imported receipts are
            ' numbered 2 and 3.
            company.Execute("INSERT INTO xxx(sno,[no],name) VALUES ('[money]1','1','money')")
            ' M1, dated 2020, falls outside the searched range, so it is neither listed nor
            ' marked.
            server.Execute("INSERT INTO tblMoney(regno,Mno,mdate,partyname,cramount,mop,SalesMan,narration,salespersonno) VALUES " &
                           "('REG01','M7','" & Today & " 10:00:00','Ravi Kumar',500,'CASH','Anil','',4),('REG01','M8','" & Today & " 11:00:00','Asha Rao',300.5,'UPI','Anil','Advance',4),('REG01','M1','2020-01-01 10:00:00','Old',1,'CASH','',NULL,0)")
            server.Execute("INSERT INTO tblMoneyDetail(regno,mno,acctype,pcode,dramount,cramount,PAID) VALUES " &
                           "('REG01','M7','C',101,0,500,500),('REG01','M8','C',102,0,300.5,300.5)")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            lannoNo.MailModule.RegistrationNo = "REG01"
            Using form As New lannoNo.frmDownloadMoney()
                form.Show()
                form.dtpFrom.Value = Date.Today.AddDays(-3)
                form.dtpTo.Value = Date.Today
                form.btnSearch.PerformClick()
                Assert.Equal(2, form.dg.Rows.Count)
                Assert.Equal("300.50", form.dg.Rows(1).Cells(4).Value)
                For Each row As DataGridViewRow In form.dg.Rows
                    row.Cells(0).Value = True
                Next
                form.btnDownload.PerformClick()
                Assert.StartsWith("Total 2 Money Receipt Has Been Imported!", boxes.Last)
            End Using
            Dim receipts = company.Query("SELECT * FROM [money] ORDER BY mno").Rows
            Assert.Equal(2, receipts.Count)
            ' The server's receipt number is kept in WEBMNO next to the local number.
            Assert.Equal("2", receipts(0)("mno"))
            Assert.Equal("M7", receipts(0)("WEBMNO"))
            Assert.Equal("3", receipts(1)("mno"))
            ' The narration gets the suffix shown here appended, and the receipt keeps the web
            ' receipt's date, which is today.
            Assert.Equal("Advance. From PMS App", receipts(1)("narration"))
            Assert.Equal(Date.Today, CDate(receipts(1)("mdate")))
            Dim details = company.Query("SELECT * FROM moneydetail WHERE mno='3'").Rows
            Assert.Equal(1, details.Count)
            Assert.Equal(300.5D, CDec(details(0)("cramount")))
            ' Both imported receipts are marked as downloaded on the server.
            Assert.Equal(2L, server.Query("SELECT COUNT(*) FROM tblMoney WHERE downloadstatus=1").Rows(0)(0))
        End Using
    End Sub

End Class
