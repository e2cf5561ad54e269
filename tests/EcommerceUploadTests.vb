''' <summary>
''' Drives the e-commerce upload form and checks what reaches the receiver store,
''' ecommerce/REG01/store.db under the server's data folder. The server's EcommTableList names the
''' tables to send and their key columns. A full run (cbUploadAll) sends every row, while an
''' incremental run sends the rows logged in userlog or userlogproduct. The first test uses the
''' start button and meets the licence refusal; the others pass their own session, whose token
''' issuer approves every request. Product images travel with the products and can be fetched back
''' when missing locally.
''' </summary>
Public Class EcommerceUploadTests

    Private Shared Function OpenForm(company As CompanyFile) As lannoNo.frmFrmPMSDataIntegration
        ' The shared settings and the form's own labels get the same connection string and licence
        ' number.
        lannoNo.MailModule.ConnectionString = company.ConnectionString
        lannoNo.MailModule.RegistrationNo = "REG01"
        Dim form As New lannoNo.frmFrmPMSDataIntegration()
        form.lblConstr.Text = company.ConnectionString
        form.lblRegNo.Text = "REG01"
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' A test's own token issuer: the run begins behind the licence check the stand-in refuses.
    ''' </summary>
    Private Shared Function OwnSession() As lannoNo.EcommerceUploadAuthorizationSession
        ' The issuer answers OK plus a token built from the action and resource for every request,
        ' so uploads proceed without the server's licence check.
        Return New lannoNo.EcommerceUploadAuthorizationSession("REG01", Function(reg, action, resource, sha) "OK|PMSAUTH1." & action & "." & resource)
    End Function

    Private Shared Function ReceiverStore(server As StandInServer) As CompanyFile
        ' Opens the receiver's store file as a CompanyFile so its tables can be queried.
        Return New CompanyFile(IO.Path.Combine(server.DataFolder, "ecommerce", "REG01", "store.db"))
    End Function

    <Fact>
    Public Sub TheRefusedTokenEndsTheUploadWithTheLicenceMessage()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            server.Execute("INSERT INTO EcommTableList VALUES ('party','pcode')")
            company.Execute("INSERT INTO party(pcode,pname) VALUES (1,'A')")
            Using form = OpenForm(company)
                form.cbUploadAll.Checked = True
                form.btnStartUpload.PerformClick()
                Assert.StartsWith("Upload finished with errors", form.lblInfo.Text)
                Assert.Contains("The licence is not active or upload-enabled. Please contact PMS Central Support Center.", form.lblInfo.Text)
                Assert.Contains("Level1 Has No Record Found!", boxes.Texts(0))
            End Using
            ' Either the store file does not exist or it has no PARTY table; the existence check
            ' comes first, so the store is opened only when it is already present.
            Assert.False(IO.File.Exists(IO.Path.Combine(server.DataFolder, "ecommerce", "REG01", "store.db")) AndAlso ReceiverStore(server).Query("SELECT name FROM sqlite_master WHERE name='PARTY'").Rows.Count > 0)
        End Using
    End Sub

    <Fact>
    Public Sub BehindTheLicenceTablesAndImagesReachTheStoreAndARefusedTableIsReported()
        Dim photos = IO.Path.Combine(Application.StartupPath, "ProductPhotograph")
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            server.Execute("INSERT INTO EcommTableList VALUES ('product','pno1'),('stock','pno1'),('party','pcode')")
            ' Only product 1 has an image path, and its file is written below under
            ' ProductPhotograph beside the exe.
            company.Execute("INSERT INTO product(pno1,pname,ImgProductPath) VALUES (1,'Paracetamol','p1.jpg'),(2,'Syrup',NULL)")
            company.Execute("INSERT INTO stock(pno1,batchno,Quantity) VALUES (1,'B1',5),(1,'B2',7)")
            company.Execute("INSERT INTO party(pcode,pname,cdate) VALUES (1,'Ravi','2026-12-01 09:30:00'),(2,'Asha',NULL)")
            IO.Directory.CreateDirectory(photos)
            Dim image = New Byte() {137, 80, 78, 71, 1, 2, 3, 4, 5}
            IO.File.WriteAllBytes(IO.Path.Combine(photos, "p1.jpg"), image)
            Try
                Using form = OpenForm(company)
                    form.cbUploadAll.Checked = True
                    form.AdvanceCheckBox.Checked = True
                    ' The run returns False and reports stock as FAILED; stock is keyed on pno1
                    ' alone, and both of its rows have pno1 1.
                    Assert.False(form.RunEcommerceUpload(OwnSession()))
                    Assert.True(form.lblInfo.Text.Contains("stock: FAILED|DATA|STOCK|"), form.lblInfo.Text)
                    ' Tables that went through are not named in the info text.
                    Assert.DoesNotContain("product:", form.lblInfo.Text)
                    Dim received = ReceiverStore(server)
                    Assert.Equal(2L, received.Scalar("SELECT COUNT(*) FROM PRODUCT"))
                    Assert.Equal("Ravi", received.Scalar("SELECT PNAME FROM PARTY WHERE PCODE=1"))
                    ' The party's cdate arrives as the same date and time.
                    Assert.Equal(New DateTime(2026, 12, 1, 9, 30, 0), CDate(received.Scalar("SELECT CDATE FROM PARTY WHERE PCODE=1")))
                    ' The image is stored once under its file name, p1.jpg.
                    Assert.Equal(1L, received.Scalar("SELECT COUNT(*) FROM ProductImage WHERE name='p1.jpg'"))

                    ' The change to party 1 is logged in userlog, and stock is taken off the list
                    ' before the incremental run that follows.
                    company.Execute("UPDATE party SET pname='Ravi Kumar' WHERE pcode=1")
                    company.Execute("INSERT INTO userlog VALUES ('party','pcode','1')")
                    server.Execute("DELETE FROM EcommTableList WHERE TableName='stock'")
                    form.cbUploadAll.Checked = False
                    Assert.True(form.RunEcommerceUpload(OwnSession()))
                    ' Party 1 is replaced rather than added again, and the log is emptied after
                    ' the run.
                    Assert.Equal(2L, received.Scalar("SELECT COUNT(*) FROM PARTY"))
                    Assert.Equal("Ravi Kumar", received.Scalar("SELECT PNAME FROM PARTY WHERE PCODE=1"))
                    Assert.Equal(0L, company.Scalar("SELECT COUNT(*) FROM userlog"))

                    IO.File.Delete(IO.Path.Combine(photos, "p1.jpg"))
                    ' With the local copy deleted, one image is fetched back with its original
                    ' bytes.
                    Assert.Equal(1, form.DownloadMissingProductImages(OwnSession()))
                    Assert.Equal(image, IO.File.ReadAllBytes(IO.Path.Combine(photos, "p1.jpg")))
                End Using
            Finally
                IO.Directory.Delete(photos, True)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AFullUploadKeepsEveryProductAndStockRowAndAnIncrementalOneMergesTheLoggedProducts()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            ' Here stock is keyed on both pno1 and batchno.
            server.Execute("INSERT INTO EcommTableList VALUES ('product','pno1'),('stock','pno1,batchno')")
            company.Execute("INSERT INTO product(pno1,pname) VALUES (1,'Paracetamol'),(2,'Syrup'),(3,'Balm')")
            company.Execute("INSERT INTO stock(pno1,batchno,Quantity) VALUES (1,'B1',5),(2,'B2',7),(3,'B3',9)")
            company.Execute("INSERT INTO userlogproduct VALUES (2)")
            Using form = OpenForm(company)
                form.cbUploadAll.Checked = True
                Assert.True(form.RunEcommerceUpload(OwnSession()), form.lblInfo.Text)
                Dim received = ReceiverStore(server)
                Assert.Equal(3L, received.Scalar("SELECT COUNT(*) FROM PRODUCT"))
                Assert.Equal(3L, received.Scalar("SELECT COUNT(*) FROM STOCK"))

                company.Execute("UPDATE product SET pname=pname || ' New'")
                company.Execute("INSERT INTO userlogproduct VALUES (2)")
                form.cbUploadAll.Checked = False
                ' Every product name changed, but only product 2 is logged, so only it gets the
                ' new name on the receiver; stock keeps its 3 rows.
                Assert.True(form.RunEcommerceUpload(OwnSession()), form.lblInfo.Text)
                Assert.Equal("Paracetamol,Syrup New,Balm", String.Join(",", received.Query("SELECT PNAME FROM PRODUCT ORDER BY PNO1").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)))))
                Assert.Equal(3L, received.Scalar("SELECT COUNT(*) FROM STOCK"))
            End Using
        End Using
    End Sub

End Class
