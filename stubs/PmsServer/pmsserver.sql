-- Schema of the stand-in web service's SQLite file (see Program.vb). Rows are data a tester puts in.
-- DOWNLM: the licence table. No row grants anything: the licence verdicts always refuse.
CREATE TABLE DOWNLM (licno varchar(50) PRIMARY KEY, allowapp int, allowadminapp int, ecom int, TOTALORDERAPP int);
-- Web customers of a registration; pcode is the local party code once lannoNo has created it.
CREATE TABLE WebCustomer (regno varchar(50), sno varchar(50), custname varchar(100), Address varchar(200),
  StateName varchar(50), StateCode varchar(10), creationdate datetime, mobile varchar(20), PinCode varchar(10),
  email varchar(100), pcode int);
-- E-commerce orders; status is NEW, DOWNLOADED or CANCELLED. custsno names the web customer.
CREATE TABLE OnlineOrder (regno varchar(50), custordid varchar(50), orddate datetime, partyname varchar(100),
  gross money, address1 varchar(200), phone1 varchar(20), email varchar(100), city varchar(50), state varchar(50),
  pcode int, custsno varchar(50), UserName varchar(50), LoginPartyCode varchar(20), SourceOfOrder int,
  status varchar(20) DEFAULT 'NEW', downloadedby varchar(50));
CREATE TABLE OnlineOrderDetail (regno varchar(50), custordid varchar(50), pno1 int, SaleRate double, ActualRate double,
  qty double, BatchNo varchar(50), TaxPer varchar(50), discountper double, discountamount double,
  Discount1 double, Discount2 double, Discount3 double, Discount4 double, Discount1Amt double, Discount2Amt double,
  Discount3Amt double, Discount4Amt double, qtyType varchar(10));
-- Money receipts taken online; downloadstatus 1 once lannoNo has imported them.
CREATE TABLE tblMoney (regno varchar(50), Mno varchar(50), mdate datetime, partyname varchar(100), cramount money,
  mop varchar(20), SalesMan varchar(50), narration varchar(200), salespersonno int, downloadstatus int DEFAULT 0);
CREATE TABLE tblMoneyDetail (regno varchar(50), mno varchar(50), acctype varchar(10), pcode int, dramount money,
  cramount money, PAID money);
