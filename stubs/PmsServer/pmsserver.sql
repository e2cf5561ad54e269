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
-- Parties created online for a registration, waiting to be downloaded (same columns as the company's party).
CREATE TABLE tblParty (regno varchar(50), pcode int, pname varchar(100), address1 varchar(100), address2 varchar(100),
  city varchar(50), state varchar(50), stdcode varchar(10), email varchar(100), debit money DEFAULT 0, credit money DEFAULT 0,
  bname varchar(100), baccount varchar(50), opening money DEFAULT 0, odate datetime, accounttype int DEFAULT 0, ceregno varchar(50),
  [range] varchar(50), ecc varchar(50), transport varchar(100), cdate datetime, partydistrict varchar(50),
  creditlimit money DEFAULT 0, creditdays int DEFAULT 0, msrno int DEFAULT 0, prefby varchar(50), less double DEFAULT 0, [status] varchar(20),
  billingon varchar(20), contactperson varchar(100), billwisedetail bit DEFAULT 0, dropening money DEFAULT 0, cropening money DEFAULT 0,
  phone1 varchar(30), phone2 varchar(30), phone3 varchar(30), pincode varchar(10), faxno varchar(30),
  cstno varchar(50), bstno varchar(50), accountorder int DEFAULT 0, interestrate double DEFAULT 0, dlno varchar(50), billsforlock int DEFAULT 0,
  PrintName varchar(100), LockingDays int DEFAULT 0, dlno2 varchar(50), address3 varchar(100), Supplier varchar(100),
  Validupto1 datetime, Validupto2 datetime, FoodLicenceNo varchar(50), monthlygross money DEFAULT 0, sqlflag int DEFAULT 0, sqlite int DEFAULT 0,
  dl1valid datetime, dl2valid datetime, refcode varchar(50), baccountNo varchar(50), bbranchName varchar(100),
  bbranchcode varchar(50), IFSCCODE varchar(20), statecode varchar(10), ImgPartyPath varchar(255),
  PLACEOFSUPPLY varchar(50), PLACEOFDELIVERY varchar(50), gstintype varchar(20), Aadhaarno varchar(20),
  pancardno varchar(20), partytype varchar(20), SEZTYPE varchar(20), UINNO varchar(30), FoodLicenseExpDate datetime,
  PartyDistanceInKM double DEFAULT 0, TransModeNo varchar(20), Modoftransport varchar(20), Depreciation double DEFAULT 0,
  prodRateYesNo bit DEFAULT 0, groupProdTaxYesNo bit DEFAULT 0, compNameYesNo bit DEFAULT 0, extraAdjYesNo bit DEFAULT 0, oprCreditLimitYesNo bit DEFAULT 0,
  defaultcashcredit varchar(10), TransID varchar(30), StaffPerson varchar(50), EcomCustomer varchar(50));
-- The tables the e-commerce upload sends, with their key fields (comma separated).
CREATE TABLE EcommTableList (TableName varchar(50), UniqueFields varchar(200));
-- Cloud drive space (MB) allotted to a registration.
CREATE TABLE CloudAllotment (regno varchar(50) PRIMARY KEY, allottedmb int);
