-- The ERP's database: every table, view, procedure, function and table type the code names, and the
-- rows a new database needs (admin user 1000, branch 1, financial year 1, the settings rows, the lookup
-- lists). Dates are kept as text 'yyyy/MM/dd', as the forms write and read them. Batches end with GO.

-- ===================================================================== users, permissions, log
CREATE TABLE UsersData (UID int IDENTITY(1,1) PRIMARY KEY, UserID int, UserName nvarchar(100), UserPassword nvarchar(200),
  DiscountCash int DEFAULT 0, DiscountCredit int DEFAULT 0, NoActive bit DEFAULT 0, Notes nvarchar(max), TypeUser int DEFAULT 0,
  MinuteWait int DEFAULT 0, UserDocPassword nvarchar(200), PermssisonString nvarchar(max))
GO
CREATE TABLE UserDataPermission (ID int IDENTITY(1,1) PRIMARY KEY, UserID int, BranchID int, PermssisonString nvarchar(max),
  SalesmanID int DEFAULT 0, PermssisonStringAcc nvarchar(max), CostCenterID int DEFAULT 0, WareHouseID int DEFAULT 0,
  CashierID int DEFAULT 0, BranchFromID int DEFAULT 0, WarehouseFromID int DEFAULT 0, UserGroupID int DEFAULT 0)
GO
CREATE TABLE UserDataPermissionHR (ID int IDENTITY(1,1) PRIMARY KEY, UserID int, BranchID int, PermssisonString nvarchar(max))
GO
CREATE TABLE UsersGroups (GroupUserNo int PRIMARY KEY, GroupUserName nvarchar(100), GroupUserNameEng nvarchar(100),
  PermssisonString nvarchar(max), PermssisonStringHr nvarchar(max), FrmValue int DEFAULT 1)
GO
CREATE TABLE PermissionsList (PermissionsCode int PRIMARY KEY, PerName nvarchar(200), PerNameEng nvarchar(200), PerParent int, TypeO int)
GO
CREATE TABLE PermissionsListHR (PermissionsCode int PRIMARY KEY, PerName nvarchar(200), Eng nvarchar(200), PerParent int, TypeO int)
GO
CREATE TABLE UsersLogin (ID int IDENTITY(1,1) PRIMARY KEY, UserID int, BranchID int, ServerName nvarchar(100), StatsUser int DEFAULT 0,
  DateLogin nvarchar(50), TimeLogin nvarchar(50))
GO
CREATE TABLE AllTransUser (ID int IDENTITY(1,1) PRIMARY KEY, DateCreate nvarchar(50), TimeCreate nvarchar(50), UserID int, DisForm nvarchar(max),
  TypeForm int, NameButton int, BranchID int, Status bit DEFAULT 0, No nvarchar(50), AllBranch nvarchar(50), PcName nvarchar(100),
  BeforAmountDoc float, BeforCountReDoc int, BeforDateDoc nvarchar(50), AfterAmountDoc float, AfterCountReDoc int, AfterDateDoc nvarchar(50),
  InitializationDate bit DEFAULT 0)
GO

-- ===================================================================== company, branches, settings
CREATE TABLE BranchsAndWarehouse (BWID int IDENTITY(1,1) PRIMARY KEY, BWCode int, BwCodeID nvarchar(50), BWAccID nvarchar(50),
  BWBrWaName nvarchar(100), BWBrWaNameEng nvarchar(100), BWPerson nvarchar(100), BWPhone nvarchar(50), BWFax nvarchar(50),
  BWAddress nvarchar(250), BWType int DEFAULT 0, BWMobile nvarchar(50), BWImage image, BWImageStamp image, BWVatNo nvarchar(50))
GO
CREATE TABLE BaracnhAndWarehouseReleted (ID int IDENTITY(1,1) PRIMARY KEY, BranchID int, WarehouseID int)
GO
CREATE TABLE FinancialYear (FinancialID int PRIMARY KEY, BeginingFYGr nvarchar(50), EndingFYGr nvarchar(50), BeginingFYHi nvarchar(50),
  EndingFYHi nvarchar(50), DateEditSales nvarchar(50), Closed bit DEFAULT 0)
GO
CREATE TABLE CompanyInformation (CompanyCode int PRIMARY KEY, CINameArb nvarchar(200), CINameEng nvarchar(200), CIAddressArb nvarchar(250),
  CIAddressEng nvarchar(250), CountryID int, CityID int, Phone nvarchar(50), Fax nvarchar(50), Emails nvarchar(100), PBox nvarchar(50),
  CIVATNo nvarchar(50), CIImage image)
GO
CREATE TABLE Country (CountryID int PRIMARY KEY, CConNameArb nvarchar(100), CConNameEng nvarchar(100), CKey nvarchar(50))
GO
CREATE TABLE Cities (CityID int PRIMARY KEY, CountryID int, CityNameArb nvarchar(100), CityNameEng nvarchar(100), CityKey nvarchar(50))
GO
CREATE TABLE Currency (CurrencyID int PRIMARY KEY, CurrencyName nvarchar(100), CurrencyCode nvarchar(50), CurrencyPart nvarchar(50),
  TransferRateGeneral float DEFAULT 1, LocalOrForiegn int DEFAULT 0, CurrencyNameEng nvarchar(100), CurrencyPartEng nvarchar(50), CurrencyCodeEng nvarchar(50))
GO
CREATE TABLE SettingSystem (ID int IDENTITY(1,1) PRIMARY KEY, PriceDeci nvarchar(20) DEFAULT '0.00', QtyDeci nvarchar(20) DEFAULT '0.00',
  TypeCalendarNo int DEFAULT 0, TybeLangeugeNo int DEFAULT 0, GaidNoSerial bit DEFAULT 0, GaidOnly bit DEFAULT 0, RepDescGaid bit DEFAULT 0,
  GaidCostTransfer bit DEFAULT 0, ChangeUserDoc bit DEFAULT 0, DayNoEditInvoice int DEFAULT 0, DayNoInstallement int DEFAULT 0,
  PerSalesTax float DEFAULT 15, ChPriceTaxAdd bit DEFAULT 0, ChCostCenter bit DEFAULT 0, PostType bit DEFAULT 0, PrintOptionDoc bit DEFAULT 0,
  ChSelectPrint bit DEFAULT 0, NamePrintInvoice nvarchar(max), NamePrintVouchars nvarchar(max), PrintNameC bit DEFAULT 0,
  PrintSalesInvoice bit DEFAULT 0, ExpressInvoicePrint bit DEFAULT 0, CurrencyName nvarchar(100), CurrencyCode nvarchar(50),
  CurrencyPart nvarchar(50), BackupPath nvarchar(max), CreateBackupFDay bit DEFAULT 0, CeateBackupExitP bit DEFAULT 0,
  PathArchiveDoc nvarchar(max), PassWordUser nvarchar(200), WarningDays int DEFAULT 0, WarningDaysCh int DEFAULT 0, WarningDue bit DEFAULT 0,
  afterDays int DEFAULT 0, ExpireDate nvarchar(50), ActiveBatchNo bit DEFAULT 0, ActiveExpired bit DEFAULT 0, AddItemWare bit DEFAULT 0,
  AddWarehouseAuto bit DEFAULT 0, UpdateWarehouseAuto bit DEFAULT 0, BarcodeInvoice bit DEFAULT 0, BarcodeStock bit DEFAULT 0,
  BookingDay int DEFAULT 0, CashierUnder nvarchar(max), ChRequsetQty bit DEFAULT 0, ChRoundSales bit DEFAULT 0,
  ChShowDetailsItem bit DEFAULT 0, ChShowSalesman bit DEFAULT 0, ChTaxBounsPurch bit DEFAULT 0, ChTaxBounsSales bit DEFAULT 0,
  DisPercent float DEFAULT 0, DisPoint float DEFAULT 0, InvoiceReturn bit DEFAULT 0, InvoiceReturnCh bit DEFAULT 0, ItemSerail bit DEFAULT 0,
  ItemSerialGroup bit DEFAULT 0, LetterPoint nvarchar(50), MinAmount float DEFAULT 0, PriceTransferQty int DEFAULT 0, SalesmanPrice int DEFAULT 0,
  SelectDepPos bit DEFAULT 0, SendSMSCusto bit DEFAULT 0, SerialBatchNo bit DEFAULT 0, SerialInvoiceNo bit DEFAULT 0,
  ShowDetailsForm bit DEFAULT 0, ShowFormSalesman bit DEFAULT 0, ShowIcons bit DEFAULT 0, ShowPaymentPos bit DEFAULT 0,
  StatsCardNo int DEFAULT 0, TableInvoice bit DEFAULT 0, TimeOrder nvarchar(50), TypeCardNo int DEFAULT 0, TypeIn int DEFAULT 0,
  TypePayPoint int DEFAULT 0, UpdatePirce bit DEFAULT 0)
GO
CREATE TABLE SettingSystemHR (ID int PRIMARY KEY, TypeCalendarNo int DEFAULT 0, ChkBouns int DEFAULT 0, ChOverTime int DEFAULT 0,
  ChAbsent int DEFAULT 0, OpenPeriodOne float DEFAULT 0, ClosePeriodOne float DEFAULT 0, OpenPeriodTwo float DEFAULT 0,
  ClosePeriodTwo float DEFAULT 0, DayMoType int DEFAULT 0)
GO
CREATE TABLE SettingColor (ID int PRIMARY KEY, NameValue nvarchar(100), NameValueEng nvarchar(100), NameColor nvarchar(50), Status bit DEFAULT 1)
GO
CREATE TABLE SettingEmailInvoice (ID int IDENTITY(1,1) PRIMARY KEY, BGImage image, DetailArb nvarchar(max), DetailEng nvarchar(max))
GO
CREATE TABLE MainAccCompany (AccountValue int PRIMARY KEY, AccountID nvarchar(50) DEFAULT '0', NameValue nvarchar(200), NameValueEng nvarchar(200))
GO
CREATE TABLE MainAccCompanyHR (AccountValue int PRIMARY KEY, AccountID nvarchar(50) DEFAULT '0', NameValue nvarchar(200), NameValueEng nvarchar(200))
GO
CREATE TABLE MainAccPurExp (ID int IDENTITY(1,1) PRIMARY KEY, AccPurchasesID nvarchar(50))
GO
CREATE TABLE MainDataDefault (MDDCode int IDENTITY(1,1) PRIMARY KEY, MDDFrmValue int, MDDValueNo int, MDDName nvarchar(200),
  MDDNameEng nvarchar(200), PostAuto bit DEFAULT 0, AddEmailAuto bit DEFAULT 0, UpdateEmailAuto bit DEFAULT 0, AddSMSAuto bit DEFAULT 0,
  UpdateSMSAuto bit DEFAULT 0, TypeSMSAuto int DEFAULT 0)
GO
CREATE TABLE MainData (MDCode int PRIMARY KEY, MDCodeID int, MBranchID int, MName nvarchar(200), MNameEng nvarchar(200), MNotes nvarchar(max),
  MFrmValue int, MAccID nvarchar(50), PerNo int DEFAULT 0, TimeSite nvarchar(50), LimitOrder float DEFAULT 0)
GO
CREATE TABLE ComissionBank (ID int IDENTITY(1,1) PRIMARY KEY, Comiss float, ToAmount float, AccID nvarchar(50), BranchID int, FundID int, TypeCash int)
GO
CREATE TABLE EventsCalander (ID int PRIMARY KEY, EventTitel nvarchar(200), EventDate nvarchar(50), EventTime nvarchar(50), EventNotes nvarchar(max),
  EventType int DEFAULT 0, EmployeeCode nvarchar(50), CostCenterID int DEFAULT 0, BranchID int)
GO
CREATE TABLE SMSSettings (ID int IDENTITY(1,1) PRIMARY KEY, SenderName nvarchar(100), UserName nvarchar(100), Password nvarchar(100), TypeID int DEFAULT 0)
GO
CREATE TABLE EmailSettings (ID int IDENTITY(1,1) PRIMARY KEY, SenderName nvarchar(100), UserName nvarchar(100), Password nvarchar(100))
GO
CREATE TABLE Synchronization (ID int PRIMARY KEY, NameServerM nvarchar(100), PasswordSeM nvarchar(100), Notes nvarchar(max), LoginNameM nvarchar(100),
  Manual int DEFAULT 0, NameServerPc nvarchar(100), PasswordSePc nvarchar(100), LoginNamePc nvarchar(100), SyncKind int DEFAULT 0,
  WebSyncUrl nvarchar(250), WebSyncUrl_Login nvarchar(100), WebSyncUrl_Password nvarchar(100), AltSnapshotFolder_Path nvarchar(250),
  AltSnapshotFolder_User nvarchar(100), AltSnapshotFolder_Password nvarchar(100), RepEvrey int DEFAULT 0, BranchID int, PC_Name nvarchar(100),
  SynGaidEntry bit DEFAULT 0)
GO
CREATE TABLE SynchronizationConflicts (ID int IDENTITY(1,1) PRIMARY KEY, InvoiceNo nvarchar(50), InvoiceDis nvarchar(200), BranchID int,
  DateSyn nvarchar(50), TypeQu int, FrmR nvarchar(50))
GO
CREATE TABLE SynchronizationCount (ID int IDENTITY(1,1) PRIMARY KEY, BranchID int, LastID int)
GO
CREATE TABLE SynchronizationUpdate (ID int IDENTITY(1,1) PRIMARY KEY, BranchID int, DateSyn nvarchar(50), TimeSyn nvarchar(50), ComputerName nvarchar(100))
GO

-- ===================================================================== accounts and journal
CREATE TABLE TreeAccount (ID int IDENTITY(1,1) PRIMARY KEY, AccID nvarchar(50), AccName nvarchar(200), AccNameEng nvarchar(200),
  MainFinalAccount int DEFAULT 0, MaxBalance money DEFAULT 0, MainAccountNo nvarchar(50), AccPeriod nvarchar(50), MainOrSub int DEFAULT 1,
  LevelAccount int DEFAULT 1, TaxNo nvarchar(50) DEFAULT '', TypeCash int DEFAULT 0, JoinCostCenter bit DEFAULT 0)
GO
CREATE TABLE AccountBalance (ID int IDENTITY(1,1) PRIMARY KEY, AccID nvarchar(50), FinancialID int, BranchID int, StartDebit money DEFAULT 0,
  StartCredit money DEFAULT 0, BalanceDebit money DEFAULT 0, BalanceCredit money DEFAULT 0, MainAccountNo nvarchar(50), VirualBalance money DEFAULT 0,
  UNIQUE (AccID, FinancialID, BranchID))
GO
CREATE TABLE TrialBal (ID int IDENTITY(1,1) PRIMARY KEY, BranchID int, FinancialID int, AccID nvarchar(50), DateGr nvarchar(50),
  Debit money DEFAULT 0, Credit money DEFAULT 0, CostCenterID int DEFAULT 0)
GO
CREATE TABLE MoveGaid (MoveID int PRIMARY KEY, MoveCode int, BranchID int, TimeGa nvarchar(50), DateGr nvarchar(50), DateHi nvarchar(50),
  MoveGaidType int DEFAULT 0, Done bit DEFAULT 0, UserID int, DebitGaid money DEFAULT 0, CreditGaid money DEFAULT 0, FinancialID int)
GO
CREATE TABLE MoveGaidDetails (ID int IDENTITY(1,1) PRIMARY KEY, MovementID int, AccID nvarchar(50), DocNo nvarchar(50), DateGr nvarchar(50),
  DateHi nvarchar(50), Details nvarchar(max), DebitLocal money DEFAULT 0, CreditLocal money DEFAULT 0, GaneralType int DEFAULT 16,
  CostCenterID int DEFAULT 0)
GO
CREATE TABLE AllVouchers (VoucherID int PRIMARY KEY, VoucherCode int, BranchID int, UserID int, FrmValueVoucher int, DateGr nvarchar(50),
  DateHi nvarchar(50), DateVoucher nvarchar(50), FromAccID nvarchar(50), VoucherDetails nvarchar(max), Done bit DEFAULT 0,
  VoucherTotal money DEFAULT 0, RefDocNo nvarchar(50), RefDocDate nvarchar(50), FinancialID int, SalesManCode int DEFAULT 0,
  PrintCopyNo int DEFAULT 0)
GO
CREATE TABLE AllVouchersDetails (ID int IDENTITY(1,1) PRIMARY KEY, VoucherID int, ToAccID nvarchar(50), VoucherDescriptions nvarchar(max),
  VoucherAmount money DEFAULT 0, TypeDoc int DEFAULT 0, InvoiceNo int DEFAULT 0, CostCenterID int DEFAULT 0, BankID int DEFAULT 0,
  CheckNo nvarchar(50), CheckDate nvarchar(50), PerTaxExp float DEFAULT 0, TaxAmountExp float DEFAULT 0, TaxNo nvarchar(50),
  PromissoryID int DEFAULT 0, DocPromissoryID int DEFAULT 0, PromissoryStats bit DEFAULT 0, BankCardTypeID int DEFAULT 0,
  ComissCard float DEFAULT 0, StatsPay int DEFAULT 0)
GO
CREATE TABLE FxiedAssets (AssetID int PRIMARY KEY, AssetCode int, BranchID int, ProviderName nvarchar(200), AssetNo nvarchar(50),
  PurchasePrice float DEFAULT 0, PurchaseDate nvarchar(50), DatestrartDep nvarchar(50), DatestrartDepHi nvarchar(50), Notes nvarchar(max),
  Location nvarchar(200), PerDep float DEFAULT 0, DepType int DEFAULT 0, DepTypeGaid int DEFAULT 0, GroupNo int, AccID nvarchar(50),
  AccExID nvarchar(50), AccDeID nvarchar(50), UserID int, Done bit DEFAULT 0, CostCenterID int DEFAULT 0, AssetStats int DEFAULT 0,
  DateRemove nvarchar(50), DateRemoveHi nvarchar(50), AmountRemove float DEFAULT 0, AccCashID nvarchar(50), AccProfitID nvarchar(50),
  NotesRemove nvarchar(max), PrintCopyNo int DEFAULT 0)
GO
CREATE TABLE FxiedAssetsDetails (ID int IDENTITY(1,1) PRIMARY KEY, AssetID int, AssetNo int, BranchID int, FinancialID int, FromDate nvarchar(50),
  ToDate nvarchar(50), FromDateHi nvarchar(50), ToDateHi nvarchar(50), RateM float DEFAULT 0, AccAmount money DEFAULT 0,
  PerAmount money DEFAULT 0, NewAmount money DEFAULT 0, BookAmount money DEFAULT 0, AddAmount money DEFAULT 0, SubAmount float DEFAULT 0,
  SubAmountValue int DEFAULT 1, Done bit DEFAULT 0, FexidAmount money DEFAULT 0)
GO
CREATE TABLE FxiedAssetsAdded (ID int IDENTITY(1,1) PRIMARY KEY, AssetID int, BranchID int, PriceAdded money DEFAULT 0, Notes nvarchar(max),
  DateAddGr nvarchar(50), DateAddHr nvarchar(50))
GO

