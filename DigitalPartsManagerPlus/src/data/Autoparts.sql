-- Autoparts.mdb (data folder): parts inventory, vendors, supplier price list, purchase orders
-- and service work orders of the Parts Manager. No seed rows: every row is written by a form.

-- TotalCost is kept at Quantity x UnitCost by the forms.
CREATE TABLE parts (
    ID              INTEGER PRIMARY KEY AUTOINCREMENT,
    PartNumber      TEXT NOT NULL,
    Description     TEXT NOT NULL DEFAULT '',
    Category        TEXT NOT NULL DEFAULT '',
    Quantity        INT NOT NULL DEFAULT 0,
    UnitCost        CURRENCY NOT NULL DEFAULT 0,
    ListPrice       CURRENCY NOT NULL DEFAULT 0,
    Make            TEXT NOT NULL DEFAULT '',
    Model           TEXT NOT NULL DEFAULT '',
    MinQty          INT NOT NULL DEFAULT 0,
    Reorder         INT NOT NULL DEFAULT 0,
    BackOrder       INT NOT NULL DEFAULT 0,
    StockLocation   TEXT NOT NULL DEFAULT '',
    Supplier        TEXT NOT NULL DEFAULT '',  -- vendor name
    SupTel          TEXT NOT NULL DEFAULT '',
    TotalCost       CURRENCY NOT NULL DEFAULT 0,
    Notes           TEXT NOT NULL DEFAULT '',
    DateLastAdded   DATETIME,
    DateLastRemoved DATETIME
);

-- Stock movement logs: check in/out by hand and received purchase orders.
CREATE TABLE PartsIn (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    DateIn      DATETIME NOT NULL,
    PartNumber  TEXT NOT NULL DEFAULT '',
    Description TEXT NOT NULL DEFAULT '',
    Quantity    INT NOT NULL DEFAULT 0
);

CREATE TABLE PartsOut (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    DateOut     DATETIME NOT NULL,
    PartNumber  TEXT NOT NULL DEFAULT '',
    Description TEXT NOT NULL DEFAULT '',
    Quantity    INT NOT NULL DEFAULT 0
);

CREATE TABLE vendor (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    Name        TEXT NOT NULL DEFAULT '',
    Address     TEXT NOT NULL DEFAULT '',
    City        TEXT NOT NULL DEFAULT '',
    Province    TEXT NOT NULL DEFAULT '',
    AreaCode    TEXT NOT NULL DEFAULT '',  -- postal code
    Contact     TEXT NOT NULL DEFAULT '',
    Phone       TEXT NOT NULL DEFAULT '',
    Fax         TEXT NOT NULL DEFAULT '',
    email       TEXT NOT NULL DEFAULT '',
    CreditLimit CURRENCY NOT NULL DEFAULT 0,
    AvlCredit   CURRENCY NOT NULL DEFAULT 0
);

CREATE TABLE PriceList (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    PartNumber  TEXT NOT NULL,
    Description TEXT NOT NULL DEFAULT '',
    Category    TEXT NOT NULL DEFAULT '',
    Vendor      TEXT NOT NULL DEFAULT '',
    UnitCost    CURRENCY NOT NULL DEFAULT 0,
    ListPrice   CURRENCY NOT NULL DEFAULT 0
);

-- Items are linked to their order by PONumber (text), not by ID.
CREATE TABLE PurchaseOrder (
    ID              INTEGER PRIMARY KEY AUTOINCREMENT,
    PONumber        TEXT NOT NULL,
    PODate          DATETIME NOT NULL,
    Vendor          TEXT NOT NULL DEFAULT '',
    VendorAddress   TEXT NOT NULL DEFAULT '',
    Contact         TEXT NOT NULL DEFAULT '',
    DeliveryAddress TEXT NOT NULL DEFAULT '',
    SubTotal        CURRENCY NOT NULL DEFAULT 0,
    TaxPercent      DOUBLE NOT NULL DEFAULT 0,
    TaxAmount       CURRENCY NOT NULL DEFAULT 0,
    Shipping        CURRENCY NOT NULL DEFAULT 0,
    TotalCost       CURRENCY NOT NULL DEFAULT 0,
    Received        BIT NOT NULL DEFAULT 0,
    ReceivedDate    DATETIME,
    Notes           TEXT NOT NULL DEFAULT ''
);

CREATE TABLE POItems (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    PONumber    TEXT NOT NULL,
    PartNumber  TEXT NOT NULL,
    Description TEXT NOT NULL DEFAULT '',
    Quantity    INT NOT NULL DEFAULT 0,
    UnitPrice   CURRENCY NOT NULL DEFAULT 0,
    Discount    CURRENCY NOT NULL DEFAULT 0,  -- a percentage
    TotalPrice  CURRENCY NOT NULL DEFAULT 0
);

