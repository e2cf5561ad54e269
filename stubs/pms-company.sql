-- Stand-in for the company's Access database (and the licence's remote SQL Server database):
-- the tables and columns lannoNo's jobs read and write, as an SQLite schema for the OleDb
-- stand-in of stubs/OleDb. Declared types give the .NET types the code expects:
-- Long int, Integer smallint, Double double, Currency money, Yes/No bit, Date/Time datetime,
-- Text(n) varchar(n), Memo text, AutoNumber integer primary key autoincrement.
-- Make a file with:  sqlite3 company.accdb < stubs/pms-company.sql

CREATE TABLE company (name varchar(100), phone1 varchar(30), sectorname varchar(100), licno varchar(50), Bakn1QrCodeImage varchar(255),
  Bakn2QrCodeImage varchar(255));

CREATE TABLE PartyCreditdetail (pcode int, billtype varchar(20), creditlimit money DEFAULT 0, creditdays int DEFAULT 0);

CREATE TABLE JobStatusMaster (SerialNo int PRIMARY KEY, StatusName varchar(50), Active bit DEFAULT 0);

CREATE TABLE partydetail (pcode int PRIMARY KEY, contactname varchar(100), designation varchar(50), mobile varchar(20),
  email varchar(100), birthdate datetime, anniversarydate datetime);

CREATE TABLE [STATE] (stateno int PRIMARY KEY, statename varchar(50), statecode varchar(10));

-- The master file (pms.accdb) lists the company files: datafile is "\" and the file name without .accdb.
CREATE TABLE master (companyno int, datafile varchar(255));

CREATE TABLE [group] (gno int PRIMARY KEY, groupname varchar(100));