-- ===================================================================== customers, salesmen, invoices, items
CREATE TABLE ProviderCustomers (PCID int IDENTITY(1,1) PRIMARY KEY, ProviderCustomerID int, ProviderCustomerCode int, BranchID int,
  PCName nvarchar(200), PCNameEng nvarchar(200), PCPerson nvarchar(100), Phone nvarchar(50), Fax nvarchar(50), Mobile nvarchar(50),
  PCAddress nvarchar(250), CityID int DEFAULT 0, CountryID int DEFAULT 0, PBox nvarchar(50), Zip nvarchar(50), EMail nvarchar(100),
  AccID nvarchar(50), DiscountPriceType int DEFAULT 0, DiscountPriceValue float DEFAULT 0, FrmValueCust int DEFAULT 0, SalemanID int DEFAULT 0,
  GroupNo int DEFAULT 0, Notes1 nvarchar(max), Notes2 nvarchar(max), BarcodeNo int DEFAULT 0, TaxNo nvarchar(50), PCType int DEFAULT 0,
  Taxable bit DEFAULT 0, IdnitityNo nvarchar(50))
GO
CREATE TABLE CustomersBranch (ID int IDENTITY(1,1) PRIMARY KEY, CustomerID int, BranchID int, PCName nvarchar(200), PCPerson nvarchar(100),
  Phone nvarchar(50), Fax nvarchar(50), Mobile nvarchar(50), PCAddress nvarchar(250), CityID int DEFAULT 0, PBox nvarchar(50), Zip nvarchar(50),
  EMail nvarchar(100), AccID nvarchar(50), CountryID int DEFAULT 0, SalemanID int DEFAULT 0, TaxNo nvarchar(50))
GO
CREATE TABLE CustomersPoints (ID int IDENTITY(1,1) PRIMARY KEY, PoCustomerNo int, PoCustomerName nvarchar(200), PoCustomerAddress nvarchar(250),
  PoCustomerEmail nvarchar(100), PoCustomerType int DEFAULT 0, PoCustomerCardNo nvarchar(50), PoCustomerMobile nvarchar(50),
  PoCustomerNotes nvarchar(max), PoDateCreate nvarchar(50), PoBranchNo int, TaxNo nvarchar(50), PoOpenBalance float DEFAULT 0,
  PoMoveBalance float DEFAULT 0, PoCurrentBalance float DEFAULT 0, CurrentPoint float DEFAULT 0)
GO
CREATE TABLE SalesManInfo (ID int IDENTITY(1,1) PRIMARY KEY, SalesManCode int, BranchID int, SalName nvarchar(200), SalNameEng nvarchar(200),
  Phone nvarchar(50), Mobile nvarchar(50), Fax nvarchar(50), Note nvarchar(max), AccID nvarchar(50), TargetIncomeRequired int DEFAULT 0,
  TargetSalesMonthly int DEFAULT 0, CommissionType int DEFAULT 0, CommissionValue int DEFAULT 0, CommissionOthers bit DEFAULT 0,
  CommissionOthersValue int DEFAULT 0, HisWarhouse int DEFAULT 0, SalType int DEFAULT 0)
GO
CREATE TABLE AllInvoices (InID int IDENTITY(1,1) PRIMARY KEY, InvoiceCode int, InvoiceID int, CashierID int DEFAULT 0, BranchID int, PrCuID int DEFAULT 0,
  UserID int, FinancialID int, DueDate nvarchar(50), ProvInvNo nvarchar(50), ProvInvDate nvarchar(50), DateGr nvarchar(50), DateHi nvarchar(50),
  TotalInv money DEFAULT 0, DiscountInv money DEFAULT 0, NetInv money DEFAULT 0, Note nvarchar(max), Done bit DEFAULT 0, UpdatePrice int DEFAULT 0,
  PayType int DEFAULT 0, OrderPurchase int DEFAULT 0, FrmValue int, CustomerName nvarchar(200), PriceID int DEFAULT 0, QutationID int DEFAULT 0,
  ReturnInvoiceID int DEFAULT 0, DateEnd nvarchar(50), SalesManCode int DEFAULT 0, BookMark bit DEFAULT 0, PofitInvoice money DEFAULT 0,
  BonusPercent money DEFAULT 0, CopyNo int DEFAULT 0, TimeIN nvarchar(50), CostCenterID int DEFAULT 0, AccID nvarchar(50), CarID int DEFAULT 0,
  EmployeeID nvarchar(50), PostionID int DEFAULT 0, DeliveryID int DEFAULT 0, PointActive int DEFAULT 0, OrderPosNo int DEFAULT 0,
  TablePosNo int DEFAULT 0, TypeOrderPos int DEFAULT 0, TypeReturn int DEFAULT 0, DateDelivery nvarchar(50), TimeDelivery nvarchar(50),
  BookingID int DEFAULT 0, TaxAmount money DEFAULT 0, PerTaxAmount float DEFAULT 0, PCTaxNo nvarchar(50), CustPoint money DEFAULT 0,
  PreparationID int DEFAULT 0, WaybillNo nvarchar(50), QrCode image)
GO
CREATE TABLE AllInvoicesDetails (ID int IDENTITY(1,1) PRIMARY KEY, InvoiceCode int, ItemID nvarchar(50), UnitID int, WarehouseID int,
  Quantity float DEFAULT 0, QuantityBouns float DEFAULT 0, QuantityFull float DEFAULT 1, Price money DEFAULT 0, TotalDetails money DEFAULT 0,
  DiscountDetails money DEFAULT 0, NetDetails money DEFAULT 0, CostPrice money DEFAULT 0, ProductItem nvarchar(50), OfferItem nvarchar(50),
  TaxDetails money DEFAULT 0, TaxPerItem float DEFAULT 0, BatchNo nvarchar(50), ExpireDate nvarchar(50), NotesItem nvarchar(max), SerialNo nvarchar(50))
GO
CREATE TYPE InvoiceDetailsType AS TABLE (ID int, InvoiceCode int, ItemID nvarchar(50), UnitID int, WarehouseID int, Quantity float,
  QuantityBouns float, QuantityFull float, Price money, TotalDetails money, DiscountDetails money, NetDetails money, CostPrice money,
  ProductItem nvarchar(50), OfferItem nvarchar(50), TaxDetails money, TaxPerItem float, BatchNo nvarchar(50), ExpireDate nvarchar(50),
  NotesItem nvarchar(max), SerialNo nvarchar(50))
GO
CREATE TABLE AllInvoicesDetailsPayment (ID int IDENTITY(1,1) PRIMARY KEY, BranchID int, FinancialID int, InvoiceCode int, InvoiceID int,
  FrmValue int, NameSales nvarchar(100), MobileSales nvarchar(50), MobileCustomer nvarchar(50), AccCashID nvarchar(50), AccCheckID nvarchar(50),
  AccChangeID nvarchar(50), PaymentInv money DEFAULT 0, RemainInv money DEFAULT 0, AmountCash money DEFAULT 0, AmountVBank money DEFAULT 0,
  CheckNo nvarchar(50), CheckDate nvarchar(50), AddressSales nvarchar(250), AddressCustomer nvarchar(250), CardNoCustomer nvarchar(50),
  PaymentAmount money DEFAULT 0, RemainAmount money DEFAULT 0, ChangeAmount money DEFAULT 0, PointAmount money DEFAULT 0,
  ComissCard float DEFAULT 0, NetInvFc float DEFAULT 0, Transfer float DEFAULT 0, CurrencyID int DEFAULT 0, AmountCashNote nvarchar(max),
  AmountVBankNote nvarchar(max), ChangeAmountNote nvarchar(max), AmountPointNote nvarchar(max), RetunChangeID int DEFAULT 0,
  RoundAmount float DEFAULT 0, BankCardTypeID int DEFAULT 0, BookingAmount float DEFAULT 0, BookNoID int DEFAULT 0)
GO
CREATE TABLE ExpensesPurchase_Sales (ID int IDENTITY(1,1) PRIMARY KEY, InvoiceCode int, InvoiceID int, BranchID int, FinancialID int,
  TypeFrm int, DateGr nvarchar(50), AccID nvarchar(50), Amount money DEFAULT 0, TaxAmountExp money DEFAULT 0, TaxNo nvarchar(50),
  InvNo nvarchar(50), PayType int DEFAULT 0, Notes nvarchar(max))
GO
CREATE TABLE CostProduction (ID int IDENTITY(1,1) PRIMARY KEY, CostNo int, CostName nvarchar(200), CostNameEng nvarchar(200), CostStats int DEFAULT 0,
  CostPercent float DEFAULT 0, AccID nvarchar(50), CostValue int DEFAULT 0, CostType int DEFAULT 0)
GO
CREATE TABLE ExpensesProduction (ID int IDENTITY(1,1) PRIMARY KEY, CostNo int, CostPerValue float DEFAULT 0, CostAmount float DEFAULT 0,
  CostNotes nvarchar(max), InvoiceCode int, BranchID int)
GO
CREATE TABLE DistributionExpenses (ID int IDENTITY(1,1) PRIMARY KEY, FromDate nvarchar(50), ToDate nvarchar(50), CostNotes nvarchar(max), CostID int,
  TimeIN nvarchar(50), InvoiceCode int, DateGr nvarchar(50), Note nvarchar(max), CostAmount float DEFAULT 0, BranchID int, DisType int DEFAULT 0)
GO
CREATE TABLE Items (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), MDCodeGroup int DEFAULT 0, MDCodeUnit int DEFAULT 0,
  ItemName nvarchar(200), ItemNameEng nvarchar(200), FactoryNo nvarchar(50), OtherData nvarchar(200), Barcode nvarchar(50), Images image,
  BarcodeValue int DEFAULT 0, Location nvarchar(100), ProfitSales float DEFAULT 0, ShowItemNoBar bit DEFAULT 0, ShowItemNameBar bit DEFAULT 0,
  StatsItems int DEFAULT 0, TypeItems int DEFAULT 0, AmountVan money DEFAULT 0, StatsTax int DEFAULT 0, RequestPoint float DEFAULT 0,
  RequestQuantity float DEFAULT 0, IteWeight float DEFAULT 0)
GO
CREATE TABLE UnitsItems (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), UnitID int, BranchID int, Qty float DEFAULT 1,
  UnitSalesPrice money DEFAULT 0, UnitMinSalesPrice money DEFAULT 0, UnitWholePrice money DEFAULT 0, UnitBarcode nvarchar(50),
  UnitPriceCost money DEFAULT 0, UnitPriceAverage money DEFAULT 0, UnitPriceCostOpen money DEFAULT 0, UnitPriceMarket money DEFAULT 0,
  UnitPriceSalesman money DEFAULT 0, UnitDefaut bit DEFAULT 0)
GO
CREATE TABLE Quantity (ID int IDENTITY(1,1) PRIMARY KEY, WareHouseID int, ItemID nvarchar(50), BranchID int, QuantityAv float DEFAULT 0,
  QuantityIn float DEFAULT 0, Note nvarchar(max), ExpireDate nvarchar(50), RequestQuantity float DEFAULT 0, RequestPoint float DEFAULT 0,
  ExpireDayNo int DEFAULT 0, BatchNo nvarchar(50), ColorID int DEFAULT 0, SizeID int DEFAULT 0)
GO
CREATE TABLE QuantityStocks (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), BranchID int, WareHouseID int, Quantity float DEFAULT 0)
GO
CREATE TABLE QuantityStocks1 (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), BranchID int, WareHouseID int, Quantity float DEFAULT 0)
GO
CREATE TABLE ItemsJoin (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), JoinItem nvarchar(50), UnitID int, Quantity float DEFAULT 0)
GO
CREATE TABLE ItemsAlternative (ID int IDENTITY(1,1) PRIMARY KEY, ItemID nvarchar(50), AlterItem nvarchar(50))
GO
CREATE TABLE ItemsProduction (ID int IDENTITY(1,1) PRIMARY KEY, ProductItem nvarchar(50), ItemID nvarchar(50), UnitID int, Quantity float DEFAULT 0,
  Price money DEFAULT 0, Notes nvarchar(max), BatchNo nvarchar(50))
GO
CREATE TABLE CarsData (NoID int PRIMARY KEY, PlantNo nvarchar(50), TypeCar nvarchar(100), ColorCar nvarchar(50), ModelCar int, Owner nvarchar(100), BranchID int)
GO

-- ===================================================================== HR
CREATE TABLE Departments (ID int IDENTITY(1,1), DepartmentID int PRIMARY KEY, DepartmentNameA nvarchar(200), DepartmentNameE nvarchar(200), ManagerCode nvarchar(50))
GO
CREATE TABLE Job (JobID int PRIMARY KEY, JobNameA nvarchar(200), JobNameE nvarchar(200), JobDescription nvarchar(max))
GO
CREATE TABLE EmpStatus (StTypeID int PRIMARY KEY, StTypeNameA nvarchar(200), StTypeNameE nvarchar(200), Active int DEFAULT 0)
GO
CREATE TABLE Professions (IDProfessions int PRIMARY KEY, NameProfessionsA nvarchar(200), NameProfessionsE nvarchar(200))
GO
CREATE TABLE Qualifications (QualificationID int PRIMARY KEY, QualificationNameA nvarchar(200), QualificationNameE nvarchar(200))
GO
CREATE TABLE EmployeeCategory (CategoryID int PRIMARY KEY, CategoryNameA nvarchar(200), CategoryNameE nvarchar(200))
GO
CREATE TABLE BonusTypes (BonusTypeID int PRIMARY KEY, BonusTypeNameA nvarchar(200), BonusTypeNameE nvarchar(200))
GO
CREATE TABLE DeductionType (DeductionTypeID int PRIMARY KEY, DeductionTypeNameA nvarchar(200), DeductionTypeNameE nvarchar(200))
GO
CREATE TABLE LeaveType (LeaveTypeID int PRIMARY KEY, LeaveTypeNameAr nvarchar(200), LeaveTypeNameEn nvarchar(200))
GO
CREATE TABLE ContractType (ContractTypeID int PRIMARY KEY, ContractTypeNameA nvarchar(200), ContractTypeNameE nvarchar(200))
GO
CREATE TABLE PassportType (ID int PRIMARY KEY, PassportA nvarchar(200), PassportE nvarchar(200))
GO
CREATE TABLE TypeOhda (OhdaTypeID int PRIMARY KEY, OhdaTypeNameA nvarchar(200), OhdaTypeNameE nvarchar(200))
GO
CREATE TABLE LeaveDays (DayID int PRIMARY KEY, DayValue int, NameDayArb nvarchar(50), NameDayEng nvarchar(50), Status bit DEFAULT 0)
GO
CREATE TABLE EmployeesDetails (EmployeeID int IDENTITY(1,1) PRIMARY KEY, EmployeeCode nvarchar(50), EmployeeNameA nvarchar(200), EmployeenameE nvarchar(200),
  GenderID int DEFAULT 0, DOBHI nvarchar(50), DOBGR nvarchar(50), ReligionID int DEFAULT 0, BloodType int DEFAULT 0, Qualification int DEFAULT 0,
  Major nvarchar(100), Nationality int DEFAULT 0, MaritalStatus int DEFAULT 0, Dependents nvarchar(100), AddressA nvarchar(250), AddressE nvarchar(250),
  Phone nvarchar(50), Mobile nvarchar(50), Email nvarchar(100), SponsorName nvarchar(100), SponsorPhone nvarchar(50), SponsorAddress nvarchar(250),
  ProfessionsID int DEFAULT 0, BranchID int, ResidenceNo nvarchar(50), PassportNo nvarchar(50), ChType bit DEFAULT 0, DepartmentID int DEFAULT 0,
  Manager nvarchar(50), HireDate nvarchar(50), CategoryID int DEFAULT 0, JObID int DEFAULT 0, Status int DEFAULT 0, BankName int DEFAULT 0,
  BankAccountNo nvarchar(50), AccID nvarchar(50), AccIDDe nvarchar(50), AccIDE nvarchar(50), AccIDO nvarchar(50), AccIDL nvarchar(50),
  CostCenterID int DEFAULT 0, Passwords nvarchar(50), EmpImage image)
GO
CREATE TABLE Contracts (ContractID int PRIMARY KEY, EmployeeCode nvarchar(50), ContractType int DEFAULT 0, ContractStatusID int DEFAULT 0,
  ContractStart nvarchar(50), ContractEnd nvarchar(50), WorkingDays float DEFAULT 30, WorkingHours float DEFAULT 8, NoOfVacationDay float DEFAULT 0,
  NoOfTicket float DEFAULT 0, PayType int DEFAULT 0, BasicSalary money DEFAULT 0, HousingAllow money DEFAULT 0, TransAllow money DEFAULT 0,
  HealthInsurance money DEFAULT 0, OtherAllow money DEFAULT 0, TicketAmount money DEFAULT 0, Net money DEFAULT 0, SocialnsuranceAmount money DEFAULT 0)
GO
CREATE TABLE EmployessPeriod (ID int IDENTITY(1,1) PRIMARY KEY, EmployeeCode nvarchar(50), PeriodNo int, DayID int, FromTime nvarchar(50),
  ToTime nvarchar(50), FromTime24 nvarchar(50), ToTime24 nvarchar(50), MuLeat int DEFAULT 0)
GO
CREATE TABLE AttendanceEmployessAutomated (ID int IDENTITY(1,1) PRIMARY KEY, EmployeeCode nvarchar(50), DateInsert nvarchar(50), TimeInsert nvarchar(50),
  Type int DEFAULT 0, Done bit DEFAULT 0, DayID int)
GO
CREATE TABLE AttendanceEmployessPeriod (ID int IDENTITY(1,1) PRIMARY KEY, FromTime nvarchar(50), ToTime nvarchar(50), Hourse float DEFAULT 0,
  EmployeeCode nvarchar(50), PeriodNo int, DepartmentID int, Notes nvarchar(max), DateInsert nvarchar(50), TimeInsert nvarchar(50),
  TypePeriod int DEFAULT 0, TypeAtten int DEFAULT 0, AveLeat float DEFAULT 0, MuLeat float DEFAULT 0)
GO
CREATE TABLE BonusOrder (BonusOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), BonusOrderDate nvarchar(50), BonusType int DEFAULT 0,
  BonusAmount money DEFAULT 0, Note nvarchar(max), AddBounsDate nvarchar(50), AccFundID nvarchar(50), ChekAdd bit DEFAULT 0)
GO
CREATE TABLE DeductionOrder (DeductionOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), DeductionOrderDate nvarchar(50),
  DeductionType int DEFAULT 0, DeductionAmount money DEFAULT 0, Note nvarchar(max), DeductionForDate nvarchar(50))
GO
CREATE TABLE Loans (LoanOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), LoanOrderDate nvarchar(50), FromMonth nvarchar(50),
  InstallmentAmount money DEFAULT 0, Note nvarchar(max), InstallmentIn int DEFAULT 1, ChPaymentSalar bit DEFAULT 0, AccFundID nvarchar(50))
GO
CREATE TABLE LoansDetails (ID int IDENTITY(1,1) PRIMARY KEY, IDLoan nvarchar(50), LoanOrderNo nvarchar(50), EmployeeCode nvarchar(50), FromMonth nvarchar(50),
  InstallmentAmount money DEFAULT 0, PaymentAm money DEFAULT 0, RemainAm money DEFAULT 0)
GO
-- A loan's instalments carry its number (FrmLoans writes it as IDLoan) as LoanOrderNo, and go with the loan when it is deleted.
CREATE TRIGGER LoansDetailsLoanOrderNo ON LoansDetails AFTER INSERT
AS
  UPDATE LoansDetails SET LoanOrderNo = IDLoan WHERE ID IN (SELECT ID FROM inserted)
GO
CREATE TRIGGER LoansDelete ON Loans AFTER DELETE
AS
  DELETE FROM LoansDetails WHERE IDLoan IN (SELECT LoanOrderNo FROM deleted)
GO
CREATE TABLE LoansForms (LoanOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), LoanOrderDate nvarchar(50), FromMonth nvarchar(50),
  InstallmentAmount money DEFAULT 0, Note nvarchar(max), InstallmentIn int DEFAULT 1, Done bit DEFAULT 0, LeaveOrderNo nvarchar(50))
