-- vehicles.mdb stand-in (SQLite). Built into bin/ when bin/vehicles.mdb is not there yet.
-- Types as Access had them: BIT = Yes/No, CURRENCY = money (read back as Decimal), DATETIME = date.

-- Cars: Form1 (insert), Update, DetailView, main_window, BillOfSale*, Parts Manager work orders.
-- ID must stay the first column: the main grid reads column 0 as Cars.ID.
CREATE TABLE Cars (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  VinNumber TEXT, DealerID TEXT, StockNumber TEXT, Colour TEXT, Make TEXT, Model TEXT, TrimLevel TEXT,
  GasDieselHybrid TEXT, Transmission TEXT, DriveTrain TEXT, Cylinders TEXT, VehicleType TEXT, BodyStyle TEXT,
  aYear SMALLINT, NumDoors SMALLINT, Description TEXT, Mileage INT,
  Engine DOUBLE, CityMileage DOUBLE, HwyMileage DOUBLE, Comments TEXT,
  Cost CURRENCY NOT NULL DEFAULT 0, Price CURRENCY NOT NULL DEFAULT 0, Special CURRENCY NOT NULL DEFAULT 0,
  Feature1 TEXT, Feature2 TEXT, Feature3 TEXT,
  FinancePayment CURRENCY, FinanceRate DOUBLE, FinanceTerm TEXT, FinanceNumPayments TEXT, FinanceDown CURRENCY, FinanceFor TEXT,
  LeasePayment CURRENCY, LeaseRate DOUBLE, LeaseTerm TEXT, LeaseNumPayments TEXT, LeaseDown CURRENCY, Residual CURRENCY,
  Expired TEXT, LeaseFor TEXT, Terms TEXT, PrePayment CURRENCY, PreTerm TEXT, PreRate DOUBLE,
  HidePrice BIT NOT NULL DEFAULT 0, HideVehicle BIT NOT NULL DEFAULT 0, AutoDelete BIT NOT NULL DEFAULT 0,
  Sold BIT NOT NULL DEFAULT 0, Demo BIT NOT NULL DEFAULT 0,
  -- the 67 features, in the order of the Features list (index 0..66)
  ABS BIT NOT NULL DEFAULT 0, AdjustablePedals BIT NOT NULL DEFAULT 0, AdjustableSeatBelts BIT NOT NULL DEFAULT 0,
  AC BIT NOT NULL DEFAULT 0, Alarm BIT NOT NULL DEFAULT 0, AlloyWheel BIT NOT NULL DEFAULT 0,
  BatterySaver BIT NOT NULL DEFAULT 0, BedLiner BIT NOT NULL DEFAULT 0, BenchSeat BIT NOT NULL DEFAULT 0,
  BrakePark BIT NOT NULL DEFAULT 0, BucketSeat BIT NOT NULL DEFAULT 0, BugDeflector BIT NOT NULL DEFAULT 0,
  CargoNet BIT NOT NULL DEFAULT 0, Cassette BIT NOT NULL DEFAULT 0, CDChanger BIT NOT NULL DEFAULT 0,
  CDPlayer BIT NOT NULL DEFAULT 0, ChildSeatAnchor BIT NOT NULL DEFAULT 0, ChromeWheel BIT NOT NULL DEFAULT 0,
  Clock BIT NOT NULL DEFAULT 0, ClutchStarter BIT NOT NULL DEFAULT 0, CoatHooks BIT NOT NULL DEFAULT 0,
  Cruise BIT NOT NULL DEFAULT 0, DriverAirBag BIT NOT NULL DEFAULT 0, DualAirBag BIT NOT NULL DEFAULT 0,
  Dvd BIT NOT NULL DEFAULT 0, ExtraCab BIT NOT NULL DEFAULT 0, FogLights BIT NOT NULL DEFAULT 0,
  HeatedSeat BIT NOT NULL DEFAULT 0, InfSpeakers BIT NOT NULL DEFAULT 0, InterWipers BIT NOT NULL DEFAULT 0,
  Leather BIT NOT NULL DEFAULT 0, LeatherSteering BIT NOT NULL DEFAULT 0, LuxuryGroup BIT NOT NULL DEFAULT 0,
  MemorySys BIT NOT NULL DEFAULT 0, MoonRoof BIT NOT NULL DEFAULT 0, Navigation BIT NOT NULL DEFAULT 0,
  OverheadConsole BIT NOT NULL DEFAULT 0, PwrBrakes BIT NOT NULL DEFAULT 0, PwrDriveDoor BIT NOT NULL DEFAULT 0,
  PwrDriverSeat BIT NOT NULL DEFAULT 0, PwrLiftgate BIT NOT NULL DEFAULT 0, PwrLocks BIT NOT NULL DEFAULT 0,
  PwrMirrors BIT NOT NULL DEFAULT 0, PwrPassDoor BIT NOT NULL DEFAULT 0, PwrPassSeat BIT NOT NULL DEFAULT 0,
  PwrSteering BIT NOT NULL DEFAULT 0, PwrWindow BIT NOT NULL DEFAULT 0, RearAC BIT NOT NULL DEFAULT 0,
  RearWiper BIT NOT NULL DEFAULT 0, RemoteKeyless BIT NOT NULL DEFAULT 0, RemoteStarter BIT NOT NULL DEFAULT 0,
  "14Rims" BIT NOT NULL DEFAULT 0, "15Rims" BIT NOT NULL DEFAULT 0, "16Rims" BIT NOT NULL DEFAULT 0,
  "17Rims" BIT NOT NULL DEFAULT 0, RoofRack BIT NOT NULL DEFAULT 0, RunningBoards BIT NOT NULL DEFAULT 0,
  SentryKey BIT NOT NULL DEFAULT 0, SideAirBags BIT NOT NULL DEFAULT 0, Spoiler BIT NOT NULL DEFAULT 0,
  SunRoof BIT NOT NULL DEFAULT 0, TheftDet BIT NOT NULL DEFAULT 0, TiltSteering BIT NOT NULL DEFAULT 0,
  TintedWindows BIT NOT NULL DEFAULT 0, TowPackage BIT NOT NULL DEFAULT 0, TractionControl BIT NOT NULL DEFAULT 0,
  UpgradedSound BIT NOT NULL DEFAULT 0,
  Finance BIT NOT NULL DEFAULT 0, Lease BIT NOT NULL DEFAULT 0, Km BIT NOT NULL DEFAULT 0,
  NewUsed TEXT, InvDate DATETIME, SoldDate DATETIME, SoldBy TEXT, SoldTo TEXT,
  Expenses CURRENCY NOT NULL DEFAULT 0, Profit CURRENCY NOT NULL DEFAULT 0,
  Delivered BIT NOT NULL DEFAULT 0, DelDate DATETIME
);

