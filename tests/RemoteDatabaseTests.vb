''' <summary>
''' Checks the sync screens that move rows between the company file and the licence's remote SQLite
''' file, which the server keeps under its data folder. Each test seeds both sides with SQL and
''' points MailModule at the company file and registration REG01. It then clicks the form's buttons
''' and reads the counts from the last message box before checking the rows themselves. Pressing a
''' button a second time shows that repeated runs update existing rows instead of adding them again.
''' </summary>
Public Class RemoteDatabaseTests

    ''' <summary>
    ''' The licence's remote database as the stand-in serves it: its data folder's remote/REG01.db.
    ''' </summary>
    Private Shared Function RemoteFile(server As StandInServer) As CompanyFile
        ' The file is named after the registration number, so this path matches the REG01 that
        ' each test sets. CompanyFile runs its schema script only when the file does not exist
        ' yet.
        Return New CompanyFile(IO.Path.Combine(server.DataFolder, "remote", "REG01.db"))
    End Function

    <Fact>
    Public Sub PartySearchSyncsNewAndChangedRowsAndDownloadInsertsTheOnlineParties()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            Dim remote = RemoteFile(server)
            ' The remote party table lacks city and has a column the company file lacks, so the
            ' search must match columns by name: the company's city for party 101 survives the
            ' update.
            remote.Execute("ALTER TABLE party DROP COLUMN city")
            remote.Execute("ALTER TABLE party ADD COLUMN remoteonly varchar(10)")
            ' Null money and bit values are taken as 0.
            remote.Execute("INSERT INTO party(pcode,pname,accounttype,phone1,cdate,creditlimit,remoteonly,debit,billwisedetail) VALUES (101,'Ravi Kumar & Sons',1,'9800000001','2026-11-20 09:30:00',5000,'x',NULL,NULL),(201,'Meena Stores',1,'9822222222','2026-11-21 00:00:00',0,'y',NULL,NULL)")
            remote.Execute("INSERT INTO [STATE] VALUES (29,'Karnataka','29')")
            remote.Execute("INSERT INTO JobStatusMaster VALUES (1,'Open',1)")
            remote.Execute("INSERT INTO partydetail(pcode,contactname) VALUES (201,'Meena')")
            remote.Execute("INSERT INTO PartyCreditdetail VALUES (201,'SALE',1000,15)")
            company.Execute("INSERT INTO party(pcode,pname,accounttype,city) VALUES (101,'Ravi Kumar',1,'Pune')")
            ' tblParty holds two online parties for REG01, yet the download below imports only one
            ' of them, pcode 300.
            server.Execute("INSERT INTO tblParty(regno,pcode,pname,accounttype,phone1,cdate) VALUES ('REG01',300,'Online Buyer',1,'9833333333','2026-12-01 00:00:00'),('REG01',150,'Old Online',1,'','2026-01-01 00:00:00')")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            lannoNo.MailModule.RegistrationNo = "REG01"
            Using form As New lannoNo.frmDownloadParty()
                form.Show()
                ' Party 101 already exists in the company file and counts as updated, while 201 is
                ' new and counts as inserted, giving 1 and 1. The state, the credit detail and
                ' 201's null debit (stored as 0) arrive in the same search.
                form.btnSearch.PerformClick()
                Assert.Contains("Total Party Inserted: 1" & Environment.NewLine & "Total Party Updated: 1", boxes.Last)
                Assert.Contains("Total State Inserted: 1", boxes.Last)
                Dim ravi = company.Query("SELECT * FROM party WHERE pcode=101").Rows(0)
                Assert.Equal("Ravi Kumar & Sons", ravi("pname"))
                Assert.Equal("Pune", ravi("city"))
                Assert.Equal(New DateTime(2026, 11, 20, 9, 30, 0), CDate(ravi("cdate")))
                Assert.Equal(5000D, CDec(ravi("creditlimit")))
                Assert.Equal("Meena Stores", company.Scalar("SELECT pname FROM party WHERE pcode=201"))
                Assert.Equal(0D, CDec(company.Scalar("SELECT debit FROM party WHERE pcode=201")))
                Assert.Equal("Karnataka", company.Scalar("SELECT statename FROM [STATE] WHERE stateno=29"))
                Assert.Equal(1L, company.Scalar("SELECT COUNT(*) FROM PartyCreditdetail WHERE pcode=201"))

                ' The first download imports one party; the second click imports 0, so a party
                ' already present is not added twice.
                form.btnDownload.PerformClick()
                Assert.StartsWith("Total 1 Party Has Been Imported!", boxes.Last)
                Assert.Equal("Online Buyer", company.Scalar("SELECT pname FROM party WHERE pcode=300"))
                form.btnDownload.PerformClick()
                Assert.StartsWith("Total 0 Party Has Been Imported!", boxes.Last)

                ' Both remote parties now exist locally, so this search reports 0 inserted and 2
                ' updated, counting 101 even though only 201 changed. The company file then holds
                ' 101, 201 and 300, which is three rows.
                remote.Execute("UPDATE party SET phone1='9899999999' WHERE pcode=201")
                form.btnSearch.PerformClick()
                Assert.Contains("Total Party Inserted: 0" & Environment.NewLine & "Total Party Updated: 2", boxes.Last)
                Assert.Equal("9899999999", company.Scalar("SELECT phone1 FROM party WHERE pcode=201"))
                Assert.Equal(3L, company.Scalar("SELECT COUNT(*) FROM party"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SaleUploadUpsertsTheSalesOfTheRangeIntoTheRemoteDatabase()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            Dim remote = RemoteFile(server)
            ' S1 and S2 fall inside the picked range and S3 does not. S1 has two detail lines and
            ' S2 one, hence 2 sales and 3 detail lines inserted.
            company.Execute("INSERT INTO sale(invno,invdate,pcode,noitem,gross,total) VALUES ('S1','2026-12-01 00:00:00',101,2,150,150),('S2','2026-12-02 00:00:00',102,1,40,40),('S3','2026-11-01 00:00:00',101,1,10,10)")
            company.Execute("INSERT INTO saledetail(invno,pno1,batchno,productpos,quantity,rate,amount) VALUES ('S1',1,'B100',1,1,100,100),('S1',2,'S9',2,1,50,50),('S2',1,'B100',1,1,40,40),('S3',1,'B100',1,1,10,10)")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            lannoNo.MailModule.RegistrationNo = "REG01"
            Using form As New lannoNo.frmUploadSale()
                form.Show()
                form.dtpFrom.Value = New Date(2026, 12, 1)
                form.dtpTo.Value = New Date(2026, 12, 2)
                form.btnUpload.PerformClick()
                Assert.StartsWith("Total Sale Inserted: 2" & Environment.NewLine & "Total Sale Updated: 0" & Environment.NewLine & "Total Sale Detail Inserted: 3", boxes.Last)
                Assert.Equal(2L, remote.Scalar("SELECT COUNT(*) FROM sale"))
                Assert.Equal(0L, remote.Scalar("SELECT COUNT(*) FROM sale WHERE invno='S3'"))
                Assert.Equal(50.0, CDbl(remote.Scalar("SELECT rate FROM saledetail WHERE invno='S1' AND pno1=2")))
                Assert.Equal(New Date(2026, 12, 1), CDate(remote.Scalar("SELECT invdate FROM sale WHERE invno='S1'")))

                ' Uploading the same range again reports both sales as updated rather than
                ' inserted, and carries S1's new gross of 160 to the remote file.
                company.Execute("UPDATE sale SET gross=160 WHERE invno='S1'")
                form.btnUpload.PerformClick()
                Assert.StartsWith("Total Sale Inserted: 0" & Environment.NewLine & "Total Sale Updated: 2", boxes.Last)
                Assert.Equal(160D, CDec(remote.Scalar("SELECT gross FROM sale WHERE invno='S1'")))
            End Using
        End Using
    End Sub

End Class