GO
CREATE TABLE LeaveOrder (LeaveOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), LeaveOrderDate nvarchar(50), TypeLeaveID int DEFAULT 0,
  LeaveStart nvarchar(50), LeaveEnd nvarchar(50), LAddress nvarchar(250), Mobile nvarchar(50), Note nvarchar(max), LeaveDone bit DEFAULT 0,
  CountDayLeave float DEFAULT 0, RetLeaveDone bit DEFAULT 0, ReDate nvarchar(50), ChPayment bit DEFAULT 0, TypePaymentID int DEFAULT 0,
  Amount money DEFAULT 0, DateAddPayment nvarchar(50), CountDayLeaveWork float DEFAULT 0)
GO
CREATE TABLE PermissionExit (PermissionOrderNo nvarchar(50) PRIMARY KEY, EmployeeCode nvarchar(50), PermissionOrderDate nvarchar(50),
  FromTime nvarchar(50), ToTime nvarchar(50), Note nvarchar(max), PermissionType int DEFAULT 0, NoMinutes float DEFAULT 0, PermissionDone bit DEFAULT 0)
GO
CREATE TABLE PayRoll (ID int IDENTITY(1,1) PRIMARY KEY, EmployeeCode nvarchar(50), PayRollDate nvarchar(50), BasicSalary money DEFAULT 0,
  HousingAllow money DEFAULT 0, TransAllow money DEFAULT 0, BonusAmount money DEFAULT 0, TotalOverTime money DEFAULT 0, TotalDeduction money DEFAULT 0,
  Loan money DEFAULT 0, TotalPay money DEFAULT 0, TotalOverTimeHours float DEFAULT 0, TotalDeductionDay float DEFAULT 0, PaymentType int DEFAULT 0,
  CheckNo nvarchar(50), CheckDate nvarchar(50), BankID int DEFAULT 0, Notes nvarchar(max), OtherAllow money DEFAULT 0, HealthInsurance money DEFAULT 0,
  AbesnAmount money DEFAULT 0, PaySales money DEFAULT 0, OpenBalance money DEFAULT 0, Socialinsurance money DEFAULT 0, AllowanceLeave money DEFAULT 0,
  AllowanceLeaveNo float DEFAULT 0, WorkDayNo float DEFAULT 0, Done bit DEFAULT 0)
GO

-- ===================================================================== views: accounts and journal
CREATE VIEW ViewMainData AS
SELECT m.MDCode, m.MDCodeID, m.MBranchID, m.MName, m.MNameEng, m.MNotes, m.MFrmValue, m.MAccID, m.PerNo, m.TimeSite, m.LimitOrder,
  b.BWCode, b.BWBrWaName, b.BWBrWaNameEng, t.AccName, t.AccNameEng
FROM MainData m LEFT JOIN BranchsAndWarehouse b ON b.BWCode = m.MBranchID AND b.BWType = 0 LEFT JOIN TreeAccount t ON t.AccID = m.MAccID
GO
CREATE VIEW ViewChartOfAccount AS
SELECT t.AccID, t.AccName, t.AccNameEng, t.MainFinalAccount, t.MaxBalance, t.MainAccountNo, t.AccPeriod, t.MainOrSub, t.LevelAccount,
  t.TaxNo, t.TypeCash, t.JoinCostCenter, a.FinancialID, a.BranchID, b.BWBrWaName AS BranchName, b.BWBrWaNameEng AS BranchNameEng,
  ISNULL(a.StartDebit, 0) AS StartDebit, ISNULL(a.StartCredit, 0) AS StartCredit, ISNULL(a.BalanceDebit, 0) AS BalanceDebit,
  ISNULL(a.BalanceCredit, 0) AS BalanceCredit, ISNULL(a.VirualBalance, 0) AS VirualBalance,
  ISNULL(a.StartDebit, 0) + ISNULL(a.BalanceDebit, 0) - ISNULL(a.StartCredit, 0) - ISNULL(a.BalanceCredit, 0) AS Balance
FROM TreeAccount t INNER JOIN AccountBalance a ON a.AccID = t.AccID LEFT JOIN BranchsAndWarehouse b ON b.BWCode = a.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewChartOfAccountCustomer AS
SELECT v.*, p.FrmValueCust, p.PCName, v.StartDebit - v.StartCredit AS StartBalance, v.Balance AS CurrentBalance
FROM ViewChartOfAccount v INNER JOIN ProviderCustomers p ON p.AccID = v.AccID AND p.BranchID = v.BranchID
GO
CREATE VIEW ViewTrialBalance AS
SELECT r.ID, r.BranchID, r.FinancialID, r.AccID, r.DateGr, r.Debit, r.Credit, r.CostCenterID, t.AccName, t.AccNameEng, t.MainFinalAccount,
  t.LevelAccount, t.MainOrSub, t.MainAccountNo
FROM TrialBal r INNER JOIN TreeAccount t ON t.AccID = r.AccID
GO
CREATE VIEW ViewGaidEntry AS
SELECT g.MoveID, g.MoveCode, g.MoveCode AS EntNo, g.BranchID, g.FinancialID, g.DateGr, g.DateHi, g.TimeGa, g.MoveGaidType, g.Done, g.UserID,
  g.DebitGaid, g.CreditGaid, u.UserName, d.MDDName, d.MDDNameEng, b.BWBrWaName AS BranchName, b.BwCodeID AS BranchCode
FROM MoveGaid g LEFT JOIN UsersData u ON u.UserID = g.UserID
  LEFT JOIN MainDataDefault d ON d.MDDFrmValue = 5 AND d.MDDValueNo = g.MoveGaidType
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = g.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewMovementsEntry AS
SELECT s.ID, s.MovementID, g.MoveID, g.MoveCode, g.MoveCode AS EntNo, s.DocNo, s.DocNo AS EntDocNo, g.DateGr AS DateGrM, s.DateGr,
  s.DateGr AS DateGrD, s.DateHi, g.TimeGa, g.MoveGaidType, g.Done, g.UserID, u.UserName, g.DebitGaid, g.CreditGaid, g.FinancialID, g.BranchID,
  b.BWBrWaName AS BranchName, b.BWBrWaNameEng AS BranchNameEng, b.BwCodeID AS BranchCode, s.AccID, t.AccName, t.AccNameEng, t.LevelAccount,
  t.TaxNo, s.Details, s.DebitLocal, s.CreditLocal, s.DebitLocal - s.CreditLocal AS Amount, s.GaneralType,
  (SELECT MIN(d.MDDName) FROM MainDataDefault d WHERE d.MDDFrmValue IN (4, 7) AND d.MDDValueNo = s.GaneralType) AS TypeNameGaid,
  (SELECT MIN(d.MDDNameEng) FROM MainDataDefault d WHERE d.MDDFrmValue IN (4, 7) AND d.MDDValueNo = s.GaneralType) AS TypeNameGaidEng,
  s.CostCenterID, c.MName AS CostCenter, c.MNameEng AS CostCenterEng
FROM MoveGaidDetails s INNER JOIN MoveGaid g ON g.MoveID = s.MovementID
  LEFT JOIN TreeAccount t ON t.AccID = s.AccID LEFT JOIN UsersData u ON u.UserID = g.UserID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = g.BranchID AND b.BWType = 0
  LEFT JOIN MainData c ON c.MDCode = s.CostCenterID AND c.MFrmValue = 5
GO
CREATE VIEW ViewAllVouchers AS
SELECT v.VoucherID, v.VoucherCode, v.VoucherCode AS VouNo, v.BranchID, v.UserID, v.FrmValueVoucher, v.DateGr, v.DateHi, v.DateVoucher,
  v.FromAccID, v.VoucherDetails, v.Done, v.VoucherTotal, v.RefDocNo, v.RefDocDate, v.FinancialID, v.SalesManCode, v.PrintCopyNo,
  t.AccName, t.AccNameEng, u.UserName, b.BWBrWaName AS BranchName, b.BWBrWaNameEng AS BranchNameEng,
  (SELECT SUM(x.TaxAmountExp) FROM AllVouchersDetails x WHERE x.VoucherID = v.VoucherID) AS TaxAmountExp,
  (SELECT MIN(d.MDDName) FROM MainDataDefault d WHERE d.MDDFrmValue = 1 AND d.MDDValueNo = (SELECT MIN(x.TypeDoc) FROM AllVouchersDetails x WHERE x.VoucherID = v.VoucherID)) AS MDDName,
  (SELECT MIN(d.MDDNameEng) FROM MainDataDefault d WHERE d.MDDFrmValue = 1 AND d.MDDValueNo = (SELECT MIN(x.TypeDoc) FROM AllVouchersDetails x WHERE x.VoucherID = v.VoucherID)) AS MDDNameEng,
  (SELECT MIN(p.Mobile) FROM ProviderCustomers p WHERE p.AccID = v.FromAccID AND p.BranchID = v.BranchID) AS Mobile
FROM AllVouchers v LEFT JOIN TreeAccount t ON t.AccID = v.FromAccID LEFT JOIN UsersData u ON u.UserID = v.UserID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = v.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewAllVouchers_VouchersDetails AS
SELECT x.ID, v.VoucherID, v.VoucherCode, v.VoucherCode AS VouNo, v.BranchID, v.UserID, v.FrmValueVoucher,
  CASE v.FrmValueVoucher WHEN 0 THEN 14 WHEN 1 THEN 15 WHEN 2 THEN 17 WHEN 4 THEN 37 ELSE 0 END AS FrmValue,
  v.DateGr, v.DateHi, v.DateVoucher, v.FromAccID, v.VoucherDetails, v.Done, v.VoucherTotal, v.RefDocNo, v.RefDocDate, v.FinancialID,
  v.SalesManCode, x.ToAccID, x.VoucherDescriptions, x.VoucherAmount, x.TypeDoc, x.InvoiceNo, x.CostCenterID, x.BankID, x.CheckNo, x.CheckDate,
  x.PerTaxExp, x.TaxAmountExp, x.TaxNo, x.PromissoryID, x.DocPromissoryID, x.PromissoryStats, x.BankCardTypeID, x.ComissCard, x.StatsPay,
  f.AccName AS FromAccount, f.AccNameEng AS FromAccountEng, o.AccName AS ToAccount, o.AccNameEng AS ToAccountEng,
  o.AccName AS AccName, o.AccNameEng AS AccNameEng, u.UserName, b.BWBrWaName AS BranchName, b.BWBrWaNameEng AS BranchNameEng, b.BwCodeID AS BranchCode,
  d.MDDCode, d.MDDFrmValue, d.MDDName, d.MDDNameEng, c.MFrmValue, c.MName AS CostCenterName, c.MNameEng AS CostCenterNameEng,
  s.SalName, s.SalNameEng, k.MDCode AS FundID
FROM AllVouchersDetails x INNER JOIN AllVouchers v ON v.VoucherID = x.VoucherID
  LEFT JOIN TreeAccount f ON f.AccID = v.FromAccID LEFT JOIN TreeAccount o ON o.AccID = x.ToAccID
  LEFT JOIN UsersData u ON u.UserID = v.UserID LEFT JOIN BranchsAndWarehouse b ON b.BWCode = v.BranchID AND b.BWType = 0
  LEFT JOIN MainDataDefault d ON d.MDDFrmValue = 1 AND d.MDDValueNo = x.TypeDoc
  LEFT JOIN MainData c ON c.MDCode = x.CostCenterID AND c.MFrmValue = 5
  LEFT JOIN MainData k ON k.MDCode = x.BankID AND k.MFrmValue = 0
  LEFT JOIN SalesManInfo s ON s.SalesManCode = v.SalesManCode AND s.BranchID = v.BranchID
GO
CREATE VIEW View_FexidAsstes AS
SELECT a.AssetID, a.AssetCode, a.AssetCode AS FxiNo, a.BranchID, a.ProviderName, a.AssetNo, a.PurchasePrice, a.PurchaseDate, a.DatestrartDep,
  a.DatestrartDepHi, a.Notes, a.Location, a.PerDep, a.DepType, a.DepTypeGaid, a.GroupNo, a.AccID, a.AccExID, a.AccDeID, a.UserID, a.Done,
  a.CostCenterID, a.AssetStats, a.DateRemove, a.DateRemoveHi, a.AmountRemove, a.AccCashID, a.AccProfitID, a.NotesRemove, a.PrintCopyNo,
  t.ID, t.AccName, t.AccNameEng, t.MainFinalAccount, t.MaxBalance, t.MainAccountNo, t.AccPeriod, t.MainOrSub, t.LevelAccount, t.JoinCostCenter,
  g.MName, g.MNameEng, c.MName AS CostCenter, c.MNameEng AS CostCenterEng,
  (SELECT ISNULL(SUM(p.PriceAdded), 0) FROM FxiedAssetsAdded p WHERE p.AssetID = a.AssetID AND p.BranchID = a.BranchID) AS AmountAdded
FROM FxiedAssets a LEFT JOIN TreeAccount t ON t.AccID = a.AccID
  LEFT JOIN MainData g ON g.MDCode = a.GroupNo AND g.MFrmValue = 11 LEFT JOIN MainData c ON c.MDCode = a.CostCenterID AND c.MFrmValue = 5
GO
CREATE VIEW View_FexidAssetsDepration AS
SELECT d.ID, d.AssetID, a.AssetCode, d.AssetNo, d.BranchID, d.FinancialID, d.FromDate, d.ToDate, d.FromDateHi, d.ToDateHi, d.RateM, d.AccAmount,
  d.PerAmount, d.NewAmount, d.BookAmount, d.AddAmount, d.SubAmount, d.SubAmountValue, d.Done, d.FexidAmount, a.AccDeID, a.AccExID, a.PurchasePrice
FROM FxiedAssetsDetails d INNER JOIN FxiedAssets a ON a.AssetID = d.AssetID
GO
CREATE VIEW View_ExpenssInvoice AS
SELECT e.ID, e.InvoiceCode, e.InvoiceID, e.InvNo, e.BranchID, e.FinancialID, e.TypeFrm, e.DateGr, e.AccID, e.Amount, e.TaxAmountExp, e.TaxNo,
  e.PayType, e.Notes, t.AccName, t.AccNameEng, t.AccName AS AccExpName, t.AccNameEng AS AccExpNameEng, i.PrCuID, p.PCName, p.PCNameEng,
  i.CostCenterID, b.BwCodeID AS BranchCode
FROM ExpensesPurchase_Sales e LEFT JOIN TreeAccount t ON t.AccID = e.AccID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = e.BranchID AND b.BWType = 0
  LEFT JOIN AllInvoices i ON i.InvoiceCode = e.InvoiceCode
  LEFT JOIN ProviderCustomers p ON p.ProviderCustomerCode = i.PrCuID AND p.BranchID = i.BranchID AND p.FrmValueCust = CASE WHEN e.TypeFrm = 9 THEN 0 ELSE 1 END
GO

-- ===================================================================== views: invoices, customers, items
CREATE VIEW ViewAllInvoice AS
SELECT i.InID, i.InvoiceCode, i.InvoiceID, i.CashierID, i.BranchID, i.PrCuID, i.UserID, i.FinancialID, i.DueDate, i.ProvInvNo, i.ProvInvDate,
  i.DateGr, i.DateHi, i.TotalInv, i.DiscountInv, i.NetInv, i.Note, i.Done, i.UpdatePrice, i.PayType, i.OrderPurchase, i.FrmValue, i.CustomerName,
  i.PriceID, i.QutationID, i.ReturnInvoiceID, i.DateEnd, i.SalesManCode, i.BookMark, i.PofitInvoice, i.BonusPercent, i.CopyNo, i.TimeIN,
  i.CostCenterID, i.TaxAmount, i.TablePosNo, i.QrCode, p.ProviderCustomerCode, ISNULL(p.PCName, i.CustomerName) AS PCName, p.PCNameEng,
  ISNULL(p.PCName, i.CustomerName) AS Customer, p.CityID, p.CountryID, ISNULL(p.AccID, i.AccID) AS AccID, s.SalName, s.SalNameEng,
  u.UserName, b.BWBrWaName AS BranchTo, y.NameSales, y.MobileSales, y.MobileCustomer, y.AccCashID, y.AccCheckID, y.AccChangeID,
  ISNULL(y.PaymentInv, 0) AS PaymentInv, ISNULL(y.RemainInv, i.NetInv) AS RemainInv, ISNULL(y.AmountCash, 0) AS AmountCash,
  ISNULL(y.AmountVBank, 0) AS AmountVBank, y.CheckNo, y.CheckDate, y.AddressSales, y.AddressCustomer, y.CardNoCustomer,
  ISNULL(y.PaymentAmount, 0) AS PaymentAmount, ISNULL(y.RemainAmount, 0) AS RemainAmount, ISNULL(y.ChangeAmount, 0) AS ChangeAmount,
  ISNULL(y.PointAmount, 0) AS PointAmount, ISNULL(y.ComissCard, 0) AS ComissCard, ISNULL(y.RoundAmount, 0) AS RoundAmount,
  m.MDCode, m.MName, m.MNameEng, m.MAccID, p.PCType, ISNULL(y.AmountCash, 0) + ISNULL(y.AmountVBank, 0) AS Amount, 0 AS ReturnAmountCash,
  (SELECT ISNULL(SUM(x.Quantity), 0) FROM AllInvoicesDetails x WHERE x.InvoiceCode = i.InvoiceCode) AS Quantity
FROM AllInvoices i
  LEFT JOIN ProviderCustomers p ON p.ProviderCustomerCode = i.PrCuID AND p.BranchID = i.BranchID AND p.FrmValueCust = CASE WHEN i.FrmValue IN (12, 13) THEN 1 ELSE 0 END
  LEFT JOIN SalesManInfo s ON s.SalesManCode = i.SalesManCode AND s.BranchID = i.BranchID
  LEFT JOIN UsersData u ON u.UserID = i.UserID LEFT JOIN BranchsAndWarehouse b ON b.BWCode = i.BranchID AND b.BWType = 0
  LEFT JOIN AllInvoicesDetailsPayment y ON y.InvoiceCode = i.InvoiceCode
  LEFT JOIN MainData m ON m.MDCode = i.CashierID AND m.MFrmValue = 0
GO
CREATE VIEW ViewAllInvoice_InvoiceDetails AS
SELECT x.ID, x.InvoiceCode, x.ItemID, x.UnitID, x.WarehouseID, x.Quantity, x.QuantityBouns, x.QuantityFull, x.Price, x.TotalDetails,
  x.DiscountDetails, x.NetDetails, x.CostPrice, x.ProductItem, x.OfferItem, x.TaxDetails, x.TaxPerItem, x.BatchNo, x.NotesItem, x.SerialNo,
  i.InvoiceID, CONVERT(nvarchar(50), i.InvoiceID) AS InvNo, CONVERT(nvarchar(50), i.ReturnInvoiceID) AS RInvNo, i.BranchID, i.FinancialID,
  i.FrmValue, i.PayType, i.DateGr, i.DateHi, i.TimeIN, i.PrCuID, i.UserID, i.SalesManCode, i.CostCenterID, i.AccID, i.TotalInv, i.DiscountInv,
  i.NetInv, i.TaxAmount, i.Note, i.PriceID, i.QutationID, i.DueDate, i.DateEnd, i.ReturnInvoiceID, i.UpdatePrice, i.ProvInvNo, i.ProvInvDate,
  i.CopyNo, i.OrderPurchase, i.BookMark, i.CashierID, i.QrCode, it.ItemName, it.ItemNameEng, it.ItemName AS ItemNameSp,
  it.ItemNameEng AS ItemNameSpEng, it.MDCodeGroup, it.StatsTax, un.MName AS Unit, un.MNameEng AS UnitEng, w.BWBrWaName AS Warehouse,
  w.BWBrWaNameEng AS WarehouseEng, b.BWBrWaName AS BranchName, b.BWBrWaName AS BranchNameTo, b.BWBrWaNameEng AS BranchNameToEng,
  b.BWVatNo AS BranchTax, b.BwCodeID AS BranchCode, p.PCName, p.PCNameEng, p.PCType, p.TaxNo, p.PCAddress, p.Mobile AS MobileCu, s.SalName, s.SalNameEng,
  u.UserName, cs.MName AS cashierName, cs.MNameEng AS cashierNameEng