-- Expenses: Form1, Update (delete), ExpenseEdit; Parts Manager CreateOrder/EditWO post work orders.
-- Parts*/Labour* stay nullable: ExpenseEdit writes NULL when "previously recorded". OtherCost, which
-- Form1 does not write, is 0 (an empty bound cost box keeps ExpenseEdit from closing on Mono).
CREATE TABLE Expenses (
  ExpenseID INTEGER PRIMARY KEY AUTOINCREMENT,
  CarID INT, Invoice TEXT, PO TEXT,
  Parts CURRENCY, PartsCost CURRENCY, PartsProfit CURRENCY, PartsPrevRecorded BIT NOT NULL DEFAULT 0,
  Labour CURRENCY, LabourCost CURRENCY, LabourProfit CURRENCY, LabourPrevRecorded BIT NOT NULL DEFAULT 0,
  OtherCost CURRENCY DEFAULT 0, GSTTaxable BIT NOT NULL DEFAULT 0, PSTTaxable BIT NOT NULL DEFAULT 0,
  TaxGST CURRENCY NOT NULL DEFAULT 0, TaxPST CURRENCY NOT NULL DEFAULT 0, TaxTotal CURRENCY NOT NULL DEFAULT 0,
  Total CURRENCY NOT NULL DEFAULT 0, TotalCost CURRENCY NOT NULL DEFAULT 0, TotalProfit CURRENCY NOT NULL DEFAULT 0,
  Description TEXT, ExpDate DATETIME, Stock TEXT, Yearx TEXT, Make TEXT, Model TEXT,
  PostedFromWO BIT NOT NULL DEFAULT 0
);

