Imports Ionic.Zip

Public Class BillSettingAndTemplateTests

    ''' <summary>
    ''' A bill-set zip as the suite ships it: billset/gstbillset.accdb with three records.
    ''' </summary>
    Private Shared Function MakeBillSetZip(target As String) As String
        ' The bill set's own database holds GST A4, GST A5 and OLD, and each has one font row in
        ' distributionpara.
        Using billSet As New CompanyFile()
            billSet.Execute("INSERT INTO distributionparameter(recordname,billtype,[E&OE],papersize) VALUES ('GST A4','TAX','E&OE','A4'),('GST A5','TAX','','A5'),('OLD','RETAIL','','A4')")
            billSet.Execute("INSERT INTO distributionpara VALUES ('GST A4','font','Arial'),('GST A5','font','Tahoma'),('OLD','font','Courier')")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(target))
            Using zip As New ZipFile()
                ' Renaming the entry gives it the fixed name gstbillset.accdb, whatever the
                ' temporary file is called.
                zip.AddFile(billSet.Path, "billset").FileName = "billset/gstbillset.accdb"
                zip.Save(target)
            End Using
        End Using
        Return target
    End Function

    Private Shared Sub CleanStartupFolder()
        ' The folders and file are removed so that a later test cannot find a zip or extracted
        ' bill set left by an earlier one.
        For Each path In {IO.Path.Combine(Application.StartupPath, "OPERATION"), IO.Path.Combine(Application.StartupPath, "billset")}
            If IO.Directory.Exists(path) Then IO.Directory.Delete(path, True)
        Next
        ' File.Delete raises no error when the file is absent.
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "gstbillset.accdb"))
    End Sub

    Private Shared Function OpenBillSetting(company As CompanyFile) As lannoNo.frmBillSettingSync
        Dim form As New lannoNo.frmBillSettingSync()
        form.lblPmsCon.Text = company.ConnectionString
        form.lblBillCon.Text = ""
        form.lblLicno.Text = "REG01"
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub OfflineImportListsTheNewRecordsAndSaveCopiesTheTickedOnes()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            ' OLD already exists, so of the zip's three records only the two others count as new.
            company.Execute("INSERT INTO distributionparameter(recordname) VALUES ('OLD')")
            MakeBillSetZip(IO.Path.Combine(Application.StartupPath, "OPERATION", "BILLSET", "gst.zip"))
            Try
                Using form = OpenBillSetting(company)
                    form.chkOffLn.Checked = True
                    form.btnSearch.PerformClick()
                    ' Two rows: three records in the zip less OLD.
                    Assert.Equal(2, form.dgPara.Rows.Count)
                    form.chkSelect.Checked = True
                    form.Button2.PerformClick()
                    Assert.Equal("2 Bill Setting imported.", boxes.Last)
                End Using
                ' After the save there are three parameter rows (OLD plus two). There are two
                ' distributionpara rows, because only the imported records brought theirs.
                Assert.Equal("E&OE", company.Scalar("SELECT [E&OE] FROM distributionparameter WHERE recordname='GST A4'"))
                Assert.Equal(3L, company.Scalar("SELECT COUNT(*) FROM distributionparameter"))
                Assert.Equal("Tahoma", company.Scalar("SELECT fieldvalue FROM distributionpara WHERE recordname='GST A5'"))
                Assert.Equal(2L, company.Scalar("SELECT COUNT(*) FROM distributionpara"))
            Finally
                CleanStartupFolder()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DownloadBringsTheLicencesBillSetAndListsItsNewRecords()
        Using server As New StandInServer(), company As New CompanyFile(), boxes As New MessageBoxes()
            MakeBillSetZip(IO.Path.Combine(server.DataFolder, "files", "billset.example", "db", "billset", "REG01", "pmsBillSet.zip"))
            Try
                Using form = OpenBillSetting(company)
                    form.rdCommon.Checked = False
                    ' Download runs inside a message loop, as on the program's UI thread, which
                    ' brings back the events of the file download.
                    Dim started = DateTime.UtcNow
                    ' The first tick sets Tag, so the download starts only once and inside the
                    ' running loop. Later ticks end the loop once Button2 is enabled, or after 30
                    ' seconds.
                    Dim poll As New Timer() With {.Interval = 50}
                    AddHandler poll.Tick, Sub()
                                              If poll.Tag Is Nothing Then
                                                  poll.Tag = True
                                                  ' With this context, events raised for the download
                                                  ' are posted back to this thread's message loop.
                                                  Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                                  form.dmDownloadBillSet()
                                              ElseIf form.Button2.Enabled OrElse DateTime.UtcNow > started.AddSeconds(30) Then
                                                  poll.Stop()
                                                  Application.ExitThread()
                                              End If
                                          End Sub
                    poll.Start()
                    ' The earlier context is put back afterwards, so later tests on this thread do
                    ' not inherit the Windows Forms one.
                    Dim previous = Threading.SynchronizationContext.Current
                    Try
                        Application.Run()
                    Finally
                        Threading.SynchronizationContext.SetSynchronizationContext(previous)
                    End Try
                    ' The company has no bill-setting records, so all three are listed as new.
                    Assert.Equal(3, CType(form.dgPara.DataSource, DataTable).Rows.Count)
                    Assert.False(form.lblError.Visible)
                End Using
            Finally
                CleanStartupFolder()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' A pick ends the run with Application.Exit; its quit message is taken here, so the message
    ''' loops of later tests keep running.
    ''' </summary>
    Private Shared Sub TakeTheQuitMessage()
        ' If no quit message is waiting, the timer ends the loop itself after 200 ms.
        Dim drain As New Timer() With {.Interval = 200}
        AddHandler drain.Tick, Sub()
                                   drain.Stop()
                                   Application.ExitThread()
                               End Sub
        drain.Start()
        Application.Run()
        drain.Dispose()
    End Sub

    <Fact>
    Public Sub FrequentProductsListThePartysSalesAndEditingOneLineKeepsTheOtherLinesTicked()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            ' Party 101 bought Paracet at 20 (SA-11) and 22 (SA-12), and bought Amoxy only in
            ' SA-11.
            company.Execute("INSERT INTO product(pno1,pname,pack1,pack2) VALUES (1,'Paracet 500','10','1'),(2,'Amoxy 250','6','1')")
            company.Execute("INSERT INTO sale(invno,invdate,pcode) VALUES ('SA-11','2026-12-01 00:00:00',101),('SA-12','2026-12-05 00:00:00',101)")
            company.Execute("INSERT INTO saledetail(invno,pno1,productpos,quantity,freequantity,rate) VALUES ('SA-11',1,1,5,0,20),('SA-11',2,2,4,1,50),('SA-12',1,1,5,0,22)")
            Dim file = IO.Path.Combine(Application.StartupPath, "asSaleItemTemp.txt")
            ' Started as the program is with /template, the connection string, party code 101 and
            ' the party name.
            Dim form = DirectCast(Global.lannoNo.My.MyApplication.CreateStartForm(New String() {"/template", company.ConnectionString, "101", "Gamma Stores"}), lannoNo.asFrmTemplate)
            Try
                form.Show()
                Assert.Equal({"Paracet 500", "Amoxy 250"}, form.dg3.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(2).Value)))
                ' 22 is the rate of the later sale, SA-12.
                Assert.Equal(22.0, CDbl(form.dg3.Rows(0).Cells(6).Value))
                ' Moving into column 7 of another row must leave row 0 ticked.
                form.dg3.CurrentCell = form.dg3.Rows(1).Cells(7)
                Assert.True(CBool(form.dg3.Rows(0).Cells(0).Value))

                form.ComboBox2.SelectedIndex = 0
                FormDriver.Raise(form, "ComboBox2_SelectionChangeCommitted", EventArgs.Empty)
                ' Row 1 is SA-11, so the list shows SA-12 first.
                form.dg1.CurrentCell = form.dg1.Rows(1).Cells(2)
                Assert.Equal("Invoice No: SA-11 items list.", form.lblItemList.Text)
                form.dg3.CurrentCell = form.dg3.Rows(1).Cells(7)
                ' Amoxy's quantity changes from 4 to 9. Moving to the next cell commits the edit.
                form.dg3.EditingControl.Text = "9"
                form.dg3.CurrentCell = form.dg3.Rows(1).Cells(8)
                form.btnAcceptItems.PerformClick()
                TakeTheQuitMessage()
                ' Each line is cut before its third "|PMS|". For "1|PMS|Paracet 500|PMS|5|PMS|…",
                ' searching from 6 finds the second marker, and searching 5 past it finds the
                ' third. That leaves "1|PMS|Paracet 500|PMS|5".
                Assert.Equal({"1|PMS|Paracet 500|PMS|5", "2|PMS|Amoxy 250|PMS|9"}, IO.File.ReadAllLines(file).Select(Function(l) l.Substring(0, l.IndexOf("|PMS|", l.IndexOf("|PMS|", 6) + 5))))
            Finally
                form.Dispose()
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheTemplateDialogNamesAnInvoiceThatTheListShowsAndAPickWritesTheXml()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            company.Execute("INSERT INTO party(pcode,pname) VALUES (101,'Ravi Kumar')")
            company.Execute("INSERT INTO sale(invno,invdate,pcode,noitem,gross) VALUES ('S1','2026-12-01 00:00:00',101,2,150),('S2','2026-12-02 00:00:00',101,1,40)")
            company.Execute("INSERT INTO saledetail(invno,pno1,productpos,quantity,rate) VALUES ('S1',1,1,1,100),('S1',2,2,1,50),('S2',1,1,1,40)")
            ' The template-name dialog is modal, so this timer fills in "Monthly Ravi" and presses
            ' OK whenever the dialog is visible.
            Dim dialogs As New Timer() With {.Interval = 30}
            AddHandler dialogs.Tick, Sub()
                                         For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Name = "frmTemplateName" AndAlso f.Visible).ToList()
                                             dialog.Controls("txtTemplateName").Text = "Monthly Ravi"
                                             CType(dialog.Controls("btnOK"), Button).PerformClick()
                                         Next
                                     End Sub
            dialogs.Start()
            Dim xml = IO.Path.Combine(Application.StartupPath, "xmlInvoiceTemplate.xml")
            Try
                Using form As New lannoNo.asFrmTemplate()
                    form.lblConnectionString.Text = company.ConnectionString
                    form.lblPartyCode.Text = "101"
                    form.lblPartyName.Text = "Ravi Kumar"
                    form.Show()
                    form.ComboBox2.SelectedIndex = 0
                    FormDriver.Raise(form, "ComboBox2_SelectionChangeCommitted", EventArgs.Empty)
                    ' Both invoices of party 101, S1 and S2, are listed.
                    Assert.Equal(2, form.dg1.Rows.Count)
                    ' The program's own OleDb connection type (a name the test's references make ambiguous).
                    Dim connection As Object = Activator.CreateInstance(GetType(lannoNo.asFrmTemplate).Assembly.GetType("System.Data.OleDb.OleDbConnection"), company.ConnectionString)
                    connection.Open()
                    ' The dialog answers the name it was given, and the test then checks that the
                    ' name was written into S1's sale row.
                    Assert.Equal("Monthly Ravi", lannoNo.asMdlTemplateMaster.asShowTemplateDialog(form, "S1", "SALE", "", connection))
                    connection.Close()
                    Assert.Equal("Monthly Ravi", company.Scalar("SELECT TEMPLATENAME FROM sale WHERE invno='S1'"))
                    form.cbTemplates.Checked = True
                    Assert.Equal("Monthly Ravi", form.dg2.Rows(0).Cells(2).Value)
                    ' The 2 is S1's item count (noitem).
                    Assert.Equal(2, CInt(form.dg2.Rows(0).Cells(4).Value))

                    form.dg1.CurrentCell = form.dg1.Rows(1).Cells(0)
                    ' Row 1 is S1. Clicking it is a pick, which writes xmlInvoiceTemplate.xml and
                    ' calls Application.Exit.
                    FormDriver.Raise(form, "dg1_CellClick", New DataGridViewCellEventArgs(0, 1))
                End Using
                TakeTheQuitMessage()
                Dim written = XDocument.Load(xml)
                Assert.Equal("INV", written.Root.Element("Product").Element("TYPE").Value)
                Assert.Equal("S1", written.Root.Element("Product").Element("INVNO").Value)
            Finally
                ' The timer is stopped so that it cannot press buttons in the dialogs of later
                ' tests.
                dialogs.Stop()
                IO.File.Delete(xml)
            End Try
        End Using
    End Sub

End Class