FROM AllInvoicesDetails x INNER JOIN AllInvoices i ON i.InvoiceCode = x.InvoiceCode
  LEFT JOIN Items it ON it.ItemID = x.ItemID LEFT JOIN MainData un ON un.MDCode = x.UnitID
  LEFT JOIN BranchsAndWarehouse w ON w.BWCode = x.WarehouseID AND w.BWType = 1
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = i.BranchID AND b.BWType = 0
  LEFT JOIN ProviderCustomers p ON p.ProviderCustomerCode = i.PrCuID AND p.BranchID = i.BranchID AND p.FrmValueCust = CASE WHEN i.FrmValue IN (12, 13) THEN 1 ELSE 0 END
  LEFT JOIN SalesManInfo s ON s.SalesManCode = i.SalesManCode AND s.BranchID = i.BranchID
  LEFT JOIN UsersData u ON u.UserID = i.UserID LEFT JOIN MainData cs ON cs.MDCode = i.CashierID AND cs.MFrmValue = 0
GO
CREATE VIEW ViewDueDate AS
SELECT i.InvoiceCode, i.InvoiceID, i.PrCuID, i.BranchID, i.FinancialID, i.FrmValue, i.DateGr, i.DueDate, i.PayType, i.NetInv AS Net,
  i.NetInv AS NetTotal, ISNULL(y.PaymentInv, 0) AS Amount, p.AccID, p.AccID AS ToAccID, ISNULL(p.PCName, i.CustomerName) AS PCName, p.PCNameEng
FROM AllInvoices i
  LEFT JOIN ProviderCustomers p ON p.ProviderCustomerCode = i.PrCuID AND p.BranchID = i.BranchID AND p.FrmValueCust = CASE WHEN i.FrmValue IN (12, 13) THEN 1 ELSE 0 END
  LEFT JOIN AllInvoicesDetailsPayment y ON y.InvoiceCode = i.InvoiceCode
WHERE i.PayType <> 0
GO
CREATE VIEW ViewPrintCustomerProvider AS
SELECT p.*, b.BWBrWaName, c.CityNameArb, c.CityNameEng, n.CConNameArb, n.CConNameEng, g.MName, g.MNotes
FROM ProviderCustomers p LEFT JOIN BranchsAndWarehouse b ON b.BWCode = p.BranchID AND b.BWType = 0
  LEFT JOIN Cities c ON c.CityID = p.CityID LEFT JOIN Country n ON n.CountryID = p.CountryID LEFT JOIN MainData g ON g.MDCode = p.GroupNo
GO
CREATE VIEW ViewPrintSalesmen AS
SELECT s.*, b.BWBrWaName, b.BWBrWaNameEng FROM SalesManInfo s LEFT JOIN BranchsAndWarehouse b ON b.BWCode = s.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewCompanyData AS
SELECT c.CompanyCode, c.CINameArb, c.CINameEng, c.CIAddressArb, c.CIAddressEng, c.CountryID, c.CityID, c.Phone, c.Fax, c.Emails, c.PBox,
  c.CIVATNo, c.CIImage, t.CityNameArb, t.CityNameEng, t.CityNameArb AS CityName, n.CConNameArb, n.CConNameEng, n.CConNameArb AS CConName
FROM CompanyInformation c LEFT JOIN Cities t ON t.CityID = c.CityID LEFT JOIN Country n ON n.CountryID = c.CountryID
GO
CREATE VIEW ViewItems AS
SELECT it.ID, it.ItemID, it.ItemName, it.ItemNameEng, it.MDCodeGroup, it.MDCodeUnit, it.FactoryNo, it.OtherData, it.Barcode, it.Images,
  it.BarcodeValue, it.Location, it.ProfitSales, it.ShowItemNoBar, it.ShowItemNameBar, it.StatsItems, it.TypeItems, it.AmountVan, it.StatsTax,
  it.IteWeight, it.RequestPoint, it.RequestQuantity, q.BranchID, q.WareHouseID, q.WareHouseID AS BWCode, q.QuantityIn, q.QuantityAv,
  q.ExpireDate, q.ExpireDayNo, q.BatchNo, q.Note, w.BWBrWaName AS WarehouseName, w.BWBrWaNameEng AS WarehouseNameEng,
  g.MName AS Groups, g.MNameEng AS GroupsEng, it.MDCodeGroup AS MDCodeGroup1, 0 AS MDCodeGroup2, 0 AS MDCodeGroup3, 0 AS MDCodeGroup4,
  0 AS MDCodeGroup5, un.MName AS Units, un.MNameEng AS UnitsEng, u.UnitID, u.Qty, u.UnitBarcode, u.UnitDefaut, u.UnitWholePrice AS WholePrice,
  u.UnitPriceCost AS PriceCost, u.UnitPriceAverage AS PriceAverage, u.UnitMinSalesPrice AS MinPrice, u.UnitSalesPrice AS PriceSales,
  u.UnitPriceCostOpen, u.UnitPriceMarket, u.UnitPriceSalesman, '' AS CompName, '' AS ColorName, '' AS SizeName, '' AS ModelName,
  0 AS ProviderID, 0 AS StatusSerialNo
FROM Items it INNER JOIN Quantity q ON q.ItemID = it.ItemID
  LEFT JOIN UnitsItems u ON u.ItemID = it.ItemID AND u.BranchID = q.BranchID AND u.UnitDefaut = 1
  LEFT JOIN BranchsAndWarehouse w ON w.BWCode = q.WareHouseID AND w.BWType = 1
  LEFT JOIN MainData g ON g.MDCode = it.MDCodeGroup LEFT JOIN MainData un ON un.MDCode = u.UnitID
GO
CREATE VIEW ViewIndexOfItems AS
SELECT v.ItemID, v.ItemName, v.ItemNameEng, v.BranchID, b.BWBrWaNameEng AS BranchNameEng, v.WareHouseID, v.WarehouseName AS WareHouse,
  v.WarehouseNameEng AS WareHouseEng, v.Groups, v.GroupsEng, v.Units, v.UnitsEng, v.UnitID, v.UnitDefaut, v.Qty, v.QuantityIn, v.QuantityAv,
  v.PriceAverage, v.BatchNo, 0 AS ColorID, 0 AS SizeID, v.CompName, '' AS CompNameEng
FROM ViewItems v LEFT JOIN BranchsAndWarehouse b ON b.BWCode = v.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewSumQuantityItems AS
SELECT it.ItemID, it.ItemName, it.MDCodeGroup, it.MDCodeUnit, q.BranchID, b.BWBrWaName AS BranchNAme, g.MDCode, g.MName AS Groups,
  un.MName AS Units, SUM(q.QuantityAv) AS Quantity, MIN(u.UnitPriceCost) AS PriceCost, MIN(u.UnitSalesPrice) AS PriceSales,
  MIN(u.UnitPriceAverage) AS PriceAverage
FROM Items it INNER JOIN Quantity q ON q.ItemID = it.ItemID LEFT JOIN UnitsItems u ON u.ItemID = it.ItemID AND u.BranchID = q.BranchID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = q.BranchID AND b.BWType = 0
  LEFT JOIN MainData g ON g.MDCode = it.MDCodeGroup LEFT JOIN MainData un ON un.MDCode = it.MDCodeUnit
GROUP BY it.ItemID, it.ItemName, it.MDCodeGroup, it.MDCodeUnit, q.BranchID, b.BWBrWaName, g.MDCode, g.MName, un.MName
GO
CREATE VIEW ViewItemsRequiredQuantity AS
SELECT it.ItemID, it.ItemName, it.FactoryNo, it.MDCodeGroup, it.MDCodeUnit, q.BranchID, SUM(q.QuantityAv) AS Quantity, MAX(it.RequestPoint) AS RequestPoint,
  MAX(it.RequestQuantity) AS RequestQuantity, un.MName AS Units
FROM Items it INNER JOIN Quantity q ON q.ItemID = it.ItemID LEFT JOIN MainData un ON un.MDCode = it.MDCodeUnit
GROUP BY it.ItemID, it.ItemName, it.FactoryNo, it.MDCodeGroup, it.MDCodeUnit, q.BranchID, un.MName
GO
CREATE VIEW ViewSalesPriceItems AS
SELECT x.ItemID, x.UnitID, x.Price, x.CostPrice, x.Quantity, x.NetDetails, i.InvoiceID, i.BranchID, i.FinancialID, i.FrmValue, i.PrCuID, i.DateGr,
  it.ItemName, it.MDCodeGroup AS GroupID, g.MName AS Groups, un.MName AS Units, b.BWBrWaName AS BranchName, p.PCName
FROM AllInvoicesDetails x INNER JOIN AllInvoices i ON i.InvoiceCode = x.InvoiceCode LEFT JOIN Items it ON it.ItemID = x.ItemID
  LEFT JOIN MainData g ON g.MDCode = it.MDCodeGroup LEFT JOIN MainData un ON un.MDCode = x.UnitID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = i.BranchID AND b.BWType = 0
  LEFT JOIN ProviderCustomers p ON p.ProviderCustomerCode = i.PrCuID AND p.BranchID = i.BranchID AND p.FrmValueCust = CASE WHEN i.FrmValue IN (12, 13) THEN 1 ELSE 0 END
GO
CREATE VIEW ViewProfitItems AS
SELECT i.BranchID, i.FinancialID, i.DateGr, x.ItemID, CASE WHEN i.FrmValue = 10 THEN -x.NetDetails ELSE x.NetDetails END AS NetTotal,
  CASE WHEN i.FrmValue = 10 THEN -1 ELSE 1 END * x.CostPrice * (x.Quantity + x.QuantityBouns) * x.QuantityFull AS NetCostPriceTotal
FROM AllInvoicesDetails x INNER JOIN AllInvoices i ON i.InvoiceCode = x.InvoiceCode WHERE i.FrmValue IN (9, 10)
GO
CREATE VIEW ViewMovementsItems AS
SELECT i.InvoiceCode, i.InvoiceID, i.BranchID, b.BWBrWaName AS BranchName, i.FinancialID, i.FrmValue, i.PayType, i.PrCuID, i.SalesManCode,
  i.DateGr, i.DateGr AS FromDate, i.DateGr AS ToDate, x.ItemID, it.ItemName, it.MDCodeGroup, it.MDCodeUnit, x.Quantity, x.NetDetails,
  CASE WHEN i.FrmValue = 9 AND i.PayType = 0 THEN x.NetDetails ELSE 0 END AS CASIN,
  CASE WHEN i.FrmValue = 9 AND i.PayType <> 0 THEN x.NetDetails ELSE 0 END AS CRSIN,
  CASE WHEN i.FrmValue = 10 AND i.PayType = 0 THEN x.NetDetails ELSE 0 END AS CSRSIN,
  CASE WHEN i.FrmValue = 10 AND i.PayType <> 0 THEN x.NetDetails ELSE 0 END AS CRRSIN,
  CASE WHEN i.FrmValue = 12 AND i.PayType = 0 THEN x.NetDetails ELSE 0 END AS NCACIN,
  CASE WHEN i.FrmValue = 12 AND i.PayType <> 0 THEN x.NetDetails ELSE 0 END AS NCRCIN
FROM AllInvoicesDetails x INNER JOIN AllInvoices i ON i.InvoiceCode = x.InvoiceCode LEFT JOIN Items it ON it.ItemID = x.ItemID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = i.BranchID AND b.BWType = 0
GO
CREATE VIEW View_ItemsProductionUnit AS
SELECT p.ID, p.ProductItem, p.ItemID, p.UnitID, p.Quantity, p.Price, p.Notes, p.BatchNo, it.ItemName, it.ItemNameEng, it.MDCodeGroup,
  it.MDCodeGroup AS MDCodeGroup1, 0 AS MDCodeGroup2, it.MDCodeUnit, it.StatsItems, it.TypeItems, g.MDCode, g.MName AS Groups, g.MNameEng AS GroupsEng,
  un.MName AS Unit, un.MNameEng AS UnitEng, u.Qty AS QuantityFull, u.UnitBarcode, u.BranchID, u.UnitPriceAverage AS AP, u.UnitPriceCost AS CP,
  u.UnitPriceMarket AS MP, u.UnitSalesPrice AS SP, u.UnitWholePrice AS WP
FROM ItemsProduction p LEFT JOIN Items it ON it.ItemID = p.ItemID LEFT JOIN MainData g ON g.MDCode = it.MDCodeGroup
  LEFT JOIN MainData un ON un.MDCode = p.UnitID LEFT JOIN UnitsItems u ON u.ItemID = p.ItemID AND u.UnitID = p.UnitID
GO
CREATE VIEW View_CostProduction AS
SELECT c.ID, c.CostNo, c.CostName, c.CostNameEng, c.CostStats, c.CostPercent, c.AccID, c.CostValue, c.CostType, t.AccName, t.AccNameEng
FROM CostProduction c LEFT JOIN TreeAccount t ON t.AccID = c.AccID
GO
CREATE VIEW View_ExpensesInvoiceProduction AS
SELECT e.ID, e.CostNo, e.CostPerValue, e.CostAmount, e.CostNotes, e.InvoiceCode, e.BranchID, c.CostName, c.CostNameEng, c.CostType, c.AccID,
  i.InvoiceID, i.DateGr, i.FinancialID, i.FrmValue
FROM ExpensesProduction e LEFT JOIN CostProduction c ON c.CostNo = e.CostNo LEFT JOIN AllInvoices i ON i.InvoiceCode = e.InvoiceCode
GO

-- ===================================================================== views: users, HR
CREATE VIEW ViewAllTranUser AS
SELECT a.ID, a.DateCreate, a.TimeCreate, a.UserID, a.DisForm, a.TypeForm, a.NameButton, a.BranchID, a.Status, a.No, a.AllBranch, a.PcName,
  a.BeforAmountDoc, a.BeforCountReDoc, a.BeforDateDoc, a.AfterAmountDoc, a.AfterCountReDoc, a.AfterDateDoc, a.InitializationDate,
  u.UserName, b.BWBrWaName AS BranchName, b.BWBrWaNameEng AS BranchNameEng
FROM AllTransUser a LEFT JOIN UsersData u ON u.UserID = a.UserID LEFT JOIN BranchsAndWarehouse b ON b.BWCode = a.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewWarwHouseRelted AS
SELECT r.ID, r.BranchID, r.WarehouseID, w.BWBrWaName, w.BWBrWaNameEng
FROM BaracnhAndWarehouseReleted r INNER JOIN BranchsAndWarehouse w ON w.BWCode = r.WarehouseID AND w.BWType = 1
GO
CREATE VIEW ViewEmployessStatus AS
SELECT e.EmployeeID, e.EmployeeCode, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.GenderID, e.BranchID, e.DepartmentID, e.JObID,
  e.Nationality, e.Mobile, e.Status, ISNULL(s.Active, 0) AS Active, s.StTypeNameA, s.StTypeNameE
FROM EmployeesDetails e LEFT JOIN EmpStatus s ON s.StTypeID = e.Status
GO
CREATE VIEW ViewEmployees AS
SELECT e.*, s.StTypeNameA, s.StTypeNameE, ISNULL(s.Active, 0) AS Active, d.DepartmentNameA, d.DepartmentNameE,
  j.JobNameA, j.JobNameE, j.JobDescription, q.QualificationNameA, q.QualificationNameE, n.CConNameArb, n.CConNameEng,
  pr.NameProfessionsA, pr.NameProfessionsE, b.BWCode, b.BWBrWaName
FROM EmployeesDetails e LEFT JOIN EmpStatus s ON s.StTypeID = e.Status LEFT JOIN Departments d ON d.DepartmentID = e.DepartmentID
  LEFT JOIN Job j ON j.JobID = e.JObID LEFT JOIN Qualifications q ON q.QualificationID = e.Qualification
  LEFT JOIN Country n ON n.CountryID = e.Nationality LEFT JOIN Professions pr ON pr.IDProfessions = e.ProfessionsID
  LEFT JOIN BranchsAndWarehouse b ON b.BWCode = e.BranchID AND b.BWType = 0
GO
CREATE VIEW ViewAutoAttendance AS
SELECT a.ID, a.EmployeeCode, a.DateInsert, a.TimeInsert, a.Type, a.Done, a.DayID, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE,
  e.BranchID, e.DepartmentID
FROM AttendanceEmployessAutomated a LEFT JOIN EmployeesDetails e ON e.EmployeeCode = a.EmployeeCode
GO
CREATE VIEW ViewBouns AS
SELECT o.BonusOrderNo, o.EmployeeCode, o.BonusOrderDate, o.BonusType, o.BonusAmount, o.Note, o.AddBounsDate, o.AccFundID, o.ChekAdd,
  e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID, t.BonusTypeNameA, t.BonusTypeNameE, o.BonusType AS BonusTypeID
FROM BonusOrder o LEFT JOIN EmployeesDetails e ON e.EmployeeCode = o.EmployeeCode LEFT JOIN BonusTypes t ON t.BonusTypeID = o.BonusType
GO
CREATE VIEW ViewDeducation AS
SELECT o.DeductionOrderNo, o.EmployeeCode, o.DeductionOrderDate, o.DeductionType, o.DeductionAmount, o.Note, o.DeductionForDate,
  e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID, t.DeductionTypeNameA, t.DeductionTypeNameE
FROM DeductionOrder o LEFT JOIN EmployeesDetails e ON e.EmployeeCode = o.EmployeeCode LEFT JOIN DeductionType t ON t.DeductionTypeID = o.DeductionType
GO
CREATE VIEW ViewLeave AS
SELECT o.*, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID, e.DepartmentID, t.LeaveTypeNameAr, t.LeaveTypeNameEn
FROM LeaveOrder o LEFT JOIN EmployeesDetails e ON e.EmployeeCode = o.EmployeeCode LEFT JOIN LeaveType t ON t.LeaveTypeID = o.TypeLeaveID
GO
CREATE VIEW View_PermissionExit AS
SELECT o.*, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID, e.DepartmentID
FROM PermissionExit o LEFT JOIN EmployeesDetails e ON e.EmployeeCode = o.EmployeeCode
GO
CREATE VIEW ViewLoanDetials AS
SELECT l.LoanOrderNo, l.EmployeeCode, l.LoanOrderDate, l.FromMonth, l.InstallmentAmount, l.Note, l.InstallmentIn, l.ChPaymentSalar, l.AccFundID,
  d.ID AS IDDetails, d.FromMonth AS FromMonthD, d.InstallmentAmount AS InstallmentAmountD, d.PaymentAm, d.RemainAm,
  e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID
FROM Loans l INNER JOIN LoansDetails d ON d.IDLoan = l.LoanOrderNo LEFT JOIN EmployeesDetails e ON e.EmployeeCode = l.EmployeeCode
GO
CREATE VIEW ViewPayroll AS
SELECT p.*, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.BranchID, e.DepartmentID
FROM PayRoll p LEFT JOIN EmployeesDetails e ON e.EmployeeCode = p.EmployeeCode
GO

