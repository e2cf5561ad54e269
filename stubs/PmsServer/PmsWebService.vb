' Part of the stand-in web service (see Program.vb): the operations lannoNo's jobs call, each doing
' its work on the SQLite file and files folder of the data folder.
Imports System.Web.Services

<WebService(Namespace:="http://tempuri.org/")>
<WebServiceBinding(ConformsTo:=WsiProfiles.BasicProfile1_1)>
Partial Public Class PmsWebService
    Inherits WebService

    ''' <summary>
    ''' The registration's receiver address: this server's base URL, with no trailing slash.
    ''' </summary>
    <WebMethod>
    Public Function asReturnValues(asLicenseNoORGUIDNo As String, asType As Integer, asWhatToReturn As Integer) As String
        Return Store.BaseUrl
    End Function

    <WebMethod>
    Public Function JK_pmsGetInformation(SelectQuery As String) As DataTable
        Return Store.Query(SelectQuery)
    End Function

    ''' <summary>
    ''' A licence verdict: always refused.
    ''' </summary>
    <WebMethod>
    Public Function asWSCheckServices(asServiceType As Integer, asPartyReg As String, asCurrentDate As String, asCheckRegistrationValidity As Boolean) As String
        Return "FAILED"
    End Function

    ''' <summary>
    ''' A licence verdict: always refused.
    ''' </summary>
    <WebMethod>
    Public Function asCheckAndCreateDatabaseForOrderApp(RegNo As String) As String
        Return "LICENSE NOT VALID"
    End Function

    ''' <summary>
    ''' Web customers of the registration not yet created as local parties.
    ''' </summary>
    <WebMethod>
    Public Function GetEcommNotCreatedParty(RegNo As String) As DataTable
        Return Store.Query("SELECT sno, custname, Address, StateName, StateCode, creationdate, mobile, PinCode, email FROM WebCustomer WHERE regno=@p1 AND pcode IS NULL ORDER BY sno", RegNo)
    End Function

    ''' <summary>
    ''' Records the local party code (pcode) lannoNo gave each web customer (uid); answers how
    ''' many were recorded.
    ''' </summary>
    <WebMethod>
    Public Function UpdateEcommNotCreatedParty(RegNo As String, Redt As DataTable) As Integer
        Dim count As Integer = 0
        For Each row As DataRow In Redt.Rows
            count += Store.Execute("UPDATE WebCustomer SET pcode=@p1 WHERE regno=@p2 AND sno=@p3", row("pcode"), RegNo, Convert.ToString(row("uid")))
        Next
        Return count
    End Function

    ''' <summary>
    ''' Orders dated from FromDate up to (not including) ToDate, both yyyy-MM-dd, with the filter of
    ''' the Order Download menu applied to their status, and their detail rows. An order's pcode is
    ''' its web customer's local party code once that exists, else 0.
    ''' </summary>
    <WebMethod>
    Public Function GetEcomOrder(RegNo As String, FromDate As String, ToDate As String, Filter As String) As DataSet
        Dim status As String = ""
        Select Case If(Filter, "").Trim().ToLowerInvariant()
            Case "new orders" : status = " AND o.status='NEW'"
            Case "downloaded orders" : status = " AND o.status='DOWNLOADED'"
            Case "cancelled orders" : status = " AND o.status='CANCELLED'"
        End Select
        Const Range As String = " WHERE o.regno=@p1 AND o.orddate>=@p2 AND o.orddate<@p3"
        Dim orders As DataTable = Store.Query("SELECT o.custordid, o.orddate, o.partyname, o.gross, o.address1, o.phone1, o.email, o.city, o.state, " &
            "IFNULL(o.pcode, IFNULL(c.pcode, 0)) AS pcode, o.UserName, o.LoginPartyCode, o.SourceOfOrder, o.status FROM OnlineOrder o " &
            "LEFT JOIN WebCustomer c ON c.regno=o.regno AND c.sno=o.custsno" & Range & status & " ORDER BY o.orddate, o.custordid", RegNo, FromDate, ToDate)
        orders.TableName = "OnlineOrder"
        Dim details As DataTable = Store.Query("SELECT d.* FROM OnlineOrderDetail d JOIN OnlineOrder o ON o.regno=d.regno AND o.custordid=d.custordid" &
            Range & status & " ORDER BY d.rowid", RegNo, FromDate, ToDate)
        details.TableName = "OnlineOrderDetail"
        Dim result As New DataSet("EcomOrder")
        result.Tables.Add(orders)
        result.Tables.Add(details)
        Return result
    End Function

    <WebMethod>
    Public Function UpdateDownloadStatusEcomOrder(RegNo As String, OrderID As String, OperatorName As String) As String
        Dim count As Integer = Store.Execute("UPDATE OnlineOrder SET status='DOWNLOADED', downloadedby=@p1 WHERE regno=@p2 AND custordid=@p3", OperatorName, RegNo, OrderID)
        Return If(count > 0, "OK", "NOT FOUND")
    End Function

    ''' <summary>
    ''' Receipts not yet downloaded, dated FromDate to ToDate (yyyy-MM-dd, both included), and their
    ''' detail rows.
    ''' </summary>
    <WebMethod>
    Public Function GetOnlineReceipt(RegNo As String, FromDate As String, ToDate As String) As DataSet
        Const Range As String = " WHERE m.regno=@p1 AND substr(m.mdate,1,10) BETWEEN @p2 AND @p3 AND m.downloadstatus=0"
        Dim receipts As DataTable = Store.Query("SELECT m.Mno, m.mdate, m.partyname, m.cramount, m.mop, m.SalesMan, m.narration, m.salespersonno FROM tblMoney m" & Range & " ORDER BY m.mdate, m.Mno", RegNo, FromDate, ToDate)
        receipts.TableName = "tblMoney"
        Dim details As DataTable = Store.Query("SELECT d.mno, d.acctype, d.pcode, d.dramount, d.cramount, d.PAID FROM tblMoneyDetail d JOIN tblMoney m ON m.regno=d.regno AND m.Mno=d.mno" & Range & " ORDER BY d.rowid", RegNo, FromDate, ToDate)
        details.TableName = "tblMoneyDetail"
        Dim result As New DataSet("OnlineReceipt")
        result.Tables.Add(receipts)
        result.Tables.Add(details)
        Return result
    End Function

    <WebMethod>
    Public Function UpdateMoneyWithDownloadStatus(RegNo As String, Mno As String) As String
        Dim count As Integer = Store.Execute("UPDATE tblMoney SET downloadstatus=1 WHERE regno=@p1 AND Mno=@p2", RegNo, Mno)
        Return If(count > 0, "OK", "NOT FOUND")
    End Function

    ''' <summary>
    ''' The connection string of the licence's remote database: an SQLite file of the data folder,
    ''' made from pms-company.sql on the first request (the OleDb stand-in opens it as the
    ''' Provider=SQLOLEDB connection).
    ''' </summary>
    <WebMethod>
    Public Function GetLicenseWiseConnectionString(LicNo As String) As String
        Dim safeName As String = String.Concat(If(LicNo, "").Where(Function(c) Char.IsLetterOrDigit(c) OrElse c = "-"c OrElse c = "_"c))
        If safeName = "" Then Return ""
        Dim folder As String = Path.Combine(Store.DataFolder, "remote")
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, safeName & ".db")
        Store.CreateIfMissing(file, "pms-company.sql")
        Return "Data Source=" & file & ";Initial Catalog=" & safeName
    End Function

    ''' <summary>
    ''' Parties created online for the registration whose code is above LastRecord, in table
    ''' tblParty.
    ''' </summary>
    <WebMethod>
    Public Function GetOnlineParty(RegNo As String, LastRecord As String) As DataSet
        Dim parties As DataTable = Store.Query("SELECT * FROM tblParty WHERE regno=@p1 AND pcode>@p2 ORDER BY pcode", RegNo, Microsoft.VisualBasic.Val(LastRecord))
        parties.TableName = "tblParty"
        Dim result As New DataSet("OnlineParty")
        result.Tables.Add(parties)
        Return result
    End Function

End Class
