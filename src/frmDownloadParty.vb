' Pulls party records from an online source into the local party table in two steps. Search runs a
' server-to-local party sync over a connection string chosen by licence. It then asks a web
' service for online parties newer than the highest local pcode and keeps them in dsOnlineParty.
' Download inserts every row of that set's tblParty table into the local party table, reports the
' count, and empties the grid and the set, so Search has to run before Download has anything to
' insert. A small context menu lets the user pick an option whose caption is shown in a label.
Imports Ionic.Zip
Imports System.Drawing.Printing
Imports System.ServiceModel
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports System.Net.Security

Public Class frmDownloadParty
    ''' <summary>
    ''' Form-level data set read by btnDownload; the download empties it, so a second click
    ''' submits no rows until new data is loaded.
    ''' </summary>
    Dim dsOnlineParty As New DataSet
    ''' <summary>
    ''' Shared by the label and the button, and acts only on a left click. Because sender is typed
    ''' Object, the ContextMenuStrip assignments and the Show call are late-bound, and On Error
    ''' Resume Next makes any failure among them pass silently.
    ''' </summary>
    Private Sub btnShowEcommerceDownloadOption_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblEcommDownOption.MouseClick, btnShowEcommerceDownloadOption.MouseClick
        On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            sender.ContextMenuStrip = Nothing
            sender.ContextMenuStrip = cmsEcommDownloadOption
            ' e.Location is relative to the clicked control, so the menu opens where the pointer
            ' was over that label or button.
            cmsEcommDownloadOption.Show(sender, e.Location)
        End If
    End Sub

    ''' <summary>
    ''' Each of the three option items copies its own caption into the label, so the label text
    ''' always shows the last option picked.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub

    Private Sub DownloadedToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadedToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub

    Private Sub AllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AllToolStripMenuItem.Click
        lblEcommDownOption.Text = sender.Text
    End Sub

    ''' <summary>
    ''' Fills dsOnlineParty, the data that btnDownload_Click later writes into the local database.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Dim ser As New clsServerPartySyncToLocal.clsServerToLocalSync
        Dim PmsWeb As New pmsservice.pmsWebService
        Dim strConnectionString As String = ""
        Dim strLocalConnectionString As String = MailModule.ConnectionString

        ' The remote connection string is looked up by registration number, while the local one
        ' comes straight from MailModule.ConnectionString.
        strConnectionString = dmGetLicenseWiseConnectionString(MailModule.RegistrationNo)
        ' The check ignores case, and it only adds a provider when none is named. For example,
        ' "Data Source=srv;Initial Catalog=db" becomes "Provider=SQLOLEDB;Data Source=srv;Initial
        ' Catalog=db", while a string already holding "PROVIDER=..." is left as it is.
        If strConnectionString.ToLower.Contains("provider") = False Then
            strConnectionString = "Provider=SQLOLEDB;" & strConnectionString
        End If

        ' The local string is the first argument and the remote one the second, and this sync
        ' finishes before the local max(pcode) is read below.
        ser.SyncDownPartyData(strLocalConnectionString, strConnectionString)

        ' Parties created online after the last local one wait in dsOnlineParty for Download Party.
        Dim WsApp As New PmsAppServices.pmsWebService
        ' The service address is the value returned by asReturnValues for this registration number
        ' with arguments 1 and 3, followed by "/pmswebservice.asmx". The call goes through a
        ' separate PmsAppServices proxy, not the pmsservice one used to get the address.
        WsApp.Url = PmsWeb.asReturnValues(MailModule.RegistrationNo, 1, 3) & "/pmswebservice.asmx"
        ' The highest pcode in the local party table is sent to the service as text, so the
        ' service decides which online parties count as newer than it.
        Dim lastRecord As String = pmsFillDataTable("Select max(pcode) as tot from party", strLocalConnectionString).Rows(0)("tot").ToString
        ' The result replaces the whole data set, so an earlier search that was never downloaded
        ' is discarded here.
        dsOnlineParty = WsApp.GetOnlineParty(MailModule.RegistrationNo, lastRecord)
    End Sub

    ''' <summary>
    ''' Inserts every row that Search loaded into the local party table, then resets the form's
    ''' data.
    ''' </summary>
    Private Sub btnDownload_Click(sender As System.Object, e As System.EventArgs) Handles btnDownload.Click
        Dim SuccessRecord As Integer = 0
        ' All inserts share one open connection and no transaction, so each row is stored as soon
        ' as its command runs. If a row throws, the rows already inserted stay, and the message
        ' and the clearing steps below do not run.
        Using cn As New OleDb.OleDbConnection(MailModule.ConnectionString)
            cn.Open()
            ' Reads the table by the name "tblParty", so the set returned by the service must
            ' contain a table with exactly that name.
            For Each r As DataRow In dsOnlineParty.Tables("tblParty").Rows
                ' The command is rebuilt for each row. [range] and [status] are bracketed because
                ' they are reserved words. OleDbCommand binds parameters by their position, not by
                ' name, so the AddWithValue calls below must keep the same order as the column
                ' list.
                Dim sqlStr As String = "INSERT INTO party (pcode, pname, address1, address2, city, state, stdcode, email, debit, credit, bname, baccount, opening, odate, accounttype, ceregno, [range], ecc, transport, cdate, partydistrict, creditlimit, creditdays, msrno, prefby, less, [status], billingon, contactperson, billwisedetail, dropening, cropening, phone1, phone2, phone3, pincode, faxno, cstno, bstno, accountorder, interestrate, dlno, billsforlock, PrintName, LockingDays, dlno2, address3, Supplier, Validupto1, Validupto2, FoodLicenceNo, monthlygross, sqlflag, sqlite, dl1valid, dl2valid, refcode, baccountNo, bbranchName, bbranchcode, IFSCCODE, statecode, ImgPartyPath, PLACEOFSUPPLY, PLACEOFDELIVERY, gstintype, Aadhaarno, pancardno, partytype, SEZTYPE, UINNO, FoodLicenseExpDate, PartyDistanceInKM, TransModeNo, Modoftransport, Depreciation, prodRateYesNo, groupProdTaxYesNo, compNameYesNo, extraAdjYesNo, oprCreditLimitYesNo, defaultcashcredit, TransID, StaffPerson, EcomCustomer) VALUES (@pcode, @pname, @address1, @address2, @city, @state, @stdcode, @email, @debit, @credit, @bname, @baccount, @opening, @odate, @accounttype, @ceregno, @range, @ecc, @transport, @cdate, @partydistrict, @creditlimit, @creditdays, @msrno, @prefby, @less, @status, @billingon, @contactperson, @billwisedetail, @dropening, @cropening, @phone1, @phone2, @phone3, @pincode, @faxno, @cstno, @bstno, @accountorder, @interestrate, @dlno, @billsforlock, @PrintName, @LockingDays, @dlno2, @address3, @Supplier, @Validupto1, @Validupto2, @FoodLicenceNo, @monthlygross, @sqlflag, @sqlite, @dl1valid, @dl2valid, @refcode, @baccountNo, @bbranchName, @bbranchcode, @IFSCCODE, @statecode, @ImgPartyPath, @PLACEOFSUPPLY, @PLACEOFDELIVERY, @gstintype, @Aadhaarno, @pancardno, @partytype, @SEZTYPE, @UINNO, @FoodLicenseExpDate, @PartyDistanceInKM, @TransModeNo, @Modoftransport, @Depreciation, @prodRateYesNo, @groupProdTaxYesNo, @compNameYesNo, @extraAdjYesNo, @oprCreditLimitYesNo, @defaultcashcredit, @TransID, @StaffPerson, @EcomCustomer);"
                Using cm As New OleDb.OleDbCommand(sqlStr, cn)
                    ' Each value is taken from the DataRow as it stands: a DBNull passes through
                    ' as a database NULL, and AddWithValue infers the parameter type from the
                    ' value's runtime type. If tblParty lacks any of these columns, the row
                    ' indexer throws before the insert runs.
                    cm.Parameters.AddWithValue("@pcode", r("pcode"))
                    cm.Parameters.AddWithValue("@pname", r("pname"))
                    cm.Parameters.AddWithValue("@address1", r("address1"))
                    cm.Parameters.AddWithValue("@address2", r("address2"))
                    cm.Parameters.AddWithValue("@city", r("city"))
                    cm.Parameters.AddWithValue("@state", r("state"))
                    cm.Parameters.AddWithValue("@stdcode", r("stdcode"))
                    cm.Parameters.AddWithValue("@email", r("email"))
                    cm.Parameters.AddWithValue("@debit", r("debit"))
                    cm.Parameters.AddWithValue("@credit", r("credit"))
                    cm.Parameters.AddWithValue("@bname", r("bname"))
                    cm.Parameters.AddWithValue("@baccount", r("baccount"))
                    cm.Parameters.AddWithValue("@opening", r("opening"))
                    cm.Parameters.AddWithValue("@odate", r("odate"))
                    cm.Parameters.AddWithValue("@accounttype", r("accounttype"))
                    cm.Parameters.AddWithValue("@ceregno", r("ceregno"))
                    cm.Parameters.AddWithValue("@range", r("range"))
                    cm.Parameters.AddWithValue("@ecc", r("ecc"))
                    cm.Parameters.AddWithValue("@transport", r("transport"))
                    cm.Parameters.AddWithValue("@cdate", r("cdate"))
                    cm.Parameters.AddWithValue("@partydistrict", r("partydistrict"))
                    cm.Parameters.AddWithValue("@creditlimit", r("creditlimit"))
                    cm.Parameters.AddWithValue("@creditdays", r("creditdays"))
                    cm.Parameters.AddWithValue("@msrno", r("msrno"))
                    cm.Parameters.AddWithValue("@prefby", r("prefby"))
                    cm.Parameters.AddWithValue("@less", r("less"))
                    cm.Parameters.AddWithValue("@status", r("status"))
                    cm.Parameters.AddWithValue("@billingon", r("billingon"))
                    cm.Parameters.AddWithValue("@contactperson", r("contactperson"))
                    cm.Parameters.AddWithValue("@billwisedetail", r("billwisedetail"))
                    cm.Parameters.AddWithValue("@dropening", r("dropening"))
                    cm.Parameters.AddWithValue("@cropening", r("cropening"))
                    cm.Parameters.AddWithValue("@phone1", r("phone1"))
                    cm.Parameters.AddWithValue("@phone2", r("phone2"))
                    cm.Parameters.AddWithValue("@phone3", r("phone3"))
                    cm.Parameters.AddWithValue("@pincode", r("pincode"))
                    cm.Parameters.AddWithValue("@faxno", r("faxno"))
                    cm.Parameters.AddWithValue("@cstno", r("cstno"))
                    cm.Parameters.AddWithValue("@bstno", r("bstno"))
                    cm.Parameters.AddWithValue("@accountorder", r("accountorder"))
                    cm.Parameters.AddWithValue("@interestrate", r("interestrate"))
                    cm.Parameters.AddWithValue("@dlno", r("dlno"))
                    cm.Parameters.AddWithValue("@billsforlock", r("billsforlock"))
                    cm.Parameters.AddWithValue("@PrintName", r("PrintName"))
                    cm.Parameters.AddWithValue("@LockingDays", r("LockingDays"))
                    cm.Parameters.AddWithValue("@dlno2", r("dlno2"))
                    cm.Parameters.AddWithValue("@address3", r("address3"))
                    cm.Parameters.AddWithValue("@Supplier", r("Supplier"))
                    cm.Parameters.AddWithValue("@Validupto1", r("Validupto1"))
                    cm.Parameters.AddWithValue("@Validupto2", r("Validupto2"))
                    cm.Parameters.AddWithValue("@FoodLicenceNo", r("FoodLicenceNo"))
                    cm.Parameters.AddWithValue("@monthlygross", r("monthlygross"))
                    cm.Parameters.AddWithValue("@sqlflag", r("sqlflag"))
                    cm.Parameters.AddWithValue("@sqlite", r("sqlite"))
                    cm.Parameters.AddWithValue("@dl1valid", r("dl1valid"))
                    cm.Parameters.AddWithValue("@dl2valid", r("dl2valid"))
                    cm.Parameters.AddWithValue("@refcode", r("refcode"))
                    cm.Parameters.AddWithValue("@baccountNo", r("baccountNo"))
                    cm.Parameters.AddWithValue("@bbranchName", r("bbranchName"))
                    cm.Parameters.AddWithValue("@bbranchcode", r("bbranchcode"))
                    cm.Parameters.AddWithValue("@IFSCCODE", r("IFSCCODE"))
                    cm.Parameters.AddWithValue("@statecode", r("statecode"))
                    cm.Parameters.AddWithValue("@ImgPartyPath", r("ImgPartyPath"))
                    cm.Parameters.AddWithValue("@PLACEOFSUPPLY", r("PLACEOFSUPPLY"))
                    cm.Parameters.AddWithValue("@PLACEOFDELIVERY", r("PLACEOFDELIVERY"))
                    cm.Parameters.AddWithValue("@gstintype", r("gstintype"))
                    cm.Parameters.AddWithValue("@Aadhaarno", r("Aadhaarno"))
                    cm.Parameters.AddWithValue("@pancardno", r("pancardno"))
                    cm.Parameters.AddWithValue("@partytype", r("partytype"))
                    cm.Parameters.AddWithValue("@SEZTYPE", r("SEZTYPE"))
                    cm.Parameters.AddWithValue("@UINNO", r("UINNO"))
                    cm.Parameters.AddWithValue("@FoodLicenseExpDate", r("FoodLicenseExpDate"))
                    cm.Parameters.AddWithValue("@PartyDistanceInKM", r("PartyDistanceInKM"))
                    cm.Parameters.AddWithValue("@TransModeNo", r("TransModeNo"))
                    cm.Parameters.AddWithValue("@Modoftransport", r("Modoftransport"))
                    cm.Parameters.AddWithValue("@Depreciation", r("Depreciation"))
                    cm.Parameters.AddWithValue("@prodRateYesNo", r("prodRateYesNo"))
                    cm.Parameters.AddWithValue("@groupProdTaxYesNo", r("groupProdTaxYesNo"))
                    cm.Parameters.AddWithValue("@compNameYesNo", r("compNameYesNo"))
                    cm.Parameters.AddWithValue("@extraAdjYesNo", r("extraAdjYesNo"))
                    cm.Parameters.AddWithValue("@oprCreditLimitYesNo", r("oprCreditLimitYesNo"))
                    cm.Parameters.AddWithValue("@defaultcashcredit", r("defaultcashcredit"))
                    cm.Parameters.AddWithValue("@TransID", r("TransID"))
                    cm.Parameters.AddWithValue("@StaffPerson", r("StaffPerson"))
                    cm.Parameters.AddWithValue("@EcomCustomer", r("EcomCustomer"))
                    ' Runs one INSERT per row. A duplicate pcode or a type mismatch throws here
                    ' and ends the whole loop.
                    cm.ExecuteNonQuery()

                End Using
                ' The counter only goes up after ExecuteNonQuery returns, so it counts the rows
                ' actually inserted before any failure.
                SuccessRecord += 1
            Next
            cn.Close()
        End Using

        ' Reports how many rows were inserted. When the loaded table had no rows, this shows a
        ' total of 0.
        MsgBox("Total " & SuccessRecord & " Party Has Been Imported!" & vbNewLine & "Please Check Your Party Entry.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Party  Download")
        ' The grid is unbound first, because DataGridView.Rows.Clear throws on a grid bound to a
        ' data source.
        dg.DataSource = Nothing
        dg.Rows.Clear()
        ' DataSet.Clear removes the rows but keeps the tables, so tblParty still exists and a
        ' later click finds it and loops over nothing.
        dsOnlineParty.Clear()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        ' Closing the form also discards dsOnlineParty, so any rows searched but not downloaded
        ' are lost.
        Me.Close()
    End Sub
End Class