-- ===================================================================== procedures: basic data, users
CREATE PROCEDURE Insert_MainDataBasic @MDCode int, @MDCodeID int, @MBranchID int, @MName nvarchar(100), @MNotes nvarchar(max),
  @MFrmValue nvarchar(50), @MAccID nvarchar(50), @MNameEng nvarchar(100) = NULL
AS
BEGIN
  INSERT INTO MainData (MDCode, MDCodeID, MBranchID, MName, MNotes, MFrmValue, MAccID, MNameEng)
  VALUES (@MDCode, @MDCodeID, @MBranchID, @MName, @MNotes, @MFrmValue, @MAccID, @MNameEng)
END
GO
CREATE PROCEDURE Update_MainDataBasic @MDCode int, @MDCodeID int, @MBranchID int, @MName nvarchar(100), @MNotes nvarchar(max),
  @MFrmValue nvarchar(50), @MAccID nvarchar(50), @MNameEng nvarchar(100) = NULL
AS
BEGIN
  UPDATE MainData SET MDCodeID = @MDCodeID, MBranchID = @MBranchID, MName = @MName, MNotes = @MNotes, MFrmValue = @MFrmValue,
    MAccID = @MAccID, MNameEng = @MNameEng WHERE MDCode = @MDCode
END
GO
CREATE PROCEDURE Insert_Branches @BWCode int, @BwCodeID nvarchar(50), @BWAccID nvarchar(50), @BWBrWaName nvarchar(100), @BWPerson nvarchar(100),
  @BWPhone nvarchar(50), @BWFax nvarchar(50), @BWAddress nvarchar(250), @BWType int, @BWMobile nvarchar(50), @NotIm int = 1,
  @BWImage image = NULL, @BWVatNo nvarchar(50) = NULL, @BWBrWaNameEng nvarchar(100) = NULL
AS
BEGIN
  INSERT INTO BranchsAndWarehouse (BWCode, BwCodeID, BWAccID, BWBrWaName, BWPerson, BWPhone, BWFax, BWAddress, BWType, BWMobile, BWImage,
    BWVatNo, BWBrWaNameEng)
  VALUES (@BWCode, @BwCodeID, @BWAccID, @BWBrWaName, @BWPerson, @BWPhone, @BWFax, @BWAddress, @BWType, @BWMobile, @BWImage, @BWVatNo, @BWBrWaNameEng)
END
GO
CREATE PROCEDURE Update_Branches @BWCode int, @BwCodeID nvarchar(50), @BWAccID nvarchar(50), @BWBrWaName nvarchar(100), @BWPerson nvarchar(100),
  @BWPhone nvarchar(50), @BWFax nvarchar(50), @BWAddress nvarchar(250), @BWType int, @BWMobile nvarchar(50), @NotIm int = 1,
  @BWImage image = NULL, @BWVatNo nvarchar(50) = NULL, @BWBrWaNameEng nvarchar(100) = NULL
AS
BEGIN
  IF @NotIm = 0
    UPDATE BranchsAndWarehouse SET BwCodeID = @BwCodeID, BWAccID = @BWAccID, BWBrWaName = @BWBrWaName, BWPerson = @BWPerson, BWPhone = @BWPhone,
      BWFax = @BWFax, BWAddress = @BWAddress, BWMobile = @BWMobile, BWImage = @BWImage, BWVatNo = @BWVatNo, BWBrWaNameEng = @BWBrWaNameEng
    WHERE BWCode = @BWCode AND BWType = @BWType
  ELSE
    UPDATE BranchsAndWarehouse SET BwCodeID = @BwCodeID, BWAccID = @BWAccID, BWBrWaName = @BWBrWaName, BWPerson = @BWPerson, BWPhone = @BWPhone,
      BWFax = @BWFax, BWAddress = @BWAddress, BWMobile = @BWMobile, BWVatNo = @BWVatNo, BWBrWaNameEng = @BWBrWaNameEng
    WHERE BWCode = @BWCode AND BWType = @BWType
END
GO
CREATE PROCEDURE Insert_UsersData @UserID int, @UserName nvarchar(100), @UserPassword nvarchar(200), @DiscountCash int = 0, @DiscountCredit int = 0,
  @NoActive bit = 0, @Notes nvarchar(max) = NULL, @TypeUser int = 0, @MinuteWait int = 0, @UserDocPassword nvarchar(200) = NULL
AS
BEGIN
  INSERT INTO UsersData (UserID, UserName, UserPassword, DiscountCash, DiscountCredit, NoActive, Notes, TypeUser, MinuteWait, UserDocPassword)
  VALUES (@UserID, @UserName, @UserPassword, @DiscountCash, @DiscountCredit, @NoActive, @Notes, @TypeUser, @MinuteWait, @UserDocPassword)
END
GO
CREATE PROCEDURE Update_UsersData @UserID int, @UserName nvarchar(100), @UserPassword nvarchar(200), @DiscountCash int = 0, @DiscountCredit int = 0,
  @NoActive bit = 0, @Notes nvarchar(max) = NULL, @TypeUser int = 0, @MinuteWait int = 0, @UserDocPassword nvarchar(200) = NULL
AS
BEGIN
  UPDATE UsersData SET UserName = @UserName, UserPassword = @UserPassword, DiscountCash = @DiscountCash, DiscountCredit = @DiscountCredit,
    NoActive = @NoActive, Notes = @Notes, TypeUser = @TypeUser, MinuteWait = @MinuteWait, UserDocPassword = @UserDocPassword
  WHERE UserID = @UserID
END
GO
CREATE PROCEDURE Insert_UsersDataPermissionHR @UserID int, @BranchID int, @PermssisonString nvarchar(max)
AS
BEGIN
  INSERT INTO UserDataPermissionHR (UserID, BranchID, PermssisonString) VALUES (@UserID, @BranchID, @PermssisonString)
END
GO
CREATE PROCEDURE Insert_Customers @ProviderCustomerID int, @ProviderCustomerCode int, @BranchID int, @PCName nvarchar(200), @PCPerson nvarchar(100) = NULL,
  @Phone nvarchar(50) = NULL, @Fax nvarchar(50) = NULL, @Mobile nvarchar(50) = NULL, @PCAddress nvarchar(250) = NULL, @CityID int = 0,
  @PBox nvarchar(50) = NULL, @Zip nvarchar(50) = NULL, @EMail nvarchar(100) = NULL, @AccID nvarchar(50) = NULL, @DiscountPriceType int = 0,
  @DiscountPriceValue float = 0, @FrmValueCust int = 0, @CountryID int = 0, @SalemanID int = 0, @GroupNo int = 0, @Notes1 nvarchar(max) = NULL,
  @Notes2 nvarchar(max) = NULL, @BarcodeNo int = 0, @TaxNo nvarchar(50) = NULL, @PCType int = 0, @Taxable bit = 0, @PCNameEng nvarchar(200) = NULL,
  @IdnitityNo nvarchar(50) = NULL
AS
BEGIN
  INSERT INTO ProviderCustomers (ProviderCustomerID, ProviderCustomerCode, BranchID, PCName, PCPerson, Phone, Fax, Mobile, PCAddress, CityID, PBox, Zip,
    EMail, AccID, DiscountPriceType, DiscountPriceValue, FrmValueCust, CountryID, SalemanID, GroupNo, Notes1, Notes2, BarcodeNo, TaxNo, PCType,
    Taxable, PCNameEng, IdnitityNo)
  VALUES (@ProviderCustomerID, @ProviderCustomerCode, @BranchID, @PCName, @PCPerson, @Phone, @Fax, @Mobile, @PCAddress, @CityID, @PBox, @Zip,
    @EMail, @AccID, @DiscountPriceType, @DiscountPriceValue, @FrmValueCust, @CountryID, @SalemanID, @GroupNo, @Notes1, @Notes2, @BarcodeNo, @TaxNo,
    @PCType, @Taxable, @PCNameEng, @IdnitityNo)
END
GO
CREATE PROCEDURE Update_Customers @ProviderCustomerID int, @ProviderCustomerCode int, @BranchID int, @PCName nvarchar(200), @PCPerson nvarchar(100) = NULL,
  @Phone nvarchar(50) = NULL, @Fax nvarchar(50) = NULL, @Mobile nvarchar(50) = NULL, @PCAddress nvarchar(250) = NULL, @CityID int = 0,
  @PBox nvarchar(50) = NULL, @Zip nvarchar(50) = NULL, @EMail nvarchar(100) = NULL, @AccID nvarchar(50) = NULL, @DiscountPriceType int = 0,
  @DiscountPriceValue float = 0, @FrmValueCust int = 0, @CountryID int = 0, @SalemanID int = 0, @GroupNo int = 0, @Notes1 nvarchar(max) = NULL,
  @Notes2 nvarchar(max) = NULL, @BarcodeNo int = 0, @TaxNo nvarchar(50) = NULL, @PCType int = 0, @Taxable bit = 0, @PCNameEng nvarchar(200) = NULL,
  @IdnitityNo nvarchar(50) = NULL
AS
BEGIN
  UPDATE ProviderCustomers SET ProviderCustomerID = @ProviderCustomerID, PCName = @PCName, PCPerson = @PCPerson, Phone = @Phone, Fax = @Fax,
    Mobile = @Mobile, PCAddress = @PCAddress, CityID = @CityID, PBox = @PBox, Zip = @Zip, EMail = @EMail, AccID = @AccID,
    DiscountPriceType = @DiscountPriceType, DiscountPriceValue = @DiscountPriceValue, CountryID = @CountryID, SalemanID = @SalemanID,
    GroupNo = @GroupNo, Notes1 = @Notes1, Notes2 = @Notes2, BarcodeNo = @BarcodeNo, TaxNo = @TaxNo, PCType = @PCType, Taxable = @Taxable,
    PCNameEng = @PCNameEng, IdnitityNo = @IdnitityNo
  WHERE ProviderCustomerCode = @ProviderCustomerCode AND FrmValueCust = @FrmValueCust AND BranchID = @BranchID
END
GO
CREATE PROCEDURE Insert_CustomersBranch @CustomerID int, @BranchID int, @PCName nvarchar(200), @PCPerson nvarchar(100) = NULL, @Phone nvarchar(50) = NULL,
  @Fax nvarchar(50) = NULL, @Mobile nvarchar(50) = NULL, @PCAddress nvarchar(250) = NULL, @CityID int = 0, @PBox nvarchar(50) = NULL,
  @Zip nvarchar(50) = NULL, @EMail nvarchar(100) = NULL, @AccID nvarchar(50) = NULL, @CountryID int = 0, @SalemanID int = 0, @TaxNo nvarchar(50) = NULL
AS
BEGIN
  INSERT INTO CustomersBranch (CustomerID, BranchID, PCName, PCPerson, Phone, Fax, Mobile, PCAddress, CityID, PBox, Zip, EMail, AccID, CountryID,
    SalemanID, TaxNo)
  VALUES (@CustomerID, @BranchID, @PCName, @PCPerson, @Phone, @Fax, @Mobile, @PCAddress, @CityID, @PBox, @Zip, @EMail, @AccID, @CountryID,
    @SalemanID, @TaxNo)
END
GO
CREATE PROCEDURE Update_CustomersBranch @CustomerID int, @BranchID int, @PCName nvarchar(200), @PCPerson nvarchar(100) = NULL, @Phone nvarchar(50) = NULL,
  @Fax nvarchar(50) = NULL, @Mobile nvarchar(50) = NULL, @PCAddress nvarchar(250) = NULL, @CityID int = 0, @PBox nvarchar(50) = NULL,
  @Zip nvarchar(50) = NULL, @EMail nvarchar(100) = NULL, @AccID nvarchar(50) = NULL, @CountryID int = 0, @SalemanID int = 0, @TaxNo nvarchar(50) = NULL
AS
BEGIN
  UPDATE CustomersBranch SET PCName = @PCName, PCPerson = @PCPerson, Phone = @Phone, Fax = @Fax, Mobile = @Mobile, PCAddress = @PCAddress,
    CityID = @CityID, PBox = @PBox, Zip = @Zip, EMail = @EMail, AccID = @AccID, CountryID = @CountryID, SalemanID = @SalemanID, TaxNo = @TaxNo
  WHERE CustomerID = @CustomerID AND BranchID = @BranchID
END
GO
CREATE PROCEDURE Insert_SalesmanSData @SalesManCode int, @BranchID int, @SalName nvarchar(200), @Phone nvarchar(50) = NULL, @Note nvarchar(max) = NULL,
  @Fax nvarchar(50) = NULL, @AccID nvarchar(50) = NULL, @TargetIncomeRequired int = 0, @TargetSalesMonthly int = 0, @CommissionType int = 0,
  @CommissionValue int = 0, @CommissionOthers bit = 0, @CommissionOthersValue int = 0, @HisWarhouse int = 0, @Mobile nvarchar(50) = NULL,
  @SalNameEng nvarchar(200) = NULL, @SalType int = 0
AS
BEGIN
  INSERT INTO SalesManInfo (SalesManCode, BranchID, SalName, Phone, Note, Fax, AccID, TargetIncomeRequired, TargetSalesMonthly, CommissionType,
    CommissionValue, CommissionOthers, CommissionOthersValue, HisWarhouse, Mobile, SalNameEng, SalType)
  VALUES (@SalesManCode, @BranchID, @SalName, @Phone, @Note, @Fax, @AccID, @TargetIncomeRequired, @TargetSalesMonthly, @CommissionType,
    @CommissionValue, @CommissionOthers, @CommissionOthersValue, @HisWarhouse, @Mobile, @SalNameEng, @SalType)
END
GO
CREATE PROCEDURE Update_SalesmanSData @SalesManCode int, @BranchID int, @SalName nvarchar(200), @Phone nvarchar(50) = NULL, @Note nvarchar(max) = NULL,
  @Fax nvarchar(50) = NULL, @AccID nvarchar(50) = NULL, @TargetIncomeRequired int = 0, @TargetSalesMonthly int = 0, @CommissionType int = 0,
  @CommissionValue int = 0, @CommissionOthers bit = 0, @CommissionOthersValue int = 0, @HisWarhouse int = 0, @Mobile nvarchar(50) = NULL,
  @SalNameEng nvarchar(200) = NULL, @SalType int = 0
AS
BEGIN
  UPDATE SalesManInfo SET SalName = @SalName, Phone = @Phone, Note = @Note, Fax = @Fax, AccID = @AccID, TargetIncomeRequired = @TargetIncomeRequired,
    TargetSalesMonthly = @TargetSalesMonthly, CommissionType = @CommissionType, CommissionValue = @CommissionValue,
    CommissionOthers = @CommissionOthers, CommissionOthersValue = @CommissionOthersValue, HisWarhouse = @HisWarhouse, Mobile = @Mobile,
    SalNameEng = @SalNameEng, SalType = @SalType
  WHERE SalesManCode = @SalesManCode AND BranchID = @BranchID
END
GO

-- ===================================================================== procedures: vouchers, journal, invoices
CREATE PROCEDURE Insert_AllVouchers @VoucherID int, @VoucherCode int, @BranchID int, @UserID int, @FrmValueVoucher int, @DateGr nvarchar(50),
  @DateHi nvarchar(50) = NULL, @DateVoucher nvarchar(50) = NULL, @FromAccID nvarchar(50) = NULL, @VoucherDetails nvarchar(max) = NULL,
  @Done bit = 0, @VoucherTotal money = 0, @RefDocNo nvarchar(50) = NULL, @RefDocDate nvarchar(50) = NULL, @FinancialID int,
  @SalesManCode int = 0
AS
BEGIN
  INSERT INTO AllVouchers (VoucherID, VoucherCode, BranchID, UserID, FrmValueVoucher, DateGr, DateHi, DateVoucher, FromAccID, VoucherDetails, Done,
    VoucherTotal, RefDocNo, RefDocDate, FinancialID, SalesManCode)
  VALUES (@VoucherID, @VoucherCode, @BranchID, @UserID, @FrmValueVoucher, @DateGr, @DateHi, @DateVoucher, @FromAccID, @VoucherDetails, @Done,
    @VoucherTotal, @RefDocNo, @RefDocDate, @FinancialID, ISNULL(@SalesManCode, 0))
END
GO
CREATE PROCEDURE Insert_VouchersDetails @VoucherID int, @ToAccID nvarchar(50), @VoucherDescriptions nvarchar(max) = NULL, @VoucherAmount money = 0,
  @TypeDoc int = 0, @InvoiceNo int = 0, @CostCenterID int = 0, @BankID int = 0, @CheckNo nvarchar(50) = NULL, @CheckDate nvarchar(50) = NULL,
  @PerTaxExp float = 0, @TaxAmountExp float = 0, @TaxNo nvarchar(50) = NULL, @PromissoryID int = 0, @DocPromissoryID int = 0,
  @PromissoryStats bit = 0, @BankCardTypeID int = 0, @ComissCard float = 0, @StatsPay int = 0
AS
BEGIN
  INSERT INTO AllVouchersDetails (VoucherID, ToAccID, VoucherDescriptions, VoucherAmount, TypeDoc, InvoiceNo, CostCenterID, BankID, CheckNo, CheckDate,
    PerTaxExp, TaxAmountExp, TaxNo, PromissoryID, DocPromissoryID, PromissoryStats, BankCardTypeID, ComissCard, StatsPay)
  VALUES (@VoucherID, @ToAccID, @VoucherDescriptions, @VoucherAmount, @TypeDoc, @InvoiceNo, ISNULL(@CostCenterID, 0), @BankID, @CheckNo, @CheckDate,
    @PerTaxExp, @TaxAmountExp, @TaxNo, @PromissoryID, @DocPromissoryID, @PromissoryStats, @BankCardTypeID, @ComissCard, @StatsPay)
END
GO
CREATE PROCEDURE Delete_Vouchaers @VoucherID int
AS
BEGIN
  DELETE FROM AllVouchersDetails WHERE VoucherID = @VoucherID
  DELETE FROM AllVouchers WHERE VoucherID = @VoucherID
END
GO
CREATE PROCEDURE Insert_MoveGaid @MoveID int, @MoveCode int, @BranchID int, @TimeGa nvarchar(50) = NULL, @DateGr nvarchar(50), @MoveGaidType int = 0,
  @Done bit = 0, @UserID int = 0, @DebitGaid money = 0, @CreditGaid money = 0, @FinancialID int, @DateHi nvarchar(50) = NULL
AS
BEGIN
  INSERT INTO MoveGaid (MoveID, MoveCode, BranchID, TimeGa, DateGr, MoveGaidType, Done, UserID, DebitGaid, CreditGaid, FinancialID, DateHi)
  VALUES (@MoveID, @MoveCode, @BranchID, @TimeGa, @DateGr, ISNULL(@MoveGaidType, 0), @Done, @UserID, @DebitGaid, @CreditGaid, @FinancialID, @DateHi)
END
GO
CREATE PROCEDURE Insert_MoveGaidDetail @MovementID int, @AccID nvarchar(50), @DocNo nvarchar(50) = NULL, @DateGr nvarchar(50) = NULL,
  @Details nvarchar(max) = NULL, @DebitLocal money = 0, @CreditLocal money = 0, @GaneralType int = 16, @DateHi nvarchar(50) = NULL,
  @CostCenterID int = 0
AS
BEGIN
  INSERT INTO MoveGaidDetails (MovementID, AccID, DocNo, DateGr, Details, DebitLocal, CreditLocal, GaneralType, DateHi, CostCenterID)
  VALUES (@MovementID, @AccID, @DocNo, @DateGr, @Details, @DebitLocal, @CreditLocal, @GaneralType, @DateHi, ISNULL(@CostCenterID, 0))