-- WorkOrderNo is the 7-digit number shown on the order; PickUpTime holds only a time of day.
CREATE TABLE ServiceWorkOrders (
    ID             INTEGER PRIMARY KEY AUTOINCREMENT,
    WorkOrderNo    TEXT NOT NULL,
    WODate         DATETIME,
    FName          TEXT NOT NULL DEFAULT '',
    LName          TEXT NOT NULL DEFAULT '',
    Address        TEXT NOT NULL DEFAULT '',
    City           TEXT NOT NULL DEFAULT '',
    Province       TEXT NOT NULL DEFAULT '',
    ZIP            TEXT NOT NULL DEFAULT '',
    HomePhone      TEXT NOT NULL DEFAULT '',
    WorkPhone      TEXT NOT NULL DEFAULT '',
    CellPhone      TEXT NOT NULL DEFAULT '',
    CNotes         TEXT NOT NULL DEFAULT '',
    StockNo        TEXT NOT NULL DEFAULT '',
    vYear          TEXT NOT NULL DEFAULT '',
    Make           TEXT NOT NULL DEFAULT '',
    Model          TEXT NOT NULL DEFAULT '',
    Colour         TEXT NOT NULL DEFAULT '',
    VinNo          TEXT NOT NULL DEFAULT '',
    LicensePlate   TEXT NOT NULL DEFAULT '',
    OdometerIn     TEXT NOT NULL DEFAULT '',
    OdometerOut    TEXT NOT NULL DEFAULT '',
    VNotes         TEXT NOT NULL DEFAULT '',
    WOStatus       TEXT NOT NULL DEFAULT '',
    WOType         TEXT NOT NULL DEFAULT '',
    HRate          DOUBLE NOT NULL DEFAULT 0,
    StartDate      DATETIME,
    CloseDate      DATETIME,
    PickUpDate     DATETIME,
    PickUpTime     DATETIME,
    WONotes        TEXT NOT NULL DEFAULT '',
    PartsCost      CURRENCY NOT NULL DEFAULT 0,
    LabourCost     CURRENCY NOT NULL DEFAULT 0,
    TotalCost      CURRENCY NOT NULL DEFAULT 0,
    PartsProfit    CURRENCY NOT NULL DEFAULT 0,
    LabourProfit   CURRENCY NOT NULL DEFAULT 0,
    TotalProfit    CURRENCY NOT NULL DEFAULT 0,
    PartsAmt       CURRENCY NOT NULL DEFAULT 0,
    LabourAmt      CURRENCY NOT NULL DEFAULT 0,
    MiscCharges    CURRENCY NOT NULL DEFAULT 0,
    TotalAmt       CURRENCY NOT NULL DEFAULT 0,
    GSTTaxable     BIT NOT NULL DEFAULT 0,
    PSTTaxable     BIT NOT NULL DEFAULT 0,
    GSTAmt         CURRENCY NOT NULL DEFAULT 0,
    PSTAmt         CURRENCY NOT NULL DEFAULT 0,
    GrandTotal     CURRENCY NOT NULL DEFAULT 0,
    InternalClient BIT NOT NULL DEFAULT 0
);

-- The lines of a work order (WorkOrderID = ServiceWorkOrders.ID).
CREATE TABLE WOItems (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    WorkOrderID INT NOT NULL,
    Code        TEXT NOT NULL DEFAULT '',
    Description TEXT NOT NULL DEFAULT '',
    Qty         INT NOT NULL DEFAULT 0,
    PartsCost   CURRENCY NOT NULL DEFAULT 0,  -- cost each
    TotalCost   CURRENCY NOT NULL DEFAULT 0,
    PartsPrice  CURRENCY NOT NULL DEFAULT 0,  -- retail each
    TotalPrice  CURRENCY NOT NULL DEFAULT 0
);

CREATE TABLE WOLabourItems (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    WorkOrderID INT NOT NULL,
    Code        TEXT NOT NULL DEFAULT '',
    Description TEXT NOT NULL DEFAULT '',
    Tech        TEXT NOT NULL DEFAULT '',
    LabourHrs   DOUBLE NOT NULL DEFAULT 0,
    LabourCost  CURRENCY NOT NULL DEFAULT 0,
    TotalLabour CURRENCY NOT NULL DEFAULT 0
);

CREATE TABLE WOMiscItems (
    ID          INTEGER PRIMARY KEY AUTOINCREMENT,
    WorkOrderID INT NOT NULL,
    Description TEXT NOT NULL DEFAULT '',
    Total       CURRENCY NOT NULL DEFAULT 0
);
