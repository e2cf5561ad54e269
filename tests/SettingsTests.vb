''' <summary>
''' Checks the two settings screens that store their choices as rows of webRelatedParameter in the
''' company file, keyed by FIELDNAME1. Each test sets controls, presses submit and reads the rows
''' back with SQLite. It then opens a fresh form to prove that loading puts the same rows back into
''' the controls. Both forms take their connection from MailModule.ConnectionString, which each test
''' sets before creating the form.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub ControlPanelSubmitWritesItsSevenRowsAndReopeningShowsThem()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            ' This is the only party, and the test never picks one, yet its name ends up in the
            ' PMSAPPDEFPROVIEW row's FiledUsedName and back in GCompComboBox.
            company.Execute("INSERT INTO party(pcode,pname,accounttype) VALUES (7,'Cipla Ltd',2)")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            Using form As New lannoNo.frmControlPanel()
                form.Show()
                form.ddlSaleRateChange.SelectedIndex = 2
                form.PcsCaseComboBox.SelectedIndex = 1
                form.CompanyRadioButton.Checked = True
                form.TextBoxBatchHeader.Text = "Batch"
                form.CBPE.SelectedIndex = 4
                form.CheckBoxOrderOTP.Checked = True
                ' Submit writes exactly seven rows. The rate change row stores 1 in FIELDVALUE1
                ' although list index 2 was chosen, and the JSON in the ECommSettingJson row holds
                ' PEDiscount as true.
                form.btnSubmit.PerformClick()
            End Using
            Assert.Equal("  Successful  ", boxes.Last)
            Dim rows = company.Query("SELECT FIELDNAME1, FIELDVALUE1, FiledUsedName, FIELDVALUE3 FROM webRelatedParameter")
            Assert.Equal(7, rows.Rows.Count)
            Assert.Equal(1.0, rows.Select("FIELDNAME1='PMSAPPSRATECHANGE'")(0)("FIELDVALUE1"))
            Assert.Equal("Cipla Ltd", rows.Select("FIELDNAME1='PMSAPPDEFPROVIEW'")(0)("FiledUsedName"))
            Assert.Contains("""PEDiscount"":true", CStr(rows.Select("FIELDNAME1='ECommSettingJson'")(0)("FIELDVALUE3")))

            ' A new form reads the rows back, and every control returns to the value it had before
            ' submit.
            Using form As New lannoNo.frmControlPanel()
                form.Show()
                Assert.Equal(2, form.ddlSaleRateChange.SelectedIndex)
                Assert.Equal(1, form.PcsCaseComboBox.SelectedIndex)
                Assert.True(form.CompanyRadioButton.Checked)
                Assert.Equal("Cipla Ltd", form.GCompComboBox.Text)
                Assert.Equal("Batch", form.TextBoxBatchHeader.Text)
                Assert.Equal(4, form.CBPE.SelectedIndex)
                Assert.True(form.CheckBoxOrderOTP.Checked)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CatalogueSubmitWritesItsRowsAndTheCompanyRowFillsTheHeadings()
        Using company As New CompanyFile(), boxes As New MessageBoxes()
            ' The company row feeds the catalogue headings: name goes to txtcompany, sectorname to
            ' txtgroup and phone1 to TxtMobileNo.
            company.Execute("INSERT INTO company(name,phone1,sectorname) VALUES ('Sun Retail','9876500000','Pharma')")
            company.Execute("INSERT INTO [group](gno,groupname) VALUES (3,'Tablets')")
            lannoNo.MailModule.ConnectionString = company.ConnectionString
            Using form As New lannoNo.CatelogueManagement()
                form.Show()
                Assert.Equal("Sun Retail", form.txtcompany.Text)
                Assert.Equal("Pharma", form.txtgroup.Text)
                Assert.Equal("9876500000", form.TxtMobileNo.Text)
                form.Chkshowmrp.Checked = True
                form.Rbgroup.Checked = True
                form.RdDesc.Checked = True
                ' Submit writes one row for each catalogue key. With Rbgroup chosen, the product
                ' row holds the group name from the [group] table and the group-company row holds
                ' the company name.
                form.BtnSubmit.PerformClick()
            End Using
            Assert.Equal("Submit Successful", boxes.Last)
            Dim rows = company.Query("SELECT * FROM webRelatedParameter")
            Assert.Single(rows.Select("FIELDNAME1='PMSAPPCATELOGESHOWSALERATE'"))
            Assert.Equal(1.0, rows.Select("FIELDNAME1='PMSAPPCATELOGESHOWMRP'")(0)("FIELDVALUE1"))
            Assert.Equal("Tablets", rows.Select("FIELDNAME1='PMSAPPCATELOGEPRODUCT'")(0)("FiledUsedName"))
            Assert.Equal("Sun Retail", rows.Select("FIELDNAME1='PMSAPPCATELOGROUPCOMPANY'")(0)("FiledUsedName"))

            Using form As New lannoNo.CatelogueManagement()
                form.Show()
                Assert.True(form.Chkshowmrp.Checked)
                Assert.True(form.Rbgroup.Checked)
                Assert.Equal("Tablets", form.GCompComboBox.Text)
                ' Answering No to the question saves nothing.
                boxes.Answer = DialogResult.No
                form.Chkshowmrp.Checked = False
                form.BtnSubmit.PerformClick()
            End Using
            ' The MRP row still holds 1 after the box was unticked and the answer was No, so the
            ' row from the first submit is left as it was.
            Assert.Equal(1.0, company.Scalar("SELECT FIELDVALUE1 FROM webRelatedParameter WHERE FIELDNAME1='PMSAPPCATELOGESHOWMRP'"))
        End Using
    End Sub

End Class