END
GO
CREATE PROCEDURE Delete_MoveGaid @MoveID int
AS
BEGIN
  DELETE FROM MoveGaidDetails WHERE MovementID = @MoveID
  DELETE FROM MoveGaid WHERE MoveID = @MoveID
END
GO
CREATE PROCEDURE Delete_MoveGaidDetail @MoveID int, @DocNo nvarchar(50), @GT int
AS
BEGIN
  DELETE FROM MoveGaidDetails WHERE MovementID = @MoveID AND DocNo = @DocNo AND GaneralType = @GT
END
GO
-- Balances follow the journal: when lines are added, changed or removed, the branch and year of those lines get again what
-- Accounting / Rebuild balances (FrmReportMentenChartAccount) makes: the posted lines (Done) summed per account, date and cost
-- centre into TrialBal, onto the account and each of its parent levels (TreeAccount.MainAccountNo up to 0), and their totals
-- in AccountBalance.BalanceDebit/BalanceCredit (a missing row added with its parent's number).
CREATE TRIGGER MoveGaidDetailsBalances ON MoveGaidDetails AFTER INSERT, UPDATE, DELETE
AS
BEGIN
  DECLARE @k TABLE (BranchID int, FinancialID int)
  DECLARE @m TABLE (BranchID int, FinancialID int, AccID nvarchar(50), DateGr nvarchar(50), CostCenterID int, Debit money, Credit money)
  DECLARE @a TABLE (AccID nvarchar(50), Lvl nvarchar(50))
  INSERT INTO @k SELECT DISTINCT BranchID, FinancialID FROM MoveGaid WHERE MoveID IN (SELECT MovementID FROM inserted UNION SELECT MovementID FROM deleted)
  INSERT INTO @m SELECT e.BranchID, e.FinancialID, e.AccID, e.DateGrD, e.CostCenterID, SUM(e.DebitLocal), SUM(e.CreditLocal)
  FROM ViewMovementsEntry e INNER JOIN @k k ON k.BranchID = e.BranchID AND k.FinancialID = e.FinancialID
  WHERE e.Done = 1 GROUP BY e.BranchID, e.FinancialID, e.AccID, e.DateGrD, e.CostCenterID
  INSERT INTO @a SELECT DISTINCT AccID, AccID FROM @m
  WHILE @@ROWCOUNT > 0
    INSERT INTO @a SELECT DISTINCT a.AccID, t.MainAccountNo FROM @a a INNER JOIN TreeAccount t ON t.AccID = a.Lvl
    WHERE ISNULL(t.MainAccountNo, '0') NOT IN ('0', '') AND NOT EXISTS (SELECT 1 FROM @a b WHERE b.AccID = a.AccID AND b.Lvl = t.MainAccountNo)
  DELETE FROM TrialBal WHERE EXISTS (SELECT 1 FROM @k k WHERE k.BranchID = TrialBal.BranchID AND k.FinancialID = TrialBal.FinancialID)
  INSERT INTO TrialBal (BranchID, FinancialID, AccID, DateGr, Debit, Credit, CostCenterID)
  SELECT m.BranchID, m.FinancialID, a.Lvl, m.DateGr, SUM(m.Debit), SUM(m.Credit), m.CostCenterID FROM @m m INNER JOIN @a a ON a.AccID = m.AccID
  GROUP BY m.BranchID, m.FinancialID, a.Lvl, m.DateGr, m.CostCenterID
  UPDATE AccountBalance SET
    BalanceDebit = ISNULL((SELECT SUM(r.Debit) FROM TrialBal r WHERE r.AccID = AccountBalance.AccID AND r.BranchID = AccountBalance.BranchID AND r.FinancialID = AccountBalance.FinancialID), 0),
    BalanceCredit = ISNULL((SELECT SUM(r.Credit) FROM TrialBal r WHERE r.AccID = AccountBalance.AccID AND r.BranchID = AccountBalance.BranchID AND r.FinancialID = AccountBalance.FinancialID), 0)
  WHERE EXISTS (SELECT 1 FROM @k k WHERE k.BranchID = AccountBalance.BranchID AND k.FinancialID = AccountBalance.FinancialID)
  INSERT INTO AccountBalance (AccID, FinancialID, BranchID, StartDebit, StartCredit, BalanceDebit, BalanceCredit, MainAccountNo)
  SELECT r.AccID, r.FinancialID, r.BranchID, 0, 0, SUM(r.Debit), SUM(r.Credit), ISNULL((SELECT MIN(t.MainAccountNo) FROM TreeAccount t WHERE t.AccID = r.AccID), '0')
  FROM TrialBal r INNER JOIN @k k ON k.BranchID = r.BranchID AND k.FinancialID = r.FinancialID
  WHERE NOT EXISTS (SELECT 1 FROM AccountBalance b WHERE b.AccID = r.AccID AND b.BranchID = r.BranchID AND b.FinancialID = r.FinancialID)
  GROUP BY r.AccID, r.FinancialID, r.BranchID
END
GO
CREATE PROCEDURE Delete_CardAcc @AccID nvarchar(50), @FinancialID nvarchar(50) = NULL
AS
BEGIN
  DELETE FROM AccountBalance WHERE AccID = @AccID
  DELETE FROM TreeAccount WHERE AccID = @AccID
END
GO
CREATE PROCEDURE Delete_AllInvioces @InvoiceCode int
AS
BEGIN
  DELETE FROM AllInvoicesDetails WHERE InvoiceCode = @InvoiceCode
  DELETE FROM AllInvoicesDetailsPayment WHERE InvoiceCode = @InvoiceCode
  DELETE FROM AllInvoices WHERE InvoiceCode = @InvoiceCode
END
GO
CREATE PROCEDURE Insert_Invoices @InvoiceCode int, @InvoiceID int, @CashierID int = 0, @BranchID int, @PrCuID int = 0, @UserID int = 0,
  @FinancialID int, @DueDate nvarchar(50) = NULL, @ProvInvNo nvarchar(50) = NULL, @ProvInvDate nvarchar(50) = NULL, @DateGr nvarchar(50) = NULL,
  @DateHi nvarchar(50) = NULL, @TotalInv money = 0, @DiscountInv money = 0, @NetInv money = 0, @Note nvarchar(max) = NULL, @Done bit = 0,
  @UpdatePrice int = 0, @PayType int = 0, @OrderPurchase int = 0, @FrmValue int, @CustomerName nvarchar(200) = NULL, @PriceID int = 0,
  @QutationID int = 0, @ReturnInvoiceID int = 0, @DateEnd nvarchar(50) = NULL, @SalesManCode int = 0, @Bookmark bit = 0, @PofitInvoice money = 0,
  @BonusPercent money = 0, @CopyNo int = 0, @TimeIN nvarchar(50) = NULL, @CostCenterID int = 0, @AccID nvarchar(50) = NULL, @CarID int = 0,
  @EmployeeID nvarchar(50) = NULL, @PostionID int = 0, @DeliveryID int = 0, @PointActive int = 0, @OrderPosNo int = 0, @TablePosNo int = 0,
  @TypeOrderPos int = 0, @TypeReturn int = 0, @DateDelivery nvarchar(50) = NULL, @TimeDelivery nvarchar(50) = NULL, @BookingID int = 0,
  @TaxAmount money = 0, @PerTaxAmount float = 0, @PCTaxNo nvarchar(50) = NULL, @CustPoint money = 0, @PreparationID int = 0,
  @WaybillNo nvarchar(50) = NULL, @QrCode image = NULL, @InDetails InvoiceDetailsType READONLY
AS
BEGIN
  INSERT INTO AllInvoices (InvoiceCode, InvoiceID, CashierID, BranchID, PrCuID, UserID, FinancialID, DueDate, ProvInvNo, ProvInvDate, DateGr, DateHi,
    TotalInv, DiscountInv, NetInv, Note, Done, UpdatePrice, PayType, OrderPurchase, FrmValue, CustomerName, PriceID, QutationID, ReturnInvoiceID,
    DateEnd, SalesManCode, BookMark, PofitInvoice, BonusPercent, CopyNo, TimeIN, CostCenterID, AccID, CarID, EmployeeID, PostionID, DeliveryID,
    PointActive, OrderPosNo, TablePosNo, TypeOrderPos, TypeReturn, DateDelivery, TimeDelivery, BookingID, TaxAmount, PerTaxAmount, PCTaxNo,
    CustPoint, PreparationID, WaybillNo, QrCode)
  VALUES (@InvoiceCode, @InvoiceID, @CashierID, @BranchID, @PrCuID, @UserID, @FinancialID, @DueDate, @ProvInvNo, @ProvInvDate, @DateGr, @DateHi,
    @TotalInv, @DiscountInv, @NetInv, @Note, @Done, @UpdatePrice, @PayType, @OrderPurchase, @FrmValue, @CustomerName, @PriceID, @QutationID,
    @ReturnInvoiceID, @DateEnd, @SalesManCode, @Bookmark, @PofitInvoice, @BonusPercent, @CopyNo, @TimeIN, @CostCenterID, @AccID, @CarID,
    @EmployeeID, @PostionID, @DeliveryID, @PointActive, @OrderPosNo, @TablePosNo, @TypeOrderPos, @TypeReturn, @DateDelivery, @TimeDelivery,
    @BookingID, @TaxAmount, @PerTaxAmount, @PCTaxNo, @CustPoint, @PreparationID, @WaybillNo, @QrCode)
  INSERT INTO AllInvoicesDetails (InvoiceCode, ItemID, UnitID, WarehouseID, Quantity, QuantityBouns, QuantityFull, Price, TotalDetails,
    DiscountDetails, NetDetails, CostPrice, ProductItem, OfferItem, TaxDetails, TaxPerItem, BatchNo, ExpireDate, NotesItem, SerialNo)
  SELECT @InvoiceCode, ItemID, UnitID, WarehouseID, Quantity, QuantityBouns, QuantityFull, Price, TotalDetails, DiscountDetails, NetDetails,
    CostPrice, ProductItem, OfferItem, TaxDetails, TaxPerItem, BatchNo, ExpireDate, NotesItem, SerialNo
  FROM @InDetails
END
GO

-- ===================================================================== procedures: document lists
-- PostDocment lists the documents of a branch and year (@Frm 0: every kind; @TypePost 0 unposted, 1 posted, other: all); a
-- document counts as posted while journal lines carry its number (DocNo) and kind (GaneralType).
CREATE PROCEDURE PostDocment @FromNo nvarchar(50) = '', @ToNo nvarchar(50) = '', @FromDate nvarchar(50) = '', @ToDate nvarchar(50) = '',
  @BranchID int, @FileYear int, @Frm int = 0, @TypePost int = 0, @FromTime nvarchar(50) = '', @ToTime nvarchar(50) = '', @Ln int = 0
AS
BEGIN
  SELECT 0 AS SR, d.DocNo, d.InvoiceCode, d.DateGr, d.TimeIn,
    (SELECT MIN(CASE WHEN @Ln = 1 THEN m.MDDNameEng ELSE m.MDDName END) FROM MainDataDefault m WHERE m.MDDFrmValue IN (4, 7) AND m.MDDValueNo = d.FrmValue) AS TypeNameGaid,
    d.Net, d.TypePost, d.FrmValue
  FROM (
    SELECT CONVERT(nvarchar(50), v.VoucherCode) AS DocNo, v.VoucherID AS InvoiceCode, v.DateGr, v.DateVoucher AS TimeIn, v.VoucherTotal AS Net,
      CASE v.FrmValueVoucher WHEN 0 THEN 14 WHEN 1 THEN 15 WHEN 2 THEN 17 WHEN 3 THEN 35 WHEN 4 THEN 37 ELSE 0 END AS FrmValue,
      CASE WHEN EXISTS (SELECT 1 FROM MoveGaidDetails x INNER JOIN MoveGaid g ON g.MoveID = x.MovementID WHERE g.BranchID = v.BranchID
        AND x.DocNo = CONVERT(nvarchar(50), v.VoucherCode) AND x.GaneralType = CASE v.FrmValueVoucher WHEN 0 THEN 14 WHEN 1 THEN 15 WHEN 2 THEN 17 WHEN 3 THEN 35 WHEN 4 THEN 37 ELSE 0 END)
        THEN CONVERT(bit, 1) ELSE CONVERT(bit, 0) END AS TypePost
    FROM AllVouchers v WHERE v.BranchID = @BranchID AND v.FinancialID = @FileYear AND v.FrmValueVoucher <> 3
    UNION ALL
    SELECT CONVERT(nvarchar(50), g.MoveCode), g.MoveID, g.DateGr, g.TimeGa, g.DebitGaid, 16, g.Done
    FROM MoveGaid g WHERE g.BranchID = @BranchID AND g.FinancialID = @FileYear
      AND NOT EXISTS (SELECT 1 FROM MoveGaidDetails x WHERE x.MovementID = g.MoveID AND x.GaneralType <> 16)
    UNION ALL
    SELECT CONVERT(nvarchar(50), i.InvoiceID), i.InvoiceCode, i.DateGr, i.TimeIN,
      CASE WHEN i.FrmValue = 23 THEN i.TotalInv WHEN i.FrmValue IN (30, 31) THEN i.DiscountInv ELSE i.NetInv END, i.FrmValue,
      CASE WHEN EXISTS (SELECT 1 FROM MoveGaidDetails x INNER JOIN MoveGaid g ON g.MoveID = x.MovementID WHERE g.BranchID = i.BranchID
        AND x.DocNo = CONVERT(nvarchar(50), i.InvoiceID) AND x.GaneralType = i.FrmValue) THEN CONVERT(bit, 1) ELSE CONVERT(bit, 0) END
    FROM AllInvoices i WHERE i.BranchID = @BranchID AND i.FinancialID = @FileYear
    UNION ALL
    SELECT CONVERT(nvarchar(50), f.AssetNo), f.AssetID, f.ToDate, '', f.AccAmount, 21,
      CASE WHEN EXISTS (SELECT 1 FROM MoveGaidDetails x INNER JOIN MoveGaid g ON g.MoveID = x.MovementID WHERE g.BranchID = f.BranchID
        AND x.DocNo = CONVERT(nvarchar(50), f.AssetNo) AND x.GaneralType = 21) THEN CONVERT(bit, 1) ELSE CONVERT(bit, 0) END
    FROM FxiedAssetsDetails f WHERE f.BranchID = @BranchID AND f.FinancialID = @FileYear AND f.SubAmountValue <> 0
    UNION ALL
    SELECT CONVERT(nvarchar(50), a.AssetCode), a.AssetCode, a.DateRemove, '', a.AmountRemove, 22,
      CASE WHEN EXISTS (SELECT 1 FROM MoveGaidDetails x INNER JOIN MoveGaid g ON g.MoveID = x.MovementID WHERE g.BranchID = a.BranchID
        AND x.DocNo = CONVERT(nvarchar(50), a.AssetCode) AND x.GaneralType = 22) THEN CONVERT(bit, 1) ELSE CONVERT(bit, 0) END
    FROM FxiedAssets a WHERE a.BranchID = @BranchID AND a.AssetStats <> 0
  ) d
  WHERE (@Frm = 0 OR d.FrmValue = @Frm)
    AND (@TypePost NOT IN (0, 1) OR d.TypePost = @TypePost)
    AND (ISNULL(@FromDate, '') = '' OR d.DateGr >= @FromDate) AND (ISNULL(@ToDate, '') = '' OR d.DateGr <= @ToDate)
    AND (ISNULL(@FromNo, '') = '' OR CONVERT(int, d.DocNo) >= CONVERT(int, @FromNo))
    AND (ISNULL(@ToNo, '') = '' OR CONVERT(int, d.DocNo) <= CONVERT(int, @ToNo))
  ORDER BY d.DateGr, d.FrmValue, d.InvoiceCode
END
GO
-- PostDocmentAmount searches the branch's vouchers and journal entries; @TypeIn is the search kind of FrmSearchDocumnets:
-- 0 any field, 1 document number, 2 amount, 3 account, 4 description, 5 customer or supplier, 6 user.
CREATE PROCEDURE PostDocmentAmount @BranchID int, @FileYear int, @InvoiceCode nvarchar(200) = '', @TypeIn int = 0, @Ln int = 0
AS
BEGIN
  SELECT ROW_NUMBER() OVER (ORDER BY d.DateGr, d.InvoiceCode) AS Sr, d.DocNo, d.InvoiceCode, d.DateGr, d.AccName,
    (SELECT MIN(CASE WHEN @Ln = 1 THEN m.MDDNameEng ELSE m.MDDName END) FROM MainDataDefault m WHERE m.MDDFrmValue IN (4, 7) AND m.MDDValueNo = d.FrmValue) AS TypeNameGaid,
    d.Net, d.FrmValue, d.Notes
  FROM (
    SELECT CONVERT(nvarchar(50), v.VoucherCode) AS DocNo, v.VoucherID AS InvoiceCode, v.DateGr,
      CASE WHEN @Ln = 1 THEN v.ToAccountEng ELSE v.ToAccount END AS AccName, v.VoucherAmount AS Net,
      CASE v.FrmValueVoucher WHEN 0 THEN 14 WHEN 1 THEN 15 WHEN 2 THEN 17 WHEN 3 THEN 35 WHEN 4 THEN 37 ELSE 0 END AS FrmValue,
      v.VoucherDescriptions AS Notes, v.UserName
    FROM ViewAllVouchers_VouchersDetails v WHERE v.BranchID = @BranchID AND v.FinancialID = @FileYear
    UNION ALL
    SELECT CONVERT(nvarchar(50), e.MoveCode), e.MoveID, e.DateGr, CASE WHEN @Ln = 1 THEN e.AccNameEng ELSE e.AccName END,
      e.DebitLocal + e.CreditLocal, 16, e.Details, e.UserName
    FROM ViewMovementsEntry e WHERE e.BranchID = @BranchID AND e.FinancialID = @FileYear AND e.GaneralType = 16
  ) d
  WHERE ISNULL(@InvoiceCode, '') = ''
    OR (@TypeIn = 0 AND (d.DocNo = @InvoiceCode OR d.AccName LIKE N'%' + @InvoiceCode + N'%' OR d.Notes LIKE N'%' + @InvoiceCode + N'%'
      OR d.UserName LIKE N'%' + @InvoiceCode + N'%' OR CONVERT(nvarchar(50), d.Net) = @InvoiceCode))
    OR (@TypeIn = 1 AND d.DocNo = @InvoiceCode)
    OR (@TypeIn = 2 AND CONVERT(nvarchar(50), d.Net) LIKE @InvoiceCode + N'%')
    OR (@TypeIn IN (3, 5) AND d.AccName LIKE N'%' + @InvoiceCode + N'%')
    OR (@TypeIn = 4 AND d.Notes LIKE N'%' + @InvoiceCode + N'%')
    OR (@TypeIn = 6 AND d.UserName LIKE N'%' + @InvoiceCode + N'%')
  ORDER BY d.DateGr, d.InvoiceCode
END
GO
-- InventoryOfChecks: the cheques received (receipt vouchers paid by cheque) up to @DateFrom in a branch and year.
CREATE PROCEDURE InventoryOfChecks @DateFrom nvarchar(50) = '', @BranchID int, @FileYearID int
AS
BEGIN
  SELECT x.CheckNo, x.CheckDate AS DateCheck, b.MName AS BankName, x.VoucherAmount AS AmountCh
  FROM AllVouchersDetails x INNER JOIN AllVouchers v ON v.VoucherID = x.VoucherID LEFT JOIN MainData b ON b.MDCode = x.BankID
  WHERE v.BranchID = @BranchID AND v.FinancialID = @FileYearID AND v.FrmValueVoucher = 1 AND x.TypeDoc = 2
    AND (ISNULL(@DateFrom, '') = '' OR v.DateGr <= @DateFrom)
  ORDER BY x.CheckDate
END
GO

-- ===================================================================== HR: functions and procedures
-- PayrollDes: one component of an employee's pay for the month of @PayDate ('yyyy/MM/dd'): 1 basic salary, 2 housing, 3 transport,
-- 4 health insurance, 5 other allowances (from the employee's contract), 6 bonuses of the month, 7 overtime amount, 8 overtime hours,
-- 9 absence amount, 10 absence orders, 11 deductions of the month, 12 loan instalment of the month, 13 net pay, 14 opening balance,
-- 15 social insurance.
CREATE FUNCTION dbo.PayrollDes (@EmployeeCode nvarchar(50), @PayDate nvarchar(50), @Other nvarchar(50), @Type int)
RETURNS money
AS
BEGIN
  DECLARE @Month nvarchar(7), @B money, @H money, @T money, @I money, @O money, @S money, @Bonus money, @Ded money, @Loan money
  SET @Month = LEFT(@PayDate, 7)
  SELECT TOP 1 @B = BasicSalary, @H = HousingAllow, @T = TransAllow, @I = HealthInsurance, @O = OtherAllow, @S = SocialnsuranceAmount
  FROM Contracts WHERE EmployeeCode = @EmployeeCode ORDER BY ContractID DESC
  SELECT @Bonus = SUM(BonusAmount) FROM BonusOrder WHERE EmployeeCode = @EmployeeCode AND LEFT(AddBounsDate, 7) = @Month
  SELECT @Ded = SUM(DeductionAmount) FROM DeductionOrder WHERE EmployeeCode = @EmployeeCode AND LEFT(DeductionForDate, 7) = @Month
  SELECT @Loan = SUM(InstallmentAmount) FROM LoansDetails WHERE EmployeeCode = @EmployeeCode AND LEFT(FromMonth, 7) = @Month
  IF @Type = 1 RETURN ISNULL(@B, 0)
  IF @Type = 2 RETURN ISNULL(@H, 0)
  IF @Type = 3 RETURN ISNULL(@T, 0)
  IF @Type = 4 RETURN ISNULL(@I, 0)
  IF @Type = 5 RETURN ISNULL(@O, 0)
  IF @Type = 6 RETURN ISNULL(@Bonus, 0)
  IF @Type = 11 RETURN ISNULL(@Ded, 0)
  IF @Type = 12 RETURN ISNULL(@Loan, 0)
  IF @Type = 15 RETURN ISNULL(@S, 0)
  IF @Type = 13 RETURN ISNULL(@B, 0) + ISNULL(@H, 0) + ISNULL(@T, 0) + ISNULL(@I, 0) + ISNULL(@O, 0) + ISNULL(@Bonus, 0) - ISNULL(@Ded, 0)
    - ISNULL(@Loan, 0) - ISNULL(@S, 0)
  RETURN 0
END
GO
-- LeaveDayStatus: an employee's state on one day for LeaveMonthly: 3 on leave, 1 present (a punch), 4 weekly day off, 2 absent; text, since FrmStatusLeaveMonths writes its marks over the codes in the grid.
CREATE FUNCTION dbo.LeaveDayStatus (@EmployeeCode nvarchar(50), @Day nvarchar(50))
RETURNS nvarchar(10)
AS
BEGIN
  IF EXISTS (SELECT 1 FROM LeaveOrder WHERE EmployeeCode = @EmployeeCode AND @Day >= LeaveStart AND @Day <= LeaveEnd) RETURN N'3'
  IF EXISTS (SELECT 1 FROM AttendanceEmployessAutomated WHERE EmployeeCode = @EmployeeCode AND DateInsert = @Day) RETURN N'1'
  IF EXISTS (SELECT 1 FROM LeaveDays WHERE Status = 1 AND DayValue = DATEPART(dw, CONVERT(date, @Day))) RETURN N'4'
  RETURN N'2'
END
GO
-- LeaveMonthly: one row an employee of a branch (and department) with the state of each day of the month @DateRes
-- ('yyyy/MM/' or 'MM/yyyy/') that has @DNo days.
CREATE PROCEDURE LeaveMonthly @BranchID int = 0, @DateRes nvarchar(50), @DNo int = 31, @DepID int = 0
AS
BEGIN
  DECLARE @Pre nvarchar(20), @N int
  SET @N = ISNULL(@DNo, 31)
  IF SUBSTRING(@DateRes, 3, 1) = '/'
    SET @Pre = SUBSTRING(@DateRes, 4, 4) + '/' + LEFT(@DateRes, 2) + '/'
  ELSE
    SET @Pre = LEFT(@DateRes, 8)
  SELECT e.EmployeeCode, e.EmployeeNameA, e.EmployeenameE AS EmployeeNameE, e.EmployeeNameA AS EmpName, e.DepartmentID AS DepID,
    j.JobNameA AS Job, n.CConNameArb AS Nation, s.StTypeNameA AS NameStats, e.HireDate AS ArrivalDate,
    (SELECT MAX(o.LeaveStart) FROM LeaveOrder o WHERE o.EmployeeCode = e.EmployeeCode) AS LeveDate, 0 AS Owed,
    CASE WHEN 1 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '01') ELSE N'0' END AS Day1,
    CASE WHEN 2 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '02') ELSE N'0' END AS Day2,
    CASE WHEN 3 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '03') ELSE N'0' END AS Day3,
    CASE WHEN 4 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '04') ELSE N'0' END AS Day4,
    CASE WHEN 5 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '05') ELSE N'0' END AS Day5,
    CASE WHEN 6 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '06') ELSE N'0' END AS Day6,
    CASE WHEN 7 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '07') ELSE N'0' END AS Day7,
    CASE WHEN 8 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '08') ELSE N'0' END AS Day8,
    CASE WHEN 9 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '09') ELSE N'0' END AS Day9,
    CASE WHEN 10 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '10') ELSE N'0' END AS Day10,
    CASE WHEN 11 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '11') ELSE N'0' END AS Day11,
    CASE WHEN 12 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '12') ELSE N'0' END AS Day12,
    CASE WHEN 13 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '13') ELSE N'0' END AS Day13,
    CASE WHEN 14 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '14') ELSE N'0' END AS Day14,
    CASE WHEN 15 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '15') ELSE N'0' END AS Day15,
    CASE WHEN 16 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '16') ELSE N'0' END AS Day16,
    CASE WHEN 17 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '17') ELSE N'0' END AS Day17,
    CASE WHEN 18 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '18') ELSE N'0' END AS Day18,
    CASE WHEN 19 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '19') ELSE N'0' END AS Day19,
    CASE WHEN 20 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '20') ELSE N'0' END AS Day20,
    CASE WHEN 21 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '21') ELSE N'0' END AS Day21,
    CASE WHEN 22 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '22') ELSE N'0' END AS Day22,
    CASE WHEN 23 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '23') ELSE N'0' END AS Day23,
    CASE WHEN 24 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '24') ELSE N'0' END AS Day24,
    CASE WHEN 25 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '25') ELSE N'0' END AS Day25,
    CASE WHEN 26 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '26') ELSE N'0' END AS Day26,
    CASE WHEN 27 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '27') ELSE N'0' END AS Day27,
    CASE WHEN 28 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '28') ELSE N'0' END AS Day28,
    CASE WHEN 29 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '29') ELSE N'0' END AS Day29,
    CASE WHEN 30 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '30') ELSE N'0' END AS Day30,
    CASE WHEN 31 <= @N THEN dbo.LeaveDayStatus(e.EmployeeCode, @Pre + '31') ELSE N'0' END AS Day31
  FROM EmployeesDetails e LEFT JOIN Job j ON j.JobID = e.JObID LEFT JOIN Country n ON n.CountryID = e.Nationality
    LEFT JOIN EmpStatus s ON s.StTypeID = e.Status
  WHERE (ISNULL(@BranchID, 0) = 0 OR e.BranchID = @BranchID) AND (ISNULL(@DepID, 0) = 0 OR e.DepartmentID = @DepID)
  ORDER BY e.EmployeeCode