-- Sales: one row per car, ID = Cars.ID (Form1 insert; Update, BillOfSaleX/NV update).
CREATE TABLE Sales (
  ID INT PRIMARY KEY,
  Yearx TEXT, Make TEXT, Model TEXT, Stock TEXT, Customer TEXT, Salesman TEXT,
  Cost CURRENCY, SoldPrice CURRENCY, Expenses CURRENCY, SoldDate DATETIME, Delivered BIT NOT NULL DEFAULT 0,
  Received CURRENCY, Balance CURRENCY, Admin CURRENCY,
  Warr CURRENCY, WarrCost CURRENCY, WarrProfit CURRENCY, Ins CURRENCY, InsCost CURRENCY, InsProfit CURRENCY,
  Lic CURRENCY, LicCost CURRENCY, LicProfit CURRENCY, Extra CURRENCY, ExtraCost CURRENCY, ExtraProfit CURRENCY,
  Gas CURRENCY, GasCost CURRENCY, GasProfit CURRENCY,
  Bank TEXT, Reserve CURRENCY, Back CURRENCY, Front CURRENCY, Total CURRENCY, Comments TEXT
);

-- Wholesale: the one car on the wholesale bill, ID = Cars.ID (main_window, Update; Wholesale prints it).
CREATE TABLE Wholesale (
  ID INT PRIMARY KEY,
  aYear INT NOT NULL DEFAULT 0, Make TEXT NOT NULL DEFAULT '', Model TEXT NOT NULL DEFAULT '',
  TrimLevel TEXT NOT NULL DEFAULT '', Colour TEXT NOT NULL DEFAULT '', VIN TEXT NOT NULL DEFAULT '',
  Stock TEXT NOT NULL DEFAULT '', Odometer INT NOT NULL DEFAULT 0, KM BIT NOT NULL DEFAULT 0,
  GasDieselHybrid TEXT, Price CURRENCY NOT NULL DEFAULT 0
);

-- Users: log-in, ChangePassword, DeleteUser. Access 0 = administrator, 1 = financing, 2 = sales.
CREATE TABLE Users (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT NOT NULL, Pasword TEXT NOT NULL, Access INT NOT NULL DEFAULT 2
);

-- ProvincialTaxes: Options (select/update only).
CREATE TABLE ProvincialTaxes (
  Province TEXT NOT NULL, PSTax DOUBLE NOT NULL DEFAULT 0
);