CREATE TABLE party (pcode int PRIMARY KEY, pname varchar(100), address1 varchar(100), address2 varchar(100),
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

CREATE TABLE product (pno1 int PRIMARY KEY, pname varchar(100), pack1 varchar(20), pack2 varchar(20), company int DEFAULT 0,
  groupname varchar(100), saletax varchar(50),
  ImgProductPath varchar(255));

CREATE TABLE Eproduct (Sno int PRIMARY KEY, pno1 int DEFAULT 0, ProdImage1 varchar(255), ProdImage2 varchar(255),
  ProdImage3 varchar(255), ProdImage4 varchar(255));

CREATE TABLE ProdLevel1 (sno int PRIMARY KEY, sname varchar(100), leveldesc varchar(100), imgpath varchar(255));
CREATE TABLE ProdLevel2 (sno int PRIMARY KEY, sname varchar(100), leveldesc varchar(100), imgpath varchar(255));
CREATE TABLE ProdLevel3 (sno int PRIMARY KEY, sname varchar(100), leveldesc varchar(100), imgpath varchar(255));
CREATE TABLE ProdLevel4 (sno int PRIMARY KEY, sname varchar(100), leveldesc varchar(100), imgpath varchar(255));

CREATE TABLE stock (pno1 int, pno2 int, batchno varchar(50), ExpDate datetime, entdate datetime, Quantity double,
  SaleRate double, NetRate double);

CREATE TABLE taxplan (taxname varchar(50), orderby int, account int, schemewisetaxplan int, TaxInQty double,
  taxsur int, afterbefore int, taxonrate int, taxonfree int, calculateon int, LessPerOnAmt double, [percent] double);

CREATE TABLE saleplan ([name] varchar(50), disc1 int, disc2 int, disc3 int, disc4 int);

-- Numbers held by entries in progress on other machines: sno is "[table]" and the number.
CREATE TABLE xxx (sno varchar(50), [no] varchar(50), name varchar(50));

CREATE TABLE sale (invno varchar(20) PRIMARY KEY, invdate datetime, seriesname varchar(10), csno int DEFAULT 0,
  pcode int DEFAULT 0, noitem int DEFAULT 0,
  gross money DEFAULT 0, total money DEFAULT 0, prodwisetax money DEFAULT 0, prodwiseDISCOUNT money DEFAULT 0,
  narration varchar(200), INVOICETYPE int DEFAULT 0, TEMPLATENAME varchar(50));

CREATE TABLE transferout (invno varchar(20) PRIMARY KEY, invdate datetime, pcode int DEFAULT 0, TEMPLATENAME varchar(50));
CREATE TABLE transferoutdetail (invno varchar(20), pno1 int DEFAULT 0, quantity double DEFAULT 0, freequantity double DEFAULT 0,
  repqty double DEFAULT 0);

CREATE TABLE saledetail (invno varchar(20), pno1 int DEFAULT 0, batchno varchar(50), productpos int DEFAULT 0,
  quantity double DEFAULT 0, freequantity double DEFAULT 0, repqty double DEFAULT 0, rate double DEFAULT 0, orgrate double DEFAULT 0,
  discountper double DEFAULT 0, discount1 double DEFAULT 0, scheme varchar(50), taxper varchar(50),
  amount money DEFAULT 0, netamount money DEFAULT 0);

CREATE TABLE orderin (SNO int, [DATE] datetime, PCODE int, CALCULATIONON varchar(20), NOOFITEM int, TOTAL money,
  GROSS money, NARRATION varchar(200), REFNO varchar(50), PRODWISETAX money, ROUNDEDOFF money,
  prodwisediscount money, salespersonno int);

CREATE TABLE orderindetail (SNO int, PNO1 int, BATCHNO varchar(50), QUANTITY double, RATE double, NETRATE double,
  NETAMOUNT money, TAXPER varchar(50), TAX money, AMOUNT money, PRODUCTPOS int, discountper double, discount money,
  ActualRate double, qtyType varchar(10), Discount1 double, Discount2 double, Discount3 double, Discount4 double,
  Discount1Amt money, Discount2Amt money, Discount3Amt money, Discount4Amt money);

CREATE TABLE [money] (mno varchar(20), mdate datetime, mop varchar(20), mopbank varchar(20), narration varchar(200),
  noofitem int, FromWhere int, SalesPersonNo int, CSNO double, WEBMNO varchar(50));

CREATE TABLE moneydetail (mno varchar(20), MDATE datetime, acctype varchar(10), pcode int, dramount money,
  cramount money, PAID money);

CREATE TABLE AppUser (Code integer PRIMARY KEY AUTOINCREMENT, UserID varchar(50), EmailId varchar(100), MobileNo varchar(20), PassCode varchar(50),
  UserName varchar(100), PartyCode int, UserGroup int, AllowAppLogin int, CreationDate datetime);

CREATE TABLE webRelatedParameter (FIELDNAME1 varchar(100), FIELDVALUE1 double, FiledValue2 varchar(255),
  FiledUsedName varchar(255), FIELDVALUE3 text, Description varchar(255));

-- Records changed since the last e-commerce upload: per table the field a record is kept by and its
-- number, and the product codes.
CREATE TABLE userlog (tablename varchar(50), fieldname varchar(50), invno varchar(50));
CREATE TABLE userlogproduct (pno1 int);

-- Bill settings (the same tables in a bill-set file, gstbillset.accdb): one record per recordname.
CREATE TABLE distributionparameter (recordname varchar(100), billtype varchar(50), [E&OE] varchar(100),
  papersize varchar(20), copies int DEFAULT 1);
CREATE TABLE distributionpara (recordname varchar(100), fieldname varchar(100), fieldvalue varchar(255));

-- SMS texts of the suite's messages.
CREATE TABLE mailsmssetting (SMSTYPE varchar(20), SMSFORMNAME varchar(100), SMSSENTOPTION int DEFAULT 0, smsmessagetext text);
CREATE TABLE smsmessagetextsetting (type varchar(20), transactions varchar(100), p_type int DEFAULT 0);

-- Loyalty: schemes and cards (beside the sales), and points earned and redeemed per invoice.
CREATE TABLE loyaltysetting (sno int PRIMARY KEY, SDate datetime, ActiveFromDate datetime, ActiveToDate datetime,
  CardTypeNo int DEFAULT 0, SchemeName varchar(100), ApplyOn varchar(20), MinBillAmtPointGen double DEFAULT 0,
  AllowDiscProdPointGen bit DEFAULT 0, RedeemPointFromDate datetime, RedeemPointToDate datetime,
  MinBillAmtPointRedeem double DEFAULT 0, PointPercentUse double DEFAULT 0, AllowDiscProdPointRedeem bit DEFAULT 0,
  IncludeInInvoice bit DEFAULT 0, RedeemOnSelfGroup bit DEFAULT 0, RedeemOnSelfCompany bit DEFAULT 0,
  fdate datetime, tdate datetime);
CREATE TABLE LoyaltySettingGroupProdComp (sno int, gno int DEFAULT 0, compno int DEFAULT 0, pno1 int DEFAULT 0);
CREATE TABLE LoyaltySettingItemDetails (sno int, Pno1 int DEFAULT 0, Gno int DEFAULT 0, compno int DEFAULT 0,
  AmountSlab double DEFAULT 0, PointPerSlab double DEFAULT 0, RsValuePerPoint double DEFAULT 0);
CREATE TABLE LoyaltyCardType (CardTypeNo int PRIMARY KEY, CardTypeName varchar(50), LoylityAc int DEFAULT 0, CValidDate datetime);
CREATE TABLE LoyaltyParty (pcode int, CardType int DEFAULT 0, CardNo int DEFAULT 0, CardNoText varchar(50),
  CardNoSeries varchar(20), CvalidDate datetime);
CREATE TABLE LoyaltyPending (invno varchar(20), entryName varchar(20), invType int DEFAULT 0, curStatus int DEFAULT 0);
CREATE TABLE LoyaltySaleDetail (INVNO varchar(20), PCODE int DEFAULT 0, AMOUNT double DEFAULT 0, APPLYON int DEFAULT 0,
  pno1 int DEFAULT 0, gno int DEFAULT 0, compcode int DEFAULT 0, totalpoint double DEFAULT 0,
  totalpointvalue double DEFAULT 0, pointtaken double DEFAULT 0, pointtakenvalue double DEFAULT 0,
  RedeemValidFrom datetime, RedeemValidTo datetime, schemeNo int DEFAULT 0);
CREATE TABLE LoyaltyRedeem (InvNo varchar(20), SourceInvNo varchar(20), Pno1 int DEFAULT 0, Gno int DEFAULT 0,
  CompCode int DEFAULT 0, AvailablePoints double DEFAULT 0, RedeemablePoints double DEFAULT 0,
  RatePerPoint double DEFAULT 0, PointTaken double DEFAULT 0, PointTakenAmount double DEFAULT 0,
  SchemeNo int DEFAULT 0, ProductPos int DEFAULT 0);

CREATE TABLE parameter2 (FIELDNAME1 varchar(100), FIELDVALUE1 double, FILEDVALUE2 varchar(255));