END
GO
-- AttendensEmpl: one row a day, @DayMon days from @DateS ('yyyy/MM/dd'), with an employee's first and last punch of the day.
CREATE PROCEDURE AttendensEmpl @Mont int = 0, @DayMon int = 31, @EmployeeCode nvarchar(50), @DateS nvarchar(50), @DateSH nvarchar(50) = NULL,
  @L int = 0, @PerN int = 0
AS
BEGIN
  SELECT d.n + 1 AS NoP, d.n + 1 AS S, @EmployeeCode AS EmployeeCode, d.DayNa, d.DayNa AS DayNaH,
    (SELECT MIN(CASE WHEN @L = 1 THEN w.NameDayArb ELSE w.NameDayEng END) FROM LeaveDays w WHERE w.DayValue = DATEPART(dw, CONVERT(date, d.DayNa))) AS DayNameA,
    ISNULL((SELECT MIN(a.TimeInsert) FROM AttendanceEmployessAutomated a WHERE a.EmployeeCode = @EmployeeCode AND a.DateInsert = d.DayNa), '-------') AS Incom1,
    ISNULL((SELECT MAX(a.TimeInsert) FROM AttendanceEmployessAutomated a WHERE a.EmployeeCode = @EmployeeCode AND a.DateInsert = d.DayNa), '-------') AS Outcom1,
    '-------' AS Incom2, '-------' AS Outcom2, N'' AS Notes, @PerN AS FGNO, 0 AS OverTime, 0 AS MinAbs, 0 AS MinE, 0 AS Salary
  FROM (SELECT t.n, CONVERT(nvarchar(10), DATEADD(day, t.n, CONVERT(date, @DateS)), 111) AS DayNa
        FROM (SELECT a.n * 10 + b.n AS n
              FROM (SELECT 0 AS n UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4 UNION ALL SELECT 5
                    UNION ALL SELECT 6 UNION ALL SELECT 7 UNION ALL SELECT 8 UNION ALL SELECT 9) a
              CROSS JOIN (SELECT 0 AS n UNION ALL SELECT 1 UNION ALL SELECT 2 UNION ALL SELECT 3 UNION ALL SELECT 4 UNION ALL SELECT 5
                    UNION ALL SELECT 6 UNION ALL SELECT 7 UNION ALL SELECT 8 UNION ALL SELECT 9) b) t
        WHERE t.n < ISNULL(@DayMon, 31)) d
  ORDER BY d.n
END
GO

-- ===================================================================== the rows a new database needs
-- The administrator (UserID 1000, every permission). The lead puts the encrypted password in place of the placeholder.
INSERT INTO UsersData (UserID, UserName, UserPassword, DiscountCash, DiscountCredit, NoActive, Notes, TypeUser, MinuteWait, UserDocPassword)
VALUES (1000, N'admin', N'1cnzWdpZMsa+vIcZ6uGODg==', 100, 100, 0, N'', 0, 0, N'1cnzWdpZMsa+vIcZ6uGODg==')
GO
INSERT INTO UserDataPermission (UserID, BranchID, PermssisonString, SalesmanID, PermssisonStringAcc, CostCenterID, WareHouseID, CashierID, BranchFromID,
  WarehouseFromID, UserGroupID)