-- BillOfSale: one row per quote/bill. Update inserts it; BillOfSale, QuoteNV, BillOfSaleNV, BillOfSaleX
-- bind, update and print it (text/money read without null checks: NOT NULL with defaults).
CREATE TABLE BillOfSale (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  CarID INT, Datex DATETIME,
  FirstName TEXT NOT NULL DEFAULT '', MiddleInitial TEXT NOT NULL DEFAULT '', LastName TEXT NOT NULL DEFAULT '',
  Address TEXT NOT NULL DEFAULT '', CityTown TEXT NOT NULL DEFAULT '', Province TEXT NOT NULL DEFAULT '',
  PostalCode TEXT NOT NULL DEFAULT '', HomeTel TEXT NOT NULL DEFAULT '', BusTel TEXT NOT NULL DEFAULT '',
  Email TEXT NOT NULL DEFAULT '', DriversLicNo TEXT NOT NULL DEFAULT '', DriversLicExp TEXT NOT NULL DEFAULT '',
  Yearx TEXT NOT NULL DEFAULT '', Make TEXT NOT NULL DEFAULT '', Model TEXT NOT NULL DEFAULT '',
  TrimLevel TEXT NOT NULL DEFAULT '', Colour TEXT NOT NULL DEFAULT '', Stock TEXT NOT NULL DEFAULT '',
  VIN TEXT NOT NULL DEFAULT '', Odometer TEXT NOT NULL DEFAULT '', KM BIT NOT NULL DEFAULT 0,
  DistUnknown1 BIT NOT NULL DEFAULT 0, DistUnknown2 BIT NOT NULL DEFAULT 0, DistUnknown3 BIT NOT NULL DEFAULT 0,
  DistTravelled TEXT NOT NULL DEFAULT '', DistAsof TEXT NOT NULL DEFAULT '', ManuWarr TEXT NOT NULL DEFAULT '',
  DelDate TEXT NOT NULL DEFAULT '', DelDetails TEXT NOT NULL DEFAULT '',
  SafetyCert BIT NOT NULL DEFAULT 0, CertNum TEXT NOT NULL DEFAULT '',
  NewVehicle BIT NOT NULL DEFAULT 0, Demo BIT NOT NULL DEFAULT 0, NewVehicleBOS BIT NOT NULL DEFAULT 0,
  BillOfSale BIT NOT NULL DEFAULT 0,
  tYear TEXT NOT NULL DEFAULT '', tMake TEXT NOT NULL DEFAULT '', tModel TEXT NOT NULL DEFAULT '',
  tTrimLevel TEXT NOT NULL DEFAULT '', tColour TEXT NOT NULL DEFAULT '', tVIN TEXT NOT NULL DEFAULT '',
  tOdometer TEXT NOT NULL DEFAULT '', tKM BIT NOT NULL DEFAULT 0, tLien BIT NOT NULL DEFAULT 0,
  GSTNonReg BIT NOT NULL DEFAULT 0, GSTRegNo TEXT NOT NULL DEFAULT '', GSTPayable CURRENCY NOT NULL DEFAULT 0,
  InsName TEXT NOT NULL DEFAULT '', InsAgent TEXT NOT NULL DEFAULT '', PolicyNo TEXT NOT NULL DEFAULT '',
  Expiry TEXT NOT NULL DEFAULT '', InsTel TEXT NOT NULL DEFAULT '',
  Comments TEXT NOT NULL DEFAULT '', camvap BIT NOT NULL DEFAULT 0,
  DealerRegNo TEXT NOT NULL DEFAULT '', NameOfficial TEXT NOT NULL DEFAULT '', AcceptorRegNo TEXT NOT NULL DEFAULT '',
  Title TEXT NOT NULL DEFAULT '', AcceptDate TEXT NOT NULL DEFAULT '', RegNo TEXT NOT NULL DEFAULT '',
  SalespersonName TEXT NOT NULL DEFAULT '',
  DealerGuar BIT NOT NULL DEFAULT 0, GuarDays TEXT NOT NULL DEFAULT '', GuarKM TEXT NOT NULL DEFAULT '',
  GuarDescr TEXT NOT NULL DEFAULT '',
  Warr BIT NOT NULL DEFAULT 0, WarrRetailValue CURRENCY NOT NULL DEFAULT 0, WarrCompany TEXT NOT NULL DEFAULT '',
  WarrDays TEXT NOT NULL DEFAULT '', WarrKM TEXT NOT NULL DEFAULT '', WarrDescr TEXT NOT NULL DEFAULT '',
  ExtWarr BIT NOT NULL DEFAULT 0, ExtWarrMonths TEXT NOT NULL DEFAULT '', ExtWarrKM TEXT NOT NULL DEFAULT '',
  ExtWarrDetails TEXT NOT NULL DEFAULT '',
  BasicVehiclePrice CURRENCY NOT NULL DEFAULT 0, TotalBasicOptions CURRENCY NOT NULL DEFAULT 0,
  PreDelExp CURRENCY NOT NULL DEFAULT 0, Discount CURRENCY NOT NULL DEFAULT 0, TotalSalePrice CURRENCY NOT NULL DEFAULT 0,
  SellingPrice CURRENCY NOT NULL DEFAULT 0, Cost CURRENCY NOT NULL DEFAULT 0, Expenses CURRENCY NOT NULL DEFAULT 0,
  WarrPrice CURRENCY NOT NULL DEFAULT 0, WarrCost CURRENCY NOT NULL DEFAULT 0, Freight CURRENCY NOT NULL DEFAULT 0,
  ExtraDescr1 TEXT NOT NULL DEFAULT '', Extra1 CURRENCY NOT NULL DEFAULT 0, ExtraCost1 CURRENCY NOT NULL DEFAULT 0,
  AdminFee CURRENCY NOT NULL DEFAULT 0,
  ExtraDescr2 TEXT NOT NULL DEFAULT '', Extra2 CURRENCY NOT NULL DEFAULT 0, ExtraCost2 CURRENCY NOT NULL DEFAULT 0,
  Subtotal CURRENCY NOT NULL DEFAULT 0, TradeIn CURRENCY NOT NULL DEFAULT 0, NetDiff CURRENCY NOT NULL DEFAULT 0,
  PSTNetDiff CURRENCY NOT NULL DEFAULT 0, GSTSubtotal CURRENCY NOT NULL DEFAULT 0, GSTNetDiff CURRENCY NOT NULL DEFAULT 0,
  LicenceFee CURRENCY NOT NULL DEFAULT 0, LicCost CURRENCY NOT NULL DEFAULT 0,
  Gas CURRENCY NOT NULL DEFAULT 0, GasCost CURRENCY NOT NULL DEFAULT 0, PayoutLien CURRENCY NOT NULL DEFAULT 0,
  Rebate CURRENCY NOT NULL DEFAULT 0, BalanceDue CURRENCY NOT NULL DEFAULT 0, Deposit CURRENCY NOT NULL DEFAULT 0,
  Cash BIT NOT NULL DEFAULT 0, Cheque BIT NOT NULL DEFAULT 0, CreditCard BIT NOT NULL DEFAULT 0,
  PayableDel CURRENCY NOT NULL DEFAULT 0, Insurance CURRENCY NOT NULL DEFAULT 0, InsCost CURRENCY NOT NULL DEFAULT 0,
  Life BIT NOT NULL DEFAULT 0, Accident BIT NOT NULL DEFAULT 0, LossInc BIT NOT NULL DEFAULT 0,
  PSTInsur CURRENCY NOT NULL DEFAULT 0, LienRegFee CURRENCY NOT NULL DEFAULT 0,
  BalanceFinanced CURRENCY NOT NULL DEFAULT 0, NetAmount CURRENCY NOT NULL DEFAULT 0,
  BorrowRate CURRENCY NOT NULL DEFAULT 0, BorrowCost CURRENCY NOT NULL DEFAULT 0,
  Bank TEXT NOT NULL DEFAULT '', Reserve CURRENCY NOT NULL DEFAULT 0, Total CURRENCY NOT NULL DEFAULT 0,
  AmountPayments CURRENCY NOT NULL DEFAULT 0, NoPayments CURRENCY NOT NULL DEFAULT 0,
  PaymentsStart TEXT NOT NULL DEFAULT '', CreditApproval TEXT NOT NULL DEFAULT '',
  IncentiveForFinancing BIT NOT NULL DEFAULT 0, NoPST BIT NOT NULL DEFAULT 0, NoGST BIT NOT NULL DEFAULT 0
);

-- NewVehicleOptions: options of a new-vehicle quote/bill (BillOfSaleNV, QuoteNV). BillID = BillOfSale.ID.
CREATE TABLE NewVehicleOptions (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  BillID INT NOT NULL, OptionDesc TEXT NOT NULL DEFAULT '', OptionPrice CURRENCY NOT NULL DEFAULT 0
);

-- Garage: ministry garage register (GarageAdd, Garage, BillOfSaleX, Update delete). CarID = Cars.ID.
CREATE TABLE Garage (
  CarID INT NOT NULL,
  PName TEXT NOT NULL DEFAULT '', PAddress TEXT NOT NULL DEFAULT '', StockNumber TEXT NOT NULL DEFAULT '',
  Odometer INT NOT NULL DEFAULT 0, aYear SMALLINT NOT NULL DEFAULT 0,
  Make TEXT NOT NULL DEFAULT '', Model TEXT NOT NULL DEFAULT '', VIN TEXT NOT NULL DEFAULT '',
  Colour TEXT NOT NULL DEFAULT '', DateIntoStock DATETIME, Resale BIT NOT NULL DEFAULT 0,
  DateOutOfStock DATETIME, OdometerSold INT NOT NULL DEFAULT 0,
  SName TEXT NOT NULL DEFAULT '', SAddress TEXT NOT NULL DEFAULT '', Notes TEXT NOT NULL DEFAULT ''
);

-- Schedule: service schedule (ScheduleCal; Parts Manager CreateOrder/EditWO). Searched with LIKE '%',
-- which never matches NULL, hence the '' defaults.
CREATE TABLE Schedule (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  WorkOrderID INT,
  VINNumber TEXT NOT NULL DEFAULT '', Make TEXT NOT NULL DEFAULT '', Model TEXT NOT NULL DEFAULT '',
  ModelYear TEXT, FirstName TEXT NOT NULL DEFAULT '', MiddleInitial TEXT, LastName TEXT NOT NULL DEFAULT '',
  HomePhone TEXT NOT NULL DEFAULT '', DateIn DATETIME, DueDate DATETIME, DueTime TEXT, Status TEXT, Notes TEXT
);

-- Creditors: read by InsuranceForm (Add Creditors writes it).
CREATE TABLE Creditors (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Name TEXT NOT NULL, SuiteNo TEXT, Street TEXT, City TEXT, Province TEXT, Postalcode TEXT, Telephone TEXT
);