VALUES (1000, 1, N'1111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111', 0, N'', 0, 0, 0, 0, 0, 0)
GO
INSERT INTO UserDataPermissionHR (UserID, BranchID, PermssisonString) VALUES (1000, 1, N'111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111111')
GO
INSERT INTO UsersLogin (UserID, BranchID, ServerName, StatsUser, DateLogin, TimeLogin) VALUES (1000, 1, N'', 0, N'', N'')
GO
INSERT INTO BranchsAndWarehouse (BWCode, BwCodeID, BWAccID, BWBrWaName, BWBrWaNameEng, BWPerson, BWPhone, BWFax, BWAddress, BWType, BWMobile, BWVatNo)
VALUES (1, N'1', N'0', N'الفرع الرئيسي', N'Main branch', N'', N'', N'', N'', 0, N'', N''),
(2, N'2', N'0', N'المستودع الرئيسي', N'Main warehouse', N'', N'', N'', N'', 1, N'', N'')
GO
INSERT INTO BaracnhAndWarehouseReleted (BranchID, WarehouseID) VALUES (1, 2)
GO
INSERT INTO FinancialYear (FinancialID, BeginingFYGr, EndingFYGr, DateEditSales) VALUES (1, N'2020/01/01', N'2035/12/31', N'2020/01/01')
GO
INSERT INTO Country (CountryID, CConNameArb, CConNameEng, CKey) VALUES (1, N'المملكة العربية السعودية', N'Saudi Arabia', N'966')
GO
INSERT INTO Cities (CityID, CountryID, CityNameArb, CityNameEng, CityKey) VALUES (1, 1, N'الرياض', N'Riyadh', N'11')
GO
INSERT INTO CompanyInformation (CompanyCode, CINameArb, CINameEng, CIAddressArb, CIAddressEng, CountryID, CityID, Phone, Fax, Emails, PBox, CIVATNo)
VALUES (1, N'الشركة', N'The Company', N'', N'', 1, 1, N'', N'', N'', N'', N'')
GO
INSERT INTO Currency (CurrencyID, CurrencyName, CurrencyCode, CurrencyPart, TransferRateGeneral, LocalOrForiegn, CurrencyNameEng, CurrencyPartEng, CurrencyCodeEng)
VALUES (1, N'ريال', N'ر.س', N'هللة', 1, 0, N'Riyal', N'Halala', N'SAR')
GO
INSERT INTO SettingSystem (CurrencyName, CurrencyCode, CurrencyPart, NamePrintInvoice, NamePrintVouchars, BackupPath, PathArchiveDoc, PassWordUser)
VALUES (N'ريال', N'SAR', N'هللة', N'', N'', N'', N'', N'')
GO
INSERT INTO SettingSystemHR (ID) VALUES (1)
GO
INSERT INTO SettingColor (ID, NameValue, NameValueEng, NameColor) VALUES (11, N'سندات الصرف', N'Payment vouchers', N''),
(12, N'سندات القبض', N'Receipt vouchers', N''), (13, N'سندات الخصم', N'Discount vouchers', N''), (14, N'سندات القيد', N'Journal entries', N''),
(15, N'سندات الأجل', N'Promissory notes', N''), (16, N'الإيداعات البنكية', N'Bank deposits', N'')
GO
INSERT INTO MainDataDefault (MDDFrmValue, MDDValueNo, MDDName, MDDNameEng) VALUES
(1, 0, N'نقدي', N'Cash'),
(1, 1, N'صندوق', N'Cash box'),
(1, 2, N'شيك', N'Cheque'),
(1, 3, N'تحويل بنكي', N'Bank transfer'),
(1, 5, N'حساب آخر', N'Other account'),
(2, 0, N'الميزانية العمومية', N'Balance sheet'),
(2, 1, N'الأرباح والخسائر', N'Profit and loss'),
(2, 3, N'الميزانية والأرباح والخسائر', N'Balance sheet and profit and loss'),
(2, 2, N'المتاجرة', N'Trading'),
(4, 1, N'تسوية إضافة', N'Stock adjustment (add)'),
(4, 2, N'تسوية عجز', N'Stock adjustment (deduct)'),
(4, 3, N'سند إدخال', N'Stock receipt'),
(4, 4, N'سند إخراج', N'Stock issue'),
(4, 5, N'تحويل مخزني', N'Stock transfer'),
(4, 6, N'استلام تحويل', N'Transfer receipt'),
(4, 7, N'جرد مخزني', N'Stock count'),
(4, 9, N'فاتورة مبيعات', N'Sales invoice'),
(4, 10, N'مرتجع مبيعات', N'Sales return'),
(4, 12, N'فاتورة مشتريات', N'Purchase invoice'),
(4, 13, N'مرتجع مشتريات', N'Purchase return'),
(4, 14, N'سند صرف', N'Payment voucher'),
(4, 15, N'سند قبض', N'Receipt voucher'),
(4, 16, N'سند قيد', N'Journal entry'),
(4, 17, N'سند خصم', N'Discount voucher'),
(4, 18, N'خصم مكتسب', N'Discount received'),
(4, 19, N'مصروفات مبيعات', N'Sales expenses'),
(4, 21, N'إهلاك أصول', N'Asset depreciation'),
(4, 22, N'استبعاد أصول', N'Asset disposal'),
(4, 23, N'أمر إنتاج', N'Production order'),
(4, 24, N'استلام إنتاج', N'Production receipt'),
(4, 28, N'فرز إنتاج', N'Production sorting'),
(4, 30, N'أمر شغل', N'Job order'),
(4, 31, N'مرتجع أمر شغل', N'Job order return'),
(4, 35, N'سند أجل', N'Promissory note'),
(4, 37, N'إيداع بنكي', N'Bank deposit'),
(5, 0, N'قيد آلي', N'Automatic entry'),
(5, 1, N'قيد افتتاحي', N'Opening entry'),
(5, 2, N'قيد يومية', N'Daily entry'),
(5, 3, N'قيد إقفال', N'Closing entry'),
(5, 4, N'قيد تسوية', N'Adjusting entry'),
(10, 0, N'بدون', N'None'),
(10, 1, N'مدى', N'Mada'),
(10, 2, N'فيزا', N'Visa'),
(10, 3, N'ماستر كارد', N'MasterCard'),
(11, 0, N'عربي', N'Arabic'),
(11, 1, N'إنجليزي', N'English'),
(12, 0, N'مودع', N'Deposited'),
(12, 1, N'تحت التحصيل', N'Under collection'),
(12, 2, N'مرتجع', N'Returned')
GO
INSERT INTO MainAccCompany (AccountValue, AccountID, NameValue, NameValueEng) VALUES (17, N'0', N'خصم مسموح به', N'Discount allowed'),
(18, N'0', N'خصم مكتسب', N'Discount received'), (19, N'0', N'العميل النقدي', N'Cash customer'), (20, N'0', N'مصروفات المشتريات', N'Purchase expenses'),
(32, N'2102', N'ضريبة المبيعات', N'Output VAT'), (33, N'2102', N'ضريبة المشتريات', N'Input VAT'), (34, N'0', N'تسوية الضريبة', N'VAT adjustment')
GO
INSERT INTO MainAccCompanyHR (AccountValue, AccountID, NameValue, NameValueEng) VALUES (1, N'0', N'الرواتب', N'Salaries'),
(2, N'0', N'السلف', N'Loans')
GO
INSERT INTO TreeAccount (AccID, AccName, AccNameEng, MainFinalAccount, MainAccountNo, MainOrSub, LevelAccount, TypeCash) VALUES
(N'1', N'الأصول', N'Assets', 0, N'0', 0, 1, 0),
(N'11', N'الأصول المتداولة', N'Current assets', 0, N'1', 0, 2, 0),
(N'1101', N'الصندوق', N'Cash box', 0, N'11', 1, 3, 4),
(N'1102', N'البنك', N'Bank', 0, N'11', 1, 3, 4),
(N'1103', N'العملاء', N'Customers', 0, N'11', 1, 3, 1),
(N'2', N'الخصوم', N'Liabilities', 0, N'0', 0, 1, 0),
(N'2101', N'الموردون', N'Suppliers', 0, N'2', 1, 2, 1),
(N'2102', N'ضريبة القيمة المضافة', N'VAT', 0, N'2', 1, 2, 1),
(N'3', N'حقوق الملكية', N'Equity', 0, N'0', 0, 1, 0),
(N'3101', N'رأس المال', N'Capital', 0, N'3', 1, 2, 3),
(N'4', N'الإيرادات', N'Revenues', 1, N'0', 0, 1, 0),
(N'4101', N'المبيعات', N'Sales', 1, N'4', 1, 2, 1),
(N'5', N'المصروفات', N'Expenses', 1, N'0', 0, 1, 0),
(N'5101', N'مصروفات عامة', N'General expenses', 1, N'5', 1, 2, 1)
GO
INSERT INTO AccountBalance (AccID, BranchID, FinancialID, MainAccountNo) VALUES
(N'1', 1, 1, N'0'),
(N'11', 1, 1, N'1'),
(N'1101', 1, 1, N'11'),
(N'1102', 1, 1, N'11'),
(N'1103', 1, 1, N'11'),
(N'2', 1, 1, N'0'),
(N'2101', 1, 1, N'2'),
(N'2102', 1, 1, N'2'),
(N'3', 1, 1, N'0'),
(N'3101', 1, 1, N'3'),
(N'4', 1, 1, N'0'),
(N'4101', 1, 1, N'4'),
(N'5', 1, 1, N'0'),
(N'5101', 1, 1, N'5')
GO
INSERT INTO MainData (MDCode, MDCodeID, MBranchID, MName, MNameEng, MNotes, MFrmValue, MAccID) VALUES
(1, 1, 1, N'الصندوق', N'Cash box', N'0', 0, N'1101'), (2, 2, 1, N'البنك', N'Bank', N'1', 0, N'1102'),
(3, 1, 1, N'مركز عام', N'General cost center', N'', 5, N'0')
GO
INSERT INTO LeaveDays (DayID, DayValue, NameDayArb, NameDayEng, Status) VALUES (1, 1, N'الأحد', N'Sunday', 0), (2, 2, N'الاثنين', N'Monday', 0),
(3, 3, N'الثلاثاء', N'Tuesday', 0), (4, 4, N'الأربعاء', N'Wednesday', 0), (5, 5, N'الخميس', N'Thursday', 0), (6, 6, N'الجمعة', N'Friday', 1),
(7, 7, N'السبت', N'Saturday', 0)
GO
INSERT INTO EmpStatus (StTypeID, StTypeNameA, StTypeNameE, Active) VALUES (1, N'على رأس العمل', N'At work', 0), (2, N'منتهي الخدمة', N'Left', 1)
GO
INSERT INTO LeaveType (LeaveTypeID, LeaveTypeNameAr, LeaveTypeNameEn) VALUES (1, N'سنوية', N'Annual'), (2, N'مرضية', N'Sick'), (3, N'بدون راتب', N'Unpaid')
GO
INSERT INTO BonusTypes (BonusTypeID, BonusTypeNameA, BonusTypeNameE) VALUES (1, N'مكافأة', N'Bonus'), (2, N'حافز', N'Incentive')
GO
INSERT INTO DeductionType (DeductionTypeID, DeductionTypeNameA, DeductionTypeNameE) VALUES (1, N'خصم', N'Deduction'), (2, N'جزاء', N'Penalty')
GO
-- The permission lists that FrmPermissionsUsers and FrmUsersGroups show: one node a form, one child a permission number the code checks.
INSERT INTO PermissionsList (PermissionsCode, PerName, PerNameEng, PerParent, TypeO) VALUES
(1, N'Fund Balances', N'Fund Balances', 0, 1),
(466, N'Fund Balances: All branches', N'Fund Balances: All branches', 1, 2),
(401, N'Fund Balances: Show', N'Fund Balances: Show', 1, 3),
(400, N'Fund Balances: Print', N'Fund Balances: Print', 1, 4),
(2, N'Trial Balance', N'Trial Balance', 0, 5),
(476, N'Trial Balance: All branches', N'Trial Balance: All branches', 2, 6),
(273, N'Trial Balance: Print', N'Trial Balance: Print', 2, 7),
(3, N'Trial Balance Details', N'Trial Balance Details', 0, 8),
(375, N'Trial Balance Details: All branches', N'Trial Balance Details: All branches', 3, 9),
(486, N'Trial Balance Details: Show', N'Trial Balance Details: Show', 3, 10),
(487, N'Trial Balance Details: Print', N'Trial Balance Details: Print', 3, 11),
(4, N'Bank Deposits', N'Bank Deposits', 0, 12),
(770, N'Bank Deposits: New', N'Bank Deposits: New', 4, 13),
(77, N'Bank Deposits: Edit', N'Bank Deposits: Edit', 4, 14),
(772, N'Bank Deposits: Delete', N'Bank Deposits: Delete', 4, 15),
(773, N'Bank Deposits: Print', N'Bank Deposits: Print', 4, 16),
(774, N'Bank Deposits: Archive', N'Bank Deposits: Archive', 4, 17),
(777, N'Bank Deposits: Find', N'Bank Deposits: Find', 4, 18),
(775, N'Bank Deposits: Options', N'Bank Deposits: Options', 4, 19),
(776, N'Bank Deposits: Change date', N'Bank Deposits: Change date', 4, 20),
(5, N'General', N'General', 0, 21),
(342, N'Edit and delete documents', N'Edit and delete documents', 5, 22),
(581, N'Edit without PIN confirmation', N'Edit without PIN confirmation', 5, 23),
(44, N'Open journal entries', N'Open journal entries', 5, 24),
(477, N'Show account balances', N'Show account balances', 5, 25),
(679, N'Open promissory vouchers', N'Open promissory vouchers', 5, 26),
(791, N'Discount vouchers: edit other users', N'Discount vouchers: edit other users', 5, 27),
(789, N'Payment vouchers: edit other users', N'Payment vouchers: edit other users', 5, 28),
(792, N'Promissory vouchers: edit other users', N'Promissory vouchers: edit other users', 5, 29),
(46, N'Open receipt vouchers', N'Open receipt vouchers', 5, 30),
(790, N'Receipt vouchers: edit other users', N'Receipt vouchers: edit other users', 5, 31),
(528, N'Receipt vouchers: change account', N'Receipt vouchers: change account', 5, 32),
(45, N'Open payment vouchers', N'Open payment vouchers', 5, 33),
(313, N'Open discount vouchers', N'Open discount vouchers', 5, 34),
(389, N'Open fixed assets', N'Open fixed assets', 5, 35),
(769, N'Open bank deposits', N'Open bank deposits', 5, 36),
(133, N'Lists: own records only', N'Lists: own records only', 5, 37),
(134, N'Lists: last record only', N'Lists: last record only', 5, 38),
(6, N'Discount Vouchers', N'Discount Vouchers', 0, 39),
(314, N'Discount Vouchers: New', N'Discount Vouchers: New', 6, 40),
(315, N'Discount Vouchers: Edit', N'Discount Vouchers: Edit', 6, 41),
(316, N'Discount Vouchers: Delete', N'Discount Vouchers: Delete', 6, 42),
(317, N'Discount Vouchers: Print', N'Discount Vouchers: Print', 6, 43),
(695, N'Discount Vouchers: Archive', N'Discount Vouchers: Archive', 6, 44),
(318, N'Discount Vouchers: Find', N'Discount Vouchers: Find', 6, 45),
(696, N'Discount Vouchers: Options', N'Discount Vouchers: Options', 6, 46),
(697, N'Discount Vouchers: Change date', N'Discount Vouchers: Change date', 6, 47),
(7, N'Fixed Assets', N'Fixed Assets', 0, 48),
(390, N'Fixed Assets: New', N'Fixed Assets: New', 7, 49),
(391, N'Fixed Assets: Edit', N'Fixed Assets: Edit', 7, 50),
(392, N'Fixed Assets: Delete', N'Fixed Assets: Delete', 7, 51),
(393, N'Fixed Assets: Print', N'Fixed Assets: Print', 7, 52),
(394, N'Fixed Assets: Finish', N'Fixed Assets: Finish', 7, 53),
(395, N'Fixed Assets: Find', N'Fixed Assets: Find', 7, 54),
(8, N'Chart of Accounts Report', N'Chart of Accounts Report', 0, 55),
(475, N'Chart of Accounts Report: All branches', N'Chart of Accounts Report: All branches', 8, 56),
(9, N'Account Movements Balance', N'Account Movements Balance', 0, 57),
(473, N'Account Movements Balance: All branches', N'Account Movements Balance: All branches', 9, 58),
(403, N'Account Movements Balance: Show', N'Account Movements Balance: Show', 9, 59),
(404, N'Account Movements Balance: Print', N'Account Movements Balance: Print', 9, 60),
(10, N'Journal Entries', N'Journal Entries', 0, 61),
(203, N'Journal Entries: New', N'Journal Entries: New', 10, 62),
(204, N'Journal Entries: Edit', N'Journal Entries: Edit', 10, 63),
(205, N'Journal Entries: Delete', N'Journal Entries: Delete', 10, 64),
(206, N'Journal Entries: Print', N'Journal Entries: Print', 10, 65),
(687, N'Journal Entries: Post', N'Journal Entries: Post', 10, 66),
(707, N'Journal Entries: Archive', N'Journal Entries: Archive', 10, 67),
(78, N'Journal Entries: Find', N'Journal Entries: Find', 10, 68),
(199, N'Journal Entries: Add account', N'Journal Entries: Add account', 10, 69),
(546, N'Journal Entries: Transfer document number', N'Journal Entries: Transfer document number', 10, 70),
(708, N'Journal Entries: Options', N'Journal Entries: Options', 10, 71),
(709, N'Journal Entries: Change date', N'Journal Entries: Change date', 10, 72),
(11, N'Opening Balances', N'Opening Balances', 0, 73),
(376, N'Opening Balances: All branches', N'Opening Balances: All branches', 11, 74),
(261, N'Opening Balances: Print', N'Opening Balances: Print', 11, 75),
(12, N'Payment Vouchers', N'Payment Vouchers', 0, 76),
(207, N'Payment Vouchers: New', N'Payment Vouchers: New', 12, 77),
(208, N'Payment Vouchers: Edit', N'Payment Vouchers: Edit', 12, 78),
(209, N'Payment Vouchers: Delete', N'Payment Vouchers: Delete', 12, 79),
(210, N'Payment Vouchers: Print', N'Payment Vouchers: Print', 12, 80),
(698, N'Payment Vouchers: Archive', N'Payment Vouchers: Archive', 12, 81),
(699, N'Payment Vouchers: Options', N'Payment Vouchers: Options', 12, 82),
(700, N'Payment Vouchers: Change date', N'Payment Vouchers: Change date', 12, 83),
(13, N'Post Documents', N'Post Documents', 0, 84),
(219, N'Post Documents: Show', N'Post Documents: Show', 13, 85),
(220, N'Post Documents: Post', N'Post Documents: Post', 13, 86),
(14, N'Promissory Notes', N'Promissory Notes', 0, 87),
(680, N'Promissory Notes: New', N'Promissory Notes: New', 14, 88),
(681, N'Promissory Notes: Edit', N'Promissory Notes: Edit', 14, 89),
(682, N'Promissory Notes: Delete', N'Promissory Notes: Delete', 14, 90),
(683, N'Promissory Notes: Print', N'Promissory Notes: Print', 14, 91),
(704, N'Promissory Notes: Archive', N'Promissory Notes: Archive', 14, 92),
(684, N'Promissory Notes: Find', N'Promissory Notes: Find', 14, 93),
(705, N'Promissory Notes: Options', N'Promissory Notes: Options', 14, 94),
(706, N'Promissory Notes: Change date', N'Promissory Notes: Change date', 14, 95),
(15, N'Receipt Vouchers', N'Receipt Vouchers', 0, 96),
(212, N'Receipt Vouchers: New', N'Receipt Vouchers: New', 15, 97),
(213, N'Receipt Vouchers: Edit', N'Receipt Vouchers: Edit', 15, 98),
(214, N'Receipt Vouchers: Delete', N'Receipt Vouchers: Delete', 15, 99),
(215, N'Receipt Vouchers: Print', N'Receipt Vouchers: Print', 15, 100),
(701, N'Receipt Vouchers: Archive', N'Receipt Vouchers: Archive', 15, 101),
(76, N'Receipt Vouchers: Find', N'Receipt Vouchers: Find', 15, 102),
(702, N'Receipt Vouchers: Options', N'Receipt Vouchers: Options', 15, 103),
(703, N'Receipt Vouchers: Change date', N'Receipt Vouchers: Change date', 15, 104),
(16, N'Journal Book', N'Journal Book', 0, 105),
(268, N'Journal Book: Show', N'Journal Book: Show', 16, 106),
(269, N'Journal Book: Print', N'Journal Book: Print', 16, 107),
(17, N'Bank Deposits Report', N'Bank Deposits Report', 0, 108),
(778, N'Bank Deposits Report: Show', N'Bank Deposits Report: Show', 17, 109),
(779, N'Bank Deposits Report: Print', N'Bank Deposits Report: Print', 17, 110),
(18, N'VAT Report', N'VAT Report', 0, 111),
(372, N'VAT Report: All branches', N'VAT Report: All branches', 18, 112),
(19, N'Discount Vouchers Report', N'Discount Vouchers Report', 0, 113),
(319, N'Discount Vouchers Report: Show', N'Discount Vouchers Report: Show', 19, 114),
(320, N'Discount Vouchers Report: Print', N'Discount Vouchers Report: Print', 19, 115),
(20, N'Payment Vouchers Report', N'Payment Vouchers Report', 0, 116),
(266, N'Payment Vouchers Report: Show', N'Payment Vouchers Report: Show', 20, 117),
(267, N'Payment Vouchers Report: Print', N'Payment Vouchers Report: Print', 20, 118),
(21, N'Promissory Notes Report', N'Promissory Notes Report', 0, 119),
(685, N'Promissory Notes Report: Show', N'Promissory Notes Report: Show', 21, 120),
(686, N'Promissory Notes Report: Print', N'Promissory Notes Report: Print', 21, 121),
(22, N'Receipt Vouchers Report', N'Receipt Vouchers Report', 0, 122),
(264, N'Receipt Vouchers Report: Show', N'Receipt Vouchers Report: Show', 22, 123),
(265, N'Receipt Vouchers Report: Print', N'Receipt Vouchers Report: Print', 22, 124),
(23, N'VAT Book', N'VAT Book', 0, 125),
(373, N'VAT Book: All branches', N'VAT Book: All branches', 23, 126),
(24, N'Trial Balance Review (Balances)', N'Trial Balance Review (Balances)', 0, 127),
(471, N'Trial Balance Review (Balances): All branches', N'Trial Balance Review (Balances): All branches', 24, 128),
(279, N'Trial Balance Review (Balances): Print', N'Trial Balance Review (Balances): Print', 24, 129),
(25, N'Cash Flow Statement', N'Cash Flow Statement', 0, 130),
(374, N'Cash Flow Statement: All branches', N'Cash Flow Statement: All branches', 25, 131),
(531, N'Cash Flow Statement: Show', N'Cash Flow Statement: Show', 25, 132),
(532, N'Cash Flow Statement: Print', N'Cash Flow Statement: Print', 25, 133),
(26, N'Cash Funds', N'Cash Funds', 0, 134),
(129, N'Cash Funds: New', N'Cash Funds: New', 26, 135),
(130, N'Cash Funds: Edit', N'Cash Funds: Edit', 26, 136),
(131, N'Cash Funds: Delete', N'Cash Funds: Delete', 26, 137),
(132, N'Cash Funds: Print', N'Cash Funds: Print', 26, 138),
(27, N'Branches', N'Branches', 0, 139),
(97, N'Branches: New', N'Branches: New', 27, 140),
(98, N'Branches: Edit', N'Branches: Edit', 27, 141),
(99, N'Branches: Delete', N'Branches: Delete', 27, 142),
(100, N'Branches: Print', N'Branches: Print', 27, 143),
(28, N'Asset Groups', N'Asset Groups', 0, 144),
(385, N'Asset Groups: New', N'Asset Groups: New', 28, 145),
(386, N'Asset Groups: Edit', N'Asset Groups: Edit', 28, 146),
(387, N'Asset Groups: Delete', N'Asset Groups: Delete', 28, 147),
(388, N'Asset Groups: Print', N'Asset Groups: Print', 28, 148),
(29, N'Users and Permissions', N'Users and Permissions', 0, 149),
(91, N'Users and Permissions: New', N'Users and Permissions: New', 29, 150),
(92, N'Users and Permissions: Edit', N'Users and Permissions: Edit', 29, 151),
(93, N'Users and Permissions: Delete', N'Users and Permissions: Delete', 29, 152),
(94, N'Users and Permissions: Print', N'Users and Permissions: Print', 29, 153),
(30, N'User Groups', N'User Groups', 0, 154),
(817, N'User Groups: New', N'User Groups: New', 30, 155),
(818, N'User Groups: Edit', N'User Groups: Edit', 30, 156),
(819, N'User Groups: Delete', N'User Groups: Delete', 30, 157),
(820, N'User Groups: Print', N'User Groups: Print', 30, 158),
(31, N'Calendar Events', N'Calendar Events', 0, 159),
(656, N'Calendar Events: New', N'Calendar Events: New', 31, 160),
(657, N'Calendar Events: Edit', N'Calendar Events: Edit', 31, 161),
(658, N'Calendar Events: Delete', N'Calendar Events: Delete', 31, 162)
GO
INSERT INTO PermissionsListHR (PermissionsCode, PerName, Eng, PerParent, TypeO) VALUES
(1, N'Bonus Orders', N'Bonus Orders', 0, 1),
(236, N'Bonus Orders: New', N'Bonus Orders: New', 1, 2),
(238, N'Bonus Orders: Edit', N'Bonus Orders: Edit', 1, 3),
(237, N'Bonus Orders: Delete', N'Bonus Orders: Delete', 1, 4),
(239, N'Bonus Orders: Print', N'Bonus Orders: Print', 1, 5),
(2, N'Deduction Orders', N'Deduction Orders', 0, 6),
(240, N'Deduction Orders: New', N'Deduction Orders: New', 2, 7),
(242, N'Deduction Orders: Edit', N'Deduction Orders: Edit', 2, 8),
(241, N'Deduction Orders: Delete', N'Deduction Orders: Delete', 2, 9),
(243, N'Deduction Orders: Print', N'Deduction Orders: Print', 2, 10),
(3, N'Loans', N'Loans', 0, 11),
(232, N'Loans: New', N'Loans: New', 3, 12),
(234, N'Loans: Edit', N'Loans: Edit', 3, 13),
(233, N'Loans: Delete', N'Loans: Delete', 3, 14),
(235, N'Loans: Print', N'Loans: Print', 3, 15),
(4, N'Qualifications', N'Qualifications', 0, 16),
(159, N'Qualifications: New', N'Qualifications: New', 4, 17),
(161, N'Qualifications: Edit', N'Qualifications: Edit', 4, 18),
(160, N'Qualifications: Delete', N'Qualifications: Delete', 4, 19),
(5, N'Jobs', N'Jobs', 0, 20),
(145, N'Jobs: New', N'Jobs: New', 5, 21),
(327, N'Jobs: Edit', N'Jobs: Edit', 5, 22),
(146, N'Jobs: Delete', N'Jobs: Delete', 5, 23),
(6, N'Employee Status', N'Employee Status', 0, 24),
(142, N'Employee Status: New', N'Employee Status: New', 6, 25),
(144, N'Employee Status: Edit', N'Employee Status: Edit', 6, 26),
(143, N'Employee Status: Delete', N'Employee Status: Delete', 6, 27)
GO