-- Insurance: credit-insurance certificate per car (InsuranceForm, Insurance).
CREATE TABLE Insurance (
  carid INT NOT NULL, begindate DATETIME, enddate DATETIME,
  netamount CURRENCY NOT NULL DEFAULT 0, loanterm INT NOT NULL DEFAULT 0, insuranceterm INT NOT NULL DEFAULT 0,
  monthlypayment CURRENCY NOT NULL DEFAULT 0, residualvalue CURRENCY NOT NULL DEFAULT 0,
  interestrate REAL NOT NULL DEFAULT 0, amortperiod INT NOT NULL DEFAULT 0,
  apfname TEXT, apmname TEXT, aplname TEXT, apdob DATETIME, apsex TEXT,
  apaptno TEXT, apstreet TEXT, apcity TEXT, approvince TEXT, appostalcode TEXT, aptelephone TEXT,
  coappresent BIT NOT NULL DEFAULT 0,
  coapfname TEXT, coapmname TEXT, coaplname TEXT, coapdob DATETIME, coapsex TEXT,
  coapaptno TEXT, coapstreet TEXT, coapcity TEXT, coapprovince TEXT, coappostalcode TEXT, coaptelephone TEXT,
  creditorname TEXT, insurer TEXT
);

-- Warranty: warranty plans (Warranty, WarrantyOptions, WarrantyEdit). Column order matters:
-- the 33 flags are read as columns 3..35 of SELECT *, in the order of the designer's item list.
CREATE TABLE Warranty (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  Company TEXT NOT NULL DEFAULT '', warrantyplan TEXT NOT NULL DEFAULT '',
  AWD BIT NOT NULL DEFAULT 0, ABS BIT NOT NULL DEFAULT 0, airbag BIT NOT NULL DEFAULT 0, AC BIT NOT NULL DEFAULT 0,
  bodyhardware BIT NOT NULL DEFAULT 0, bodyinterior BIT NOT NULL DEFAULT 0, brake BIT NOT NULL DEFAULT 0,
  carrental BIT NOT NULL DEFAULT 0, differential BIT NOT NULL DEFAULT 0, electrical BIT NOT NULL DEFAULT 0,
  electronichightech BIT NOT NULL DEFAULT 0, emission BIT NOT NULL DEFAULT 0, engine BIT NOT NULL DEFAULT 0,
  factoryextn BIT NOT NULL DEFAULT 0, fluids BIT NOT NULL DEFAULT 0, FRWD BIT NOT NULL DEFAULT 0,
  fuel BIT NOT NULL DEFAULT 0, GPS BIT NOT NULL DEFAULT 0, heating BIT NOT NULL DEFAULT 0,
  internet BIT NOT NULL DEFAULT 0, phone BIT NOT NULL DEFAULT 0, pwrsteering BIT NOT NULL DEFAULT 0,
  roadside BIT NOT NULL DEFAULT 0, seals BIT NOT NULL DEFAULT 0, steering BIT NOT NULL DEFAULT 0,
  supercharger BIT NOT NULL DEFAULT 0, suspension BIT NOT NULL DEFAULT 0, towing BIT NOT NULL DEFAULT 0,
  transaxle BIT NOT NULL DEFAULT 0, transmission BIT NOT NULL DEFAULT 0, tripinterruption BIT NOT NULL DEFAULT 0,
  turbocharger BIT NOT NULL DEFAULT 0, tvvideo BIT NOT NULL DEFAULT 0,
  additional1 TEXT NOT NULL DEFAULT '', additional2 TEXT NOT NULL DEFAULT '', additional3 TEXT NOT NULL DEFAULT ''
);

-- WarrantyCoverages: coverage lines of a plan (WarrantyID = Warranty.ID).
CREATE TABLE WarrantyCoverages (
  WarrantyID INT NOT NULL, Coverage TEXT NOT NULL DEFAULT '', Cost CURRENCY NOT NULL DEFAULT 0
);

-- Seed rows the code only reads. Names as in Options.Designer.vb's province list. The code treats
-- NL, NS and NB as HST provinces (GST shown as 0.0), so their PSTax is the whole HST.
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('British Columbia', 7.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Alberta', 0.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Saskatchewan', 5.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Manitoba', 7.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Ontario', 8.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Quebec', 7.5);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Newfoundland and Labrador', 13.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Nova Scotia', 13.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('New Brunswick', 13.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Prince Edward Island', 10.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Northwest Territories', 0.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Nunavut', 0.0);
INSERT INTO ProvincialTaxes (Province, PSTax) VALUES ('Yukon', 0.0);

-- The administrator, so that the log-in can be passed.
INSERT INTO Users (Name, Pasword, Access) VALUES ('admin', 'admin', 0);
